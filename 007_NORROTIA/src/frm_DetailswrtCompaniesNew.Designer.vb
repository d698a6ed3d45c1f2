<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_DetailswrtCompaniesNew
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
        Dim CBalloonToolTip1 As WebControl.CBalloonToolTip = New WebControl.CBalloonToolTip
        Dim CBalloonToolTip2 As WebControl.CBalloonToolTip = New WebControl.CBalloonToolTip
        Dim CBalloonToolTip3 As WebControl.CBalloonToolTip = New WebControl.CBalloonToolTip
        Dim CBalloonToolTip4 As WebControl.CBalloonToolTip = New WebControl.CBalloonToolTip
        Dim CBalloonToolTip5 As WebControl.CBalloonToolTip = New WebControl.CBalloonToolTip
        Dim CBalloonToolTip6 As WebControl.CBalloonToolTip = New WebControl.CBalloonToolTip
        Dim CBalloonToolTip7 As WebControl.CBalloonToolTip = New WebControl.CBalloonToolTip
        Dim CBalloonToolTip8 As WebControl.CBalloonToolTip = New WebControl.CBalloonToolTip
        Dim CBalloonToolTip9 As WebControl.CBalloonToolTip = New WebControl.CBalloonToolTip
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_DetailswrtCompaniesNew))
        Me.GradientPanel2 = New UIComponents.GradientPanel
        Me.btn_Previous = New System.Windows.Forms.Button
        Me.btn_next = New System.Windows.Forms.Button
        Me.grp_AudComment = New System.Windows.Forms.GroupBox
        Me.txt_others = New WebControl.WebCombo
        Me.txt_prefer_allotments = New WebControl.WebCombo
        Me.txt_term_loan = New WebControl.WebCombo
        Me.txt_statutory_dues = New WebControl.WebCombo
        Me.txt_maint_cost_rcrd = New WebControl.WebCombo
        Me.txt_accpt_public_dep = New WebControl.WebCombo
        Me.txt_loan_gvn_tkn_com = New WebControl.WebCombo
        Me.txt_inventories = New WebControl.WebCombo
        Me.txt_Fixed_Assets = New WebControl.WebCombo
        Me.lbl_others = New System.Windows.Forms.Label
        Me.lbl_prefer_allotments = New System.Windows.Forms.Label
        Me.lbl_term_loan = New System.Windows.Forms.Label
        Me.lbl_statutory_dues = New System.Windows.Forms.Label
        Me.lbl_maint_cost_rcrd = New System.Windows.Forms.Label
        Me.lbl_accpt_public_dep = New System.Windows.Forms.Label
        Me.lbl_loan_gvn_tkn_com = New System.Windows.Forms.Label
        Me.lbl_inventories = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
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
        Me.GradientPanel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GradientPanel2.Controls.Add(Me.btn_Previous)
        Me.GradientPanel2.Controls.Add(Me.btn_next)
        Me.GradientPanel2.Controls.Add(Me.grp_AudComment)
        Me.GradientPanel2.Controls.Add(Me.Label4)
        Me.GradientPanel2.Controls.Add(Me.lbl_WhthrCmpnyOrderAppl)
        Me.GradientPanel2.Controls.Add(Me.grp_CARO)
        Me.GradientPanel2.Controls.Add(Me.Label3)
        Me.GradientPanel2.Controls.Add(Me.Label1)
        Me.GradientPanel2.Controls.Add(Me.Label2)
        Me.GradientPanel2.Controls.Add(Me.btn_save)
        Me.GradientPanel2.Controls.Add(Me.btn_Close)
        Me.GradientPanel2.CornerType = UIComponents.CornerType.None
        Me.GradientPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GradientPanel2.Gradient.End = System.Drawing.Color.White
        Me.GradientPanel2.Gradient.Start = System.Drawing.Color.Silver
        Me.GradientPanel2.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GradientPanel2.Location = New System.Drawing.Point(0, 0)
        Me.GradientPanel2.Name = "GradientPanel2"
        Me.GradientPanel2.Size = New System.Drawing.Size(1020, 730)
        Me.GradientPanel2.TabIndex = 0
        '
        'btn_Previous
        '
        Me.btn_Previous.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Previous.Image = Global.NORROTIA.My.Resources.Resources.left
        Me.btn_Previous.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Previous.Location = New System.Drawing.Point(852, 6)
        Me.btn_Previous.Name = "btn_Previous"
        Me.btn_Previous.Size = New System.Drawing.Size(25, 30)
        Me.btn_Previous.TabIndex = 127
        Me.btn_Previous.Text = "⇦"
        Me.btn_Previous.UseVisualStyleBackColor = True
        '
        'btn_next
        '
        Me.btn_next.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_next.Image = Global.NORROTIA.My.Resources.Resources.right
        Me.btn_next.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_next.Location = New System.Drawing.Point(889, 6)
        Me.btn_next.Name = "btn_next"
        Me.btn_next.Size = New System.Drawing.Size(25, 30)
        Me.btn_next.TabIndex = 128
        Me.btn_next.Text = "⇨"
        Me.btn_next.UseVisualStyleBackColor = True
        '
        'grp_AudComment
        '
        Me.grp_AudComment.Controls.Add(Me.txt_others)
        Me.grp_AudComment.Controls.Add(Me.txt_prefer_allotments)
        Me.grp_AudComment.Controls.Add(Me.txt_term_loan)
        Me.grp_AudComment.Controls.Add(Me.txt_statutory_dues)
        Me.grp_AudComment.Controls.Add(Me.txt_maint_cost_rcrd)
        Me.grp_AudComment.Controls.Add(Me.txt_accpt_public_dep)
        Me.grp_AudComment.Controls.Add(Me.txt_loan_gvn_tkn_com)
        Me.grp_AudComment.Controls.Add(Me.txt_inventories)
        Me.grp_AudComment.Controls.Add(Me.txt_Fixed_Assets)
        Me.grp_AudComment.Controls.Add(Me.lbl_others)
        Me.grp_AudComment.Controls.Add(Me.lbl_prefer_allotments)
        Me.grp_AudComment.Controls.Add(Me.lbl_term_loan)
        Me.grp_AudComment.Controls.Add(Me.lbl_statutory_dues)
        Me.grp_AudComment.Controls.Add(Me.lbl_maint_cost_rcrd)
        Me.grp_AudComment.Controls.Add(Me.lbl_accpt_public_dep)
        Me.grp_AudComment.Controls.Add(Me.lbl_loan_gvn_tkn_com)
        Me.grp_AudComment.Controls.Add(Me.lbl_inventories)
        Me.grp_AudComment.Controls.Add(Me.Label13)
        Me.grp_AudComment.Controls.Add(Me.Label33)
        Me.grp_AudComment.Controls.Add(Me.Label31)
        Me.grp_AudComment.Controls.Add(Me.Label30)
        Me.grp_AudComment.Controls.Add(Me.Label21)
        Me.grp_AudComment.Controls.Add(Me.Label20)
        Me.grp_AudComment.Controls.Add(Me.Label19)
        Me.grp_AudComment.Controls.Add(Me.Label17)
        Me.grp_AudComment.Controls.Add(Me.Label16)
        Me.grp_AudComment.Controls.Add(Me.Label15)
        Me.grp_AudComment.Controls.Add(Me.lbl_fixed_assets)
        Me.grp_AudComment.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grp_AudComment.Location = New System.Drawing.Point(224, 85)
        Me.grp_AudComment.Name = "grp_AudComment"
        Me.grp_AudComment.Size = New System.Drawing.Size(720, 439)
        Me.grp_AudComment.TabIndex = 96
        Me.grp_AudComment.TabStop = False
        '
        'txt_others
        '
        Me.txt_others.BackColor = System.Drawing.Color.White
        CBalloonToolTip1.BackColor = CType(16777215, Long)
        CBalloonToolTip1.Centered = False
        CBalloonToolTip1.DelayTime = 2000
        CBalloonToolTip1.ForeColor = CType(16384, Long)
        CBalloonToolTip1.Icon = WebControl.CBalloonToolTip.ttIconType.ttNoIcon
        CBalloonToolTip1.PopupOnDemand = False
        CBalloonToolTip1.Style = WebControl.CBalloonToolTip.ttStyleEnum.ttBalloon
        CBalloonToolTip1.TipFont = Nothing
        CBalloonToolTip1.TipText = Nothing
        CBalloonToolTip1.Title = Nothing
        CBalloonToolTip1.VisibleTime = 4000
        Me.txt_others.BaloonToolTip = CBalloonToolTip1
        Me.txt_others.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txt_others.EnterColor = System.Drawing.Color.Lavender
        Me.txt_others.EnterForeColor = System.Drawing.Color.Black
        Me.txt_others.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.txt_others.ForeColor = System.Drawing.Color.Black
        Me.txt_others.FormattingEnabled = False
        Me.txt_others.LeaveColor = System.Drawing.Color.White
        Me.txt_others.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_others.Location = New System.Drawing.Point(544, 408)
        Me.txt_others.Name = "txt_others"
        Me.txt_others.OnLeftRightMoveFocus = False
        Me.txt_others.Size = New System.Drawing.Size(160, 21)
        Me.txt_others.TabIndex = 377
        '
        'txt_prefer_allotments
        '
        Me.txt_prefer_allotments.BackColor = System.Drawing.Color.White
        CBalloonToolTip2.BackColor = CType(16777215, Long)
        CBalloonToolTip2.Centered = False
        CBalloonToolTip2.DelayTime = 2000
        CBalloonToolTip2.ForeColor = CType(16384, Long)
        CBalloonToolTip2.Icon = WebControl.CBalloonToolTip.ttIconType.ttNoIcon
        CBalloonToolTip2.PopupOnDemand = False
        CBalloonToolTip2.Style = WebControl.CBalloonToolTip.ttStyleEnum.ttBalloon
        CBalloonToolTip2.TipFont = Nothing
        CBalloonToolTip2.TipText = Nothing
        CBalloonToolTip2.Title = Nothing
        CBalloonToolTip2.VisibleTime = 4000
        Me.txt_prefer_allotments.BaloonToolTip = CBalloonToolTip2
        Me.txt_prefer_allotments.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txt_prefer_allotments.EnterColor = System.Drawing.Color.Lavender
        Me.txt_prefer_allotments.EnterForeColor = System.Drawing.Color.Black
        Me.txt_prefer_allotments.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.txt_prefer_allotments.ForeColor = System.Drawing.Color.Black
        Me.txt_prefer_allotments.FormattingEnabled = False
        Me.txt_prefer_allotments.LeaveColor = System.Drawing.Color.White
        Me.txt_prefer_allotments.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_prefer_allotments.Location = New System.Drawing.Point(544, 383)
        Me.txt_prefer_allotments.Name = "txt_prefer_allotments"
        Me.txt_prefer_allotments.OnLeftRightMoveFocus = False
        Me.txt_prefer_allotments.Size = New System.Drawing.Size(160, 21)
        Me.txt_prefer_allotments.TabIndex = 376
        '
        'txt_term_loan
        '
        Me.txt_term_loan.BackColor = System.Drawing.Color.White
        CBalloonToolTip3.BackColor = CType(16777215, Long)
        CBalloonToolTip3.Centered = False
        CBalloonToolTip3.DelayTime = 2000
        CBalloonToolTip3.ForeColor = CType(16384, Long)
        CBalloonToolTip3.Icon = WebControl.CBalloonToolTip.ttIconType.ttNoIcon
        CBalloonToolTip3.PopupOnDemand = False
        CBalloonToolTip3.Style = WebControl.CBalloonToolTip.ttStyleEnum.ttBalloon
        CBalloonToolTip3.TipFont = Nothing
        CBalloonToolTip3.TipText = Nothing
        CBalloonToolTip3.Title = Nothing
        CBalloonToolTip3.VisibleTime = 4000
        Me.txt_term_loan.BaloonToolTip = CBalloonToolTip3
        Me.txt_term_loan.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txt_term_loan.EnterColor = System.Drawing.Color.Lavender
        Me.txt_term_loan.EnterForeColor = System.Drawing.Color.Black
        Me.txt_term_loan.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.txt_term_loan.ForeColor = System.Drawing.Color.Black
        Me.txt_term_loan.FormattingEnabled = False
        Me.txt_term_loan.LeaveColor = System.Drawing.Color.White
        Me.txt_term_loan.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_term_loan.Location = New System.Drawing.Point(544, 359)
        Me.txt_term_loan.Name = "txt_term_loan"
        Me.txt_term_loan.OnLeftRightMoveFocus = False
        Me.txt_term_loan.Size = New System.Drawing.Size(160, 21)
        Me.txt_term_loan.TabIndex = 375
        '
        'txt_statutory_dues
        '
        Me.txt_statutory_dues.BackColor = System.Drawing.Color.White
        CBalloonToolTip4.BackColor = CType(16777215, Long)
        CBalloonToolTip4.Centered = False
        CBalloonToolTip4.DelayTime = 2000
        CBalloonToolTip4.ForeColor = CType(16384, Long)
        CBalloonToolTip4.Icon = WebControl.CBalloonToolTip.ttIconType.ttNoIcon
        CBalloonToolTip4.PopupOnDemand = False
        CBalloonToolTip4.Style = WebControl.CBalloonToolTip.ttStyleEnum.ttBalloon
        CBalloonToolTip4.TipFont = Nothing
        CBalloonToolTip4.TipText = Nothing
        CBalloonToolTip4.Title = Nothing
        CBalloonToolTip4.VisibleTime = 4000
        Me.txt_statutory_dues.BaloonToolTip = CBalloonToolTip4
        Me.txt_statutory_dues.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txt_statutory_dues.EnterColor = System.Drawing.Color.Lavender
        Me.txt_statutory_dues.EnterForeColor = System.Drawing.Color.Black
        Me.txt_statutory_dues.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.txt_statutory_dues.ForeColor = System.Drawing.Color.Black
        Me.txt_statutory_dues.FormattingEnabled = False
        Me.txt_statutory_dues.LeaveColor = System.Drawing.Color.White
        Me.txt_statutory_dues.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_statutory_dues.Location = New System.Drawing.Point(544, 335)
        Me.txt_statutory_dues.Name = "txt_statutory_dues"
        Me.txt_statutory_dues.OnLeftRightMoveFocus = False
        Me.txt_statutory_dues.Size = New System.Drawing.Size(160, 21)
        Me.txt_statutory_dues.TabIndex = 374
        '
        'txt_maint_cost_rcrd
        '
        Me.txt_maint_cost_rcrd.BackColor = System.Drawing.Color.White
        CBalloonToolTip5.BackColor = CType(16777215, Long)
        CBalloonToolTip5.Centered = False
        CBalloonToolTip5.DelayTime = 2000
        CBalloonToolTip5.ForeColor = CType(16384, Long)
        CBalloonToolTip5.Icon = WebControl.CBalloonToolTip.ttIconType.ttNoIcon
        CBalloonToolTip5.PopupOnDemand = False
        CBalloonToolTip5.Style = WebControl.CBalloonToolTip.ttStyleEnum.ttBalloon
        CBalloonToolTip5.TipFont = Nothing
        CBalloonToolTip5.TipText = Nothing
        CBalloonToolTip5.Title = Nothing
        CBalloonToolTip5.VisibleTime = 4000
        Me.txt_maint_cost_rcrd.BaloonToolTip = CBalloonToolTip5
        Me.txt_maint_cost_rcrd.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txt_maint_cost_rcrd.EnterColor = System.Drawing.Color.Lavender
        Me.txt_maint_cost_rcrd.EnterForeColor = System.Drawing.Color.Black
        Me.txt_maint_cost_rcrd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.txt_maint_cost_rcrd.ForeColor = System.Drawing.Color.Black
        Me.txt_maint_cost_rcrd.FormattingEnabled = False
        Me.txt_maint_cost_rcrd.LeaveColor = System.Drawing.Color.White
        Me.txt_maint_cost_rcrd.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_maint_cost_rcrd.Location = New System.Drawing.Point(544, 311)
        Me.txt_maint_cost_rcrd.Name = "txt_maint_cost_rcrd"
        Me.txt_maint_cost_rcrd.OnLeftRightMoveFocus = False
        Me.txt_maint_cost_rcrd.Size = New System.Drawing.Size(160, 21)
        Me.txt_maint_cost_rcrd.TabIndex = 373
        '
        'txt_accpt_public_dep
        '
        Me.txt_accpt_public_dep.BackColor = System.Drawing.Color.White
        CBalloonToolTip6.BackColor = CType(16777215, Long)
        CBalloonToolTip6.Centered = False
        CBalloonToolTip6.DelayTime = 2000
        CBalloonToolTip6.ForeColor = CType(16384, Long)
        CBalloonToolTip6.Icon = WebControl.CBalloonToolTip.ttIconType.ttNoIcon
        CBalloonToolTip6.PopupOnDemand = False
        CBalloonToolTip6.Style = WebControl.CBalloonToolTip.ttStyleEnum.ttBalloon
        CBalloonToolTip6.TipFont = Nothing
        CBalloonToolTip6.TipText = Nothing
        CBalloonToolTip6.Title = Nothing
        CBalloonToolTip6.VisibleTime = 4000
        Me.txt_accpt_public_dep.BaloonToolTip = CBalloonToolTip6
        Me.txt_accpt_public_dep.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txt_accpt_public_dep.EnterColor = System.Drawing.Color.Lavender
        Me.txt_accpt_public_dep.EnterForeColor = System.Drawing.Color.Black
        Me.txt_accpt_public_dep.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.txt_accpt_public_dep.ForeColor = System.Drawing.Color.Black
        Me.txt_accpt_public_dep.FormattingEnabled = False
        Me.txt_accpt_public_dep.LeaveColor = System.Drawing.Color.White
        Me.txt_accpt_public_dep.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_accpt_public_dep.Location = New System.Drawing.Point(544, 287)
        Me.txt_accpt_public_dep.Name = "txt_accpt_public_dep"
        Me.txt_accpt_public_dep.OnLeftRightMoveFocus = False
        Me.txt_accpt_public_dep.Size = New System.Drawing.Size(160, 21)
        Me.txt_accpt_public_dep.TabIndex = 372
        '
        'txt_loan_gvn_tkn_com
        '
        Me.txt_loan_gvn_tkn_com.BackColor = System.Drawing.Color.White
        CBalloonToolTip7.BackColor = CType(16777215, Long)
        CBalloonToolTip7.Centered = False
        CBalloonToolTip7.DelayTime = 2000
        CBalloonToolTip7.ForeColor = CType(16384, Long)
        CBalloonToolTip7.Icon = WebControl.CBalloonToolTip.ttIconType.ttNoIcon
        CBalloonToolTip7.PopupOnDemand = False
        CBalloonToolTip7.Style = WebControl.CBalloonToolTip.ttStyleEnum.ttBalloon
        CBalloonToolTip7.TipFont = Nothing
        CBalloonToolTip7.TipText = Nothing
        CBalloonToolTip7.Title = Nothing
        CBalloonToolTip7.VisibleTime = 4000
        Me.txt_loan_gvn_tkn_com.BaloonToolTip = CBalloonToolTip7
        Me.txt_loan_gvn_tkn_com.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txt_loan_gvn_tkn_com.EnterColor = System.Drawing.Color.Lavender
        Me.txt_loan_gvn_tkn_com.EnterForeColor = System.Drawing.Color.Black
        Me.txt_loan_gvn_tkn_com.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.txt_loan_gvn_tkn_com.ForeColor = System.Drawing.Color.Black
        Me.txt_loan_gvn_tkn_com.FormattingEnabled = False
        Me.txt_loan_gvn_tkn_com.LeaveColor = System.Drawing.Color.White
        Me.txt_loan_gvn_tkn_com.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_loan_gvn_tkn_com.Location = New System.Drawing.Point(544, 263)
        Me.txt_loan_gvn_tkn_com.Name = "txt_loan_gvn_tkn_com"
        Me.txt_loan_gvn_tkn_com.OnLeftRightMoveFocus = False
        Me.txt_loan_gvn_tkn_com.Size = New System.Drawing.Size(160, 21)
        Me.txt_loan_gvn_tkn_com.TabIndex = 371
        '
        'txt_inventories
        '
        Me.txt_inventories.BackColor = System.Drawing.Color.White
        CBalloonToolTip8.BackColor = CType(16777215, Long)
        CBalloonToolTip8.Centered = False
        CBalloonToolTip8.DelayTime = 2000
        CBalloonToolTip8.ForeColor = CType(16384, Long)
        CBalloonToolTip8.Icon = WebControl.CBalloonToolTip.ttIconType.ttNoIcon
        CBalloonToolTip8.PopupOnDemand = False
        CBalloonToolTip8.Style = WebControl.CBalloonToolTip.ttStyleEnum.ttBalloon
        CBalloonToolTip8.TipFont = Nothing
        CBalloonToolTip8.TipText = Nothing
        CBalloonToolTip8.Title = Nothing
        CBalloonToolTip8.VisibleTime = 4000
        Me.txt_inventories.BaloonToolTip = CBalloonToolTip8
        Me.txt_inventories.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txt_inventories.EnterColor = System.Drawing.Color.Lavender
        Me.txt_inventories.EnterForeColor = System.Drawing.Color.Black
        Me.txt_inventories.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.txt_inventories.ForeColor = System.Drawing.Color.Black
        Me.txt_inventories.FormattingEnabled = False
        Me.txt_inventories.LeaveColor = System.Drawing.Color.White
        Me.txt_inventories.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_inventories.Location = New System.Drawing.Point(544, 239)
        Me.txt_inventories.Name = "txt_inventories"
        Me.txt_inventories.OnLeftRightMoveFocus = False
        Me.txt_inventories.Size = New System.Drawing.Size(160, 21)
        Me.txt_inventories.TabIndex = 370
        '
        'txt_Fixed_Assets
        '
        Me.txt_Fixed_Assets.BackColor = System.Drawing.Color.White
        CBalloonToolTip9.BackColor = CType(16777215, Long)
        CBalloonToolTip9.Centered = False
        CBalloonToolTip9.DelayTime = 2000
        CBalloonToolTip9.ForeColor = CType(16384, Long)
        CBalloonToolTip9.Icon = WebControl.CBalloonToolTip.ttIconType.ttNoIcon
        CBalloonToolTip9.PopupOnDemand = False
        CBalloonToolTip9.Style = WebControl.CBalloonToolTip.ttStyleEnum.ttBalloon
        CBalloonToolTip9.TipFont = Nothing
        CBalloonToolTip9.TipText = Nothing
        CBalloonToolTip9.Title = Nothing
        CBalloonToolTip9.VisibleTime = 4000
        Me.txt_Fixed_Assets.BaloonToolTip = CBalloonToolTip9
        Me.txt_Fixed_Assets.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txt_Fixed_Assets.EnterColor = System.Drawing.Color.Lavender
        Me.txt_Fixed_Assets.EnterForeColor = System.Drawing.Color.Black
        Me.txt_Fixed_Assets.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.txt_Fixed_Assets.ForeColor = System.Drawing.Color.Black
        Me.txt_Fixed_Assets.FormattingEnabled = False
        Me.txt_Fixed_Assets.LeaveColor = System.Drawing.Color.White
        Me.txt_Fixed_Assets.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_Fixed_Assets.Location = New System.Drawing.Point(544, 215)
        Me.txt_Fixed_Assets.Name = "txt_Fixed_Assets"
        Me.txt_Fixed_Assets.OnLeftRightMoveFocus = False
        Me.txt_Fixed_Assets.Size = New System.Drawing.Size(160, 21)
        Me.txt_Fixed_Assets.TabIndex = 369
        '
        'lbl_others
        '
        Me.lbl_others.AutoSize = True
        Me.lbl_others.Location = New System.Drawing.Point(7, 411)
        Me.lbl_others.Name = "lbl_others"
        Me.lbl_others.Size = New System.Drawing.Size(416, 13)
        Me.lbl_others.TabIndex = 367
        Me.lbl_others.Tag = "Loans and advances to / by holding / subsidiary / parent / fellow subsidiaries"
        Me.lbl_others.Text = "g) Others (Specify nature)"
        '
        'lbl_prefer_allotments
        '
        Me.lbl_prefer_allotments.AutoSize = True
        Me.lbl_prefer_allotments.Location = New System.Drawing.Point(10, 386)
        Me.lbl_prefer_allotments.Name = "lbl_prefer_allotments"
        Me.lbl_prefer_allotments.Size = New System.Drawing.Size(564, 13)
        Me.lbl_prefer_allotments.TabIndex = 365
        Me.lbl_prefer_allotments.Tag = "Loans and advances to / by holding / subsidiary / parent / fellow subsidiaries"
        Me.lbl_prefer_allotments.Text = "f) Loans and advances to or taken from promoters, directors, KMPs and the relati" & _
            "ves of promoters, directors, and KMPs "
        '
        'lbl_term_loan
        '
        Me.lbl_term_loan.AutoSize = True
        Me.lbl_term_loan.Location = New System.Drawing.Point(10, 363)
        Me.lbl_term_loan.Name = "lbl_term_loan"
        Me.lbl_term_loan.Size = New System.Drawing.Size(496, 13)
        Me.lbl_term_loan.TabIndex = 363
        Me.lbl_term_loan.Tag = "ZVwpLfs:CreditTermLoan"
        Me.lbl_term_loan.Text = "e) Loans or advances to body corporate (specify amount and other particulars) to " & _
            "to be utilised for purchase of company’s own shares "
        '
        'lbl_statutory_dues
        '
        Me.lbl_statutory_dues.AutoSize = True
        Me.lbl_statutory_dues.Location = New System.Drawing.Point(10, 339)
        Me.lbl_statutory_dues.Name = "lbl_statutory_dues"
        Me.lbl_statutory_dues.Size = New System.Drawing.Size(483, 13)
        Me.lbl_statutory_dues.TabIndex = 361
        Me.lbl_statutory_dues.Tag = "Loans and advances to / by holding / subsidiary / parent / fellow subsidiaries"
        Me.lbl_statutory_dues.Text = "d) Guarantees or securities provided to others (specify amount and other particul" & _
            "ars)"
        '
        'lbl_maint_cost_rcrd
        '
        Me.lbl_maint_cost_rcrd.AutoSize = True
        Me.lbl_maint_cost_rcrd.Location = New System.Drawing.Point(10, 315)
        Me.lbl_maint_cost_rcrd.Name = "lbl_maint_cost_rcrd"
        Me.lbl_maint_cost_rcrd.Size = New System.Drawing.Size(521, 13)
        Me.lbl_maint_cost_rcrd.TabIndex = 359
        Me.lbl_maint_cost_rcrd.Tag = "Loans and advances to / by holding / subsidiary / parent / fellow subsidiaries"
        Me.lbl_maint_cost_rcrd.Text = "c) Loans or advances to body corporate (specify amount and other particulars) to " & _
            "be utilised for buy back of its own shares or specified securities "
        '
        'lbl_accpt_public_dep
        '
        Me.lbl_accpt_public_dep.AutoSize = True
        Me.lbl_accpt_public_dep.Location = New System.Drawing.Point(10, 291)
        Me.lbl_accpt_public_dep.Name = "lbl_accpt_public_dep"
        Me.lbl_accpt_public_dep.Size = New System.Drawing.Size(429, 13)
        Me.lbl_accpt_public_dep.TabIndex = 357
        Me.lbl_accpt_public_dep.Tag = "Loans and advances to / by holding / subsidiary / parent / fellow subsidiaries"
        Me.lbl_accpt_public_dep.Text = "b) Securities deposits received (specify amount and other particulars)"
        '
        'lbl_loan_gvn_tkn_com
        '
        Me.lbl_loan_gvn_tkn_com.AutoSize = True
        Me.lbl_loan_gvn_tkn_com.Location = New System.Drawing.Point(10, 267)
        Me.lbl_loan_gvn_tkn_com.Name = "lbl_loan_gvn_tkn_com"
        Me.lbl_loan_gvn_tkn_com.Size = New System.Drawing.Size(451, 13)
        Me.lbl_loan_gvn_tkn_com.TabIndex = 355
        Me.lbl_loan_gvn_tkn_com.Tag = "Loans and advances to / by holding / subsidiary / parent / fellow subsidiaries"
        Me.lbl_loan_gvn_tkn_com.Text = "i) Loans or advances to holding or subsidiary of holding or associates or fellow " & _
            "subsidiaries of holding company"
        '
        'lbl_inventories
        '
        Me.lbl_inventories.AutoSize = True
        Me.lbl_inventories.Location = New System.Drawing.Point(10, 243)
        Me.lbl_inventories.Name = "lbl_inventories"
        Me.lbl_inventories.Size = New System.Drawing.Size(298, 13)
        Me.lbl_inventories.TabIndex = 353
        Me.lbl_inventories.Tag = "Loans and advances to / by holding / subsidiary / parent / fellow subsidiaries"
        Me.lbl_inventories.Text = "h) Margin Money (Specify particulars including amount)"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(10, 224)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(189, 13)
        Me.Label13.TabIndex = 351
        Me.Label13.Text = "For the year (specify amount)"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(10, 195)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(199, 13)
        Me.Label33.TabIndex = 349
        Me.Label33.Text = "a) Investments made but not held in own name"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(10, 173)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(151, 13)
        Me.Label31.TabIndex = 347
        Me.Label31.Text = "D. Other Part Not Reported Above"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(10, 153)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(337, 13)
        Me.Label30.TabIndex = 345
        Me.Label30.Text = "C. Loans & advances of the shell companies (Refer Note S.15.3(3))"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(10, 132)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(153, 13)
        Me.Label21.TabIndex = 343
        Me.Label21.Text = "II. Loans given to Specified Persons"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(10, 107)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(133, 13)
        Me.Label20.TabIndex = 341
        Me.Label20.Text = "For the year (specify amount)"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(10, 88)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(198, 13)
        Me.Label19.TabIndex = 339
        Me.Label19.Text = "b) Investments made and held in own name"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(10, 66)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(215, 13)
        Me.Label17.TabIndex = 337
        Me.Label17.Text = "I. Details of Loans and Investments made"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(8, 45)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(228, 13)
        Me.Label16.TabIndex = 335
        Me.Label16.Text = "Loans and advances to following entities"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(10, 25)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(168, 13)
        Me.Label15.TabIndex = 333
        Me.Label15.Text = "(A) Loans and Investments Made"
        '
        'lbl_fixed_assets
        '
        Me.lbl_fixed_assets.AutoSize = True
        Me.lbl_fixed_assets.Location = New System.Drawing.Point(7, 8)
        Me.lbl_fixed_assets.Name = "lbl_fixed_assets"
        Me.lbl_fixed_assets.Size = New System.Drawing.Size(405, 13)
        Me.lbl_fixed_assets.TabIndex = 331
        Me.lbl_fixed_assets.Tag = "Loans and advances to / by holding / subsidiary / parent / fellow subsidiaries"
        Me.lbl_fixed_assets.Text = "Detail of loans given, investments made and guarantees given or security provided " & _
            "by company        "
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(60, 563)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(91, 24)
        Me.Label4.TabIndex = 126
        Me.Label4.Text = "T.25.1"
        '
        'lbl_WhthrCmpnyOrderAppl
        '
        Me.lbl_WhthrCmpnyOrderAppl.AutoSize = True
        Me.lbl_WhthrCmpnyOrderAppl.Location = New System.Drawing.Point(10, 535)
        Me.lbl_WhthrCmpnyOrderAppl.Name = "lbl_WhthrCmpnyOrderAppl"
        Me.lbl_WhthrCmpnyOrderAppl.Size = New System.Drawing.Size(0, 13)
        Me.lbl_WhthrCmpnyOrderAppl.TabIndex = 124
        Me.lbl_WhthrCmpnyOrderAppl.Tag = "Loans and advances to / by holding / subsidiary / parent / fellow subsidiaries"
        '
        'grp_CARO
        '
        Me.grp_CARO.Controls.Add(Me.rb_WhthrCmpnyOrderAppl_No)
        Me.grp_CARO.Controls.Add(Me.rb_WhthrCmpnyOrderAppl_Yes)
        Me.grp_CARO.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grp_CARO.Location = New System.Drawing.Point(224, 530)
        Me.grp_CARO.Name = "grp_CARO"
        Me.grp_CARO.Size = New System.Drawing.Size(720, 66)
        Me.grp_CARO.TabIndex = 125
        Me.grp_CARO.TabStop = False
        Me.grp_CARO.Tag = "Loans and advances to / by holding / subsidiary / parent / fellow subsidiaries"
        '
        'rb_WhthrCmpnyOrderAppl_No
        '
        Me.rb_WhthrCmpnyOrderAppl_No.AutoSize = True
        Me.rb_WhthrCmpnyOrderAppl_No.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rb_WhthrCmpnyOrderAppl_No.Location = New System.Drawing.Point(368, 42)
        Me.rb_WhthrCmpnyOrderAppl_No.Name = "rb_WhthrCmpnyOrderAppl_No"
        Me.rb_WhthrCmpnyOrderAppl_No.Size = New System.Drawing.Size(298, 19)
        Me.rb_WhthrCmpnyOrderAppl_No.TabIndex = 1
        Me.rb_WhthrCmpnyOrderAppl_No.Text = "No, the Company is not an Investment Company"
        Me.rb_WhthrCmpnyOrderAppl_No.UseVisualStyleBackColor = True
        '
        'rb_WhthrCmpnyOrderAppl_Yes
        '
        Me.rb_WhthrCmpnyOrderAppl_Yes.AutoSize = True
        Me.rb_WhthrCmpnyOrderAppl_Yes.Checked = True
        Me.rb_WhthrCmpnyOrderAppl_Yes.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rb_WhthrCmpnyOrderAppl_Yes.Location = New System.Drawing.Point(368, 17)
        Me.rb_WhthrCmpnyOrderAppl_Yes.Name = "rb_WhthrCmpnyOrderAppl_Yes"
        Me.rb_WhthrCmpnyOrderAppl_Yes.Size = New System.Drawing.Size(264, 19)
        Me.rb_WhthrCmpnyOrderAppl_Yes.TabIndex = 0
        Me.rb_WhthrCmpnyOrderAppl_Yes.TabStop = True
        Me.rb_WhthrCmpnyOrderAppl_Yes.Text = "Yes, the Company is an Investment Company"
        Me.rb_WhthrCmpnyOrderAppl_Yes.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Brown
        Me.Label3.Location = New System.Drawing.Point(1629, 11)
        Me.Label3.Margin = New System.Windows.Forms.Padding(50, 2, 0, 2)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(203, 13)
        Me.Label3.TabIndex = 89
        Me.Label3.Text = "Click here for Previous Year Data"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Green
        Me.Label1.Location = New System.Drawing.Point(1629, 0)
        Me.Label1.Margin = New System.Windows.Forms.Padding(50, 2, 0, 2)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(188, 13)
        Me.Label1.TabIndex = 88
        Me.Label1.Text = "Click here for Current Year Data"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Green
        Me.Label2.Location = New System.Drawing.Point(224, 602)
        Me.Label2.Margin = New System.Windows.Forms.Padding(50, 2, 0, 2)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(331, 26)
        Me.Label2.TabIndex = 99
        Me.Label2.Text = "All amounts disclosed in the above notes are to be in amount and in INR ""Model (U" & _
            "nits, Thousands, Lakhs, Millions) as applicable"""
        '
        'btn_save
        '
        Me.btn_save.BackColor = System.Drawing.Color.Transparent
        Me.btn_save.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_save.Image = Global.NORROTIA.My.Resources.Resources.save
        Me.btn_save.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_save.Location = New System.Drawing.Point(434, 683)
        Me.btn_save.Name = "btn_save"
        Me.btn_save.Size = New System.Drawing.Size(115, 30)
        Me.btn_save.TabIndex = 115
        Me.btn_save.Text = "Confirm"
        Me.btn_save.UseVisualStyleBackColor = False
        '
        'btn_Close
        '
        Me.btn_Close.BackColor = System.Drawing.Color.Transparent
        Me.btn_Close.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Close.Image = Global.NORROTIA.My.Resources.Resources.close
        Me.btn_Close.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Close.Location = New System.Drawing.Point(180, 683)
        Me.btn_Close.Name = "btn_Close"
        Me.btn_Close.Size = New System.Drawing.Size(102, 30)
        Me.btn_Close.TabIndex = 109
        Me.btn_Close.Text = "Close"
        Me.btn_Close.UseVisualStyleBackColor = False
        '
        'bkw_filldata
        '
        Me.bkw_filldata.WorkerSupportsCancellation = True
        '
        'frm_DetailswrtCompaniesNew
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1020, 730)
        Me.Controls.Add(Me.GradientPanel2)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "frm_DetailswrtCompaniesNew"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Details of Loans / Security given / investment made etc. (Please Refer Note II " & _
            "of S.5)"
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
    Friend WithEvents lbl_prefer_allotments As System.Windows.Forms.Label
    Friend WithEvents lbl_term_loan As System.Windows.Forms.Label
    Friend WithEvents lbl_statutory_dues As System.Windows.Forms.Label
    Friend WithEvents lbl_maint_cost_rcrd As System.Windows.Forms.Label
    Friend WithEvents lbl_accpt_public_dep As System.Windows.Forms.Label
    Friend WithEvents lbl_loan_gvn_tkn_com As System.Windows.Forms.Label
    Friend WithEvents lbl_inventories As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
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
    Friend WithEvents txt_prefer_allotments As WebControl.WebCombo
    Friend WithEvents txt_term_loan As WebControl.WebCombo
    Friend WithEvents txt_statutory_dues As WebControl.WebCombo
    Friend WithEvents txt_maint_cost_rcrd As WebControl.WebCombo
    Friend WithEvents txt_accpt_public_dep As WebControl.WebCombo
    Friend WithEvents txt_loan_gvn_tkn_com As WebControl.WebCombo
    Friend WithEvents txt_inventories As WebControl.WebCombo
    Friend WithEvents txt_Fixed_Assets As WebControl.WebCombo
    Friend WithEvents lbl_WhthrCmpnyOrderAppl As System.Windows.Forms.Label
    Friend WithEvents grp_CARO As System.Windows.Forms.GroupBox
    Friend WithEvents rb_WhthrCmpnyOrderAppl_No As System.Windows.Forms.RadioButton
    Friend WithEvents rb_WhthrCmpnyOrderAppl_Yes As System.Windows.Forms.RadioButton
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents btn_next As System.Windows.Forms.Button
    Friend WithEvents btn_Previous As System.Windows.Forms.Button
End Class
