Partial Public Class uc_MdiMain
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Section buttons of the left panel, each a vSplitButton that InitializeControls builds and
    ''' positions. The fields are declared WithEvents, so any Handles clause that names them is
    ''' attached when InitializeControls assigns the new instance. Such handlers receive events only
    ''' after the Load handler below has run.
    ''' </summary>
    Friend WithEvents btBusinessC As FormContCS.vSplitButton
    Friend WithEvents btEquity As FormContCS.vSplitButton
    Friend WithEvents btCashFl As FormContCS.vSplitButton
    Friend WithEvents btValidation As FormContCS.vSplitButton
    Friend WithEvents btSubmission As FormContCS.vSplitButton
    Friend WithEvents btXBRLSetting As FormContCS.vSplitButton
    Friend WithEvents btPeriodDates As FormContCS.vSplitButton
    ''' <summary>
    ''' Plain vButton rather than a split button. Its anchoring differs from the split buttons: it
    ''' keeps a fixed height at the bottom of the panel instead of stretching top to bottom.
    ''' </summary>
    Friend WithEvents btViewReport As FormContCS.vButton
    ''' <summary>
    ''' First context menu and its items. Which items a menu owns is decided only by the AddRange
    ''' calls in InitializeControls, not by where the fields are declared. An item declared beside a
    ''' menu may therefore end up nested inside one of that menu's submenus.
    ''' </summary>
    Friend WithEvents _ContextMenu1 As ContextMenuStrip
    Friend WithEvents _MenuItem71 As ToolStripMenuItem
    Friend WithEvents _MenuItem72 As ToolStripMenuItem
    Friend WithEvents _MenuItem73 As ToolStripMenuItem
    Friend WithEvents _MenuItem7 As ToolStripMenuItem
    Friend WithEvents _MenuItem17 As ToolStripMenuItem
    Friend WithEvents _MenuItem18 As ToolStripMenuItem
    Friend WithEvents _MenuItem5 As ToolStripMenuItem
    Friend WithEvents _MenuItem88 As ToolStripMenuItem
    ''' <summary>
    ''' _ContextMenu2 shows eight top-level items. _MenuItem78 and _MenuItem79, declared with them,
    ''' are attached beneath _MenuItem77 as its submenu.
    ''' </summary>
    Friend WithEvents _ContextMenu2 As ContextMenuStrip
    Friend WithEvents _MenuItem76 As ToolStripMenuItem
    Friend WithEvents _MenuItem77 As ToolStripMenuItem
    Friend WithEvents _MenuItem78 As ToolStripMenuItem
    Friend WithEvents _MenuItem79 As ToolStripMenuItem
    Friend WithEvents _MenuItem133 As ToolStripMenuItem
    Friend WithEvents _MenuItem94 As ToolStripMenuItem
    Friend WithEvents _MenuItem16 As ToolStripMenuItem
    Friend WithEvents _MenuItem119 As ToolStripMenuItem
    Friend WithEvents _MenuItem120 As ToolStripMenuItem
    Friend WithEvents _MenuItem47 As ToolStripMenuItem
    ''' <summary>
    ''' _ContextMenu3 is flat: none of its five items has a submenu.
    ''' </summary>
    Friend WithEvents _ContextMenu3 As ContextMenuStrip
    Friend WithEvents _MenuItem86 As ToolStripMenuItem
    Friend WithEvents _MenuItem87 As ToolStripMenuItem
    Friend WithEvents _MenuItem115 As ToolStripMenuItem
    Friend WithEvents _MenuItem21 As ToolStripMenuItem
    Friend WithEvents _MenuItem27 As ToolStripMenuItem
    ''' <summary>
    ''' Two-entry menu, also flat.
    ''' </summary>
    Friend WithEvents _ContextMenu6 As ContextMenuStrip
    Friend WithEvents _MenuItem89 As ToolStripMenuItem
    Friend WithEvents _MenuItem92 As ToolStripMenuItem
    ''' <summary>
    ''' ContextMenuStrip9 has five top-level entries. _MenuItem93 and _MenuItem95 sit under
    ''' _MenuItem9, and _MenuItem98 to _MenuItem100 sit under _MenuItem97.
    ''' </summary>
    Friend WithEvents ContextMenuStrip9 As ContextMenuStrip
    Friend WithEvents _MenuItem9 As ToolStripMenuItem
    Friend WithEvents _MenuItem93 As ToolStripMenuItem
    Friend WithEvents _MenuItem95 As ToolStripMenuItem
    Friend WithEvents _MenuItem96 As ToolStripMenuItem
    Friend WithEvents _MenuItem97 As ToolStripMenuItem
    Friend WithEvents _MenuItem98 As ToolStripMenuItem
    Friend WithEvents _MenuItem99 As ToolStripMenuItem
    Friend WithEvents _MenuItem100 As ToolStripMenuItem
    Friend WithEvents _MenuItem50 As ToolStripMenuItem
    Friend WithEvents _MenuItem20 As ToolStripMenuItem
    ''' <summary>
    ''' Largest menu: all seven of its top-level entries open a submenu. The remaining thirteen
    ''' fields declared with it are second-level items, reachable only through those headers.
    ''' </summary>
    Friend WithEvents ContextMenuStrip_PLValidations As ContextMenuStrip
    Friend WithEvents _MenuItem105 As ToolStripMenuItem
    Friend WithEvents _MenuItem106 As ToolStripMenuItem
    Friend WithEvents _MenuItem112 As ToolStripMenuItem
    Friend WithEvents _MenuItem101 As ToolStripMenuItem
    Friend WithEvents _MenuItem102 As ToolStripMenuItem
    Friend WithEvents _MenuItem103 As ToolStripMenuItem
    Friend WithEvents _MenuItem104 As ToolStripMenuItem
    Friend WithEvents _MenuItem28 As ToolStripMenuItem
    Friend WithEvents _MenuItem1284 As ToolStripMenuItem
    Friend WithEvents _MenuItem1285 As ToolStripMenuItem
    Friend WithEvents _MenuItem1286 As ToolStripMenuItem
    Friend WithEvents _MenuItem1287 As ToolStripMenuItem
    Friend WithEvents _MenuItem1288 As ToolStripMenuItem
    Friend WithEvents _MenuItem66 As ToolStripMenuItem
    Friend WithEvents _MenuItem144 As ToolStripMenuItem
    Friend WithEvents _MenuItem142 As ToolStripMenuItem
    Friend WithEvents _MenuItem150 As ToolStripMenuItem
    Friend WithEvents _MenuItem155 As ToolStripMenuItem
    Friend WithEvents _MenuItem58 As ToolStripMenuItem
    Friend WithEvents _MenuItem59 As ToolStripMenuItem
    ''' <summary>
    ''' Row navigation menu: five top-level entries, with only _MenuItem128 and _MenuItem129 nested,
    ''' both under _MenuItem127.
    ''' </summary>
    Friend WithEvents ContextMenuStrip_RowNavigationBar As ContextMenuStrip
    Friend WithEvents _MenuItem127 As ToolStripMenuItem
    Friend WithEvents _MenuItem128 As ToolStripMenuItem
    Friend WithEvents _MenuItem129 As ToolStripMenuItem
    Friend WithEvents _MenuItem130 As ToolStripMenuItem
    Friend WithEvents _MenuItem1281 As ToolStripMenuItem
    Friend WithEvents _MenuItem1282 As ToolStripMenuItem
    Friend WithEvents _MenuItem1283 As ToolStripMenuItem
    Friend WithEvents _MenuItem107 As ToolStripMenuItem
    Friend WithEvents _MenuItem114 As ToolStripMenuItem
    Friend WithEvents _MenuItem129Setting As ToolStripMenuItem
    Friend WithEvents _MenuItem46 As ToolStripMenuItem
    Friend WithEvents _MenuItem124 As ToolStripMenuItem
    Friend WithEvents _MenuItem125 As ToolStripMenuItem
    Friend WithEvents _MenuItem126 As ToolStripMenuItem
    ''' <summary>
    ''' Quick-launch bar. The eight vButtons declared after it become its children in
    ''' InitializeControls; they are not children of Panel1.
    ''' </summary>
    Friend WithEvents btPTP As FormContCS.vBubbleBar
    Friend WithEvents btHelp As FormContCS.vButton
    Friend WithEvents btNewWhatsNew As FormContCS.vButton
    Friend WithEvents btNewTicket As FormContCS.vButton
    Friend WithEvents btCheckStatus As FormContCS.vButton
    Friend WithEvents btExcel As FormContCS.vButton
    Friend WithEvents btWord As FormContCS.vButton
    Friend WithEvents btCalculator As FormContCS.vButton
    Friend WithEvents btTeamViewer As FormContCS.vButton

    ''' <summary>
    ''' Builds the whole control tree in three phases. First it creates every control and menu item,
    ''' then it configures each one while layout is suspended, and finally it attaches children to
    ''' their containers and resumes layout. It handles MyBase.Load through VB's relaxed delegate
    ''' conversion, which is why it takes no parameters, and it runs at load time rather than in the
    ''' constructor. DebuggerStepThrough makes the debugger step over its body.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeControls() Handles MyBase.Load
        ' Component container passed to every ContextMenuStrip constructor below. Each menu is
        ' registered as a component of it and is disposed together with it. None of the menus is
        ' added to this control's Controls collection, so the container is what ties their
        ' lifetime to this control.
        Me.xbs = New System.ComponentModel.Container
        ' Phase one instantiates every control before any property is set. Later blocks can then
        ' refer to any sibling regardless of creation order, for example a menu whose AddRange
        ' names items created further down this list.
        Me.btBusinessC = New FormContCS.vSplitButton
        Me.btEquity = New FormContCS.vSplitButton
        Me.btCashFl = New FormContCS.vSplitButton
        Me.btValidation = New FormContCS.vSplitButton
        Me.btSubmission = New FormContCS.vSplitButton
        Me.btXBRLSetting = New FormContCS.vSplitButton
        Me.btPeriodDates = New FormContCS.vSplitButton
        Me.btViewReport = New FormContCS.vButton
        Me._ContextMenu1 = New System.Windows.Forms.ContextMenuStrip(Me.xbs)
        ' Menu items use the parameterless constructor and are not registered with the container.
        ' Each belongs to whichever strip or parent item adds it in the blocks below.
        Me._MenuItem71 = New System.Windows.Forms.ToolStripMenuItem
        Me._MenuItem72 = New System.Windows.Forms.ToolStripMenuItem
        Me._MenuItem73 = New System.Windows.Forms.ToolStripMenuItem
        Me._MenuItem7 = New System.Windows.Forms.ToolStripMenuItem
        Me._MenuItem17 = New System.Windows.Forms.ToolStripMenuItem
        Me._MenuItem18 = New System.Windows.Forms.ToolStripMenuItem
        Me._MenuItem5 = New System.Windows.Forms.ToolStripMenuItem
        Me._MenuItem88 = New System.Windows.Forms.ToolStripMenuItem
        Me._ContextMenu2 = New System.Windows.Forms.ContextMenuStrip(Me.xbs)
        Me._MenuItem76 = New System.Windows.Forms.ToolStripMenuItem
        Me._MenuItem77 = New System.Windows.Forms.ToolStripMenuItem
        Me._MenuItem78 = New System.Windows.Forms.ToolStripMenuItem
        Me._MenuItem79 = New System.Windows.Forms.ToolStripMenuItem
        Me._MenuItem133 = New System.Windows.Forms.ToolStripMenuItem
        Me._MenuItem94 = New System.Windows.Forms.ToolStripMenuItem
        Me._MenuItem16 = New System.Windows.Forms.ToolStripMenuItem
        Me._MenuItem119 = New System.Windows.Forms.ToolStripMenuItem
        Me._MenuItem120 = New System.Windows.Forms.ToolStripMenuItem
        Me._MenuItem47 = New System.Windows.Forms.ToolStripMenuItem
        Me._ContextMenu3 = New System.Windows.Forms.ContextMenuStrip(Me.xbs)
        Me._MenuItem86 = New System.Windows.Forms.ToolStripMenuItem
        Me._MenuItem87 = New System.Windows.Forms.ToolStripMenuItem
        Me._MenuItem115 = New System.Windows.Forms.ToolStripMenuItem
        Me._MenuItem21 = New System.Windows.Forms.ToolStripMenuItem
        Me._MenuItem27 = New System.Windows.Forms.ToolStripMenuItem
        Me._ContextMenu6 = New System.Windows.Forms.ContextMenuStrip(Me.xbs)
        Me._MenuItem89 = New System.Windows.Forms.ToolStripMenuItem
        Me._MenuItem92 = New System.Windows.Forms.ToolStripMenuItem
        Me.ContextMenuStrip9 = New System.Windows.Forms.ContextMenuStrip(Me.xbs)
        Me._MenuItem9 = New System.Windows.Forms.ToolStripMenuItem
        Me._MenuItem93 = New System.Windows.Forms.ToolStripMenuItem
        Me._MenuItem95 = New System.Windows.Forms.ToolStripMenuItem
        Me._MenuItem96 = New System.Windows.Forms.ToolStripMenuItem
        Me._MenuItem97 = New System.Windows.Forms.ToolStripMenuItem
        Me._MenuItem98 = New System.Windows.Forms.ToolStripMenuItem
        Me._MenuItem99 = New System.Windows.Forms.ToolStripMenuItem
        Me._MenuItem100 = New System.Windows.Forms.ToolStripMenuItem
        Me._MenuItem50 = New System.Windows.Forms.ToolStripMenuItem
        Me._MenuItem20 = New System.Windows.Forms.ToolStripMenuItem
        Me.ContextMenuStrip_PLValidations = New System.Windows.Forms.ContextMenuStrip(Me.xbs)
        Me._MenuItem105 = New System.Windows.Forms.ToolStripMenuItem
        Me._MenuItem106 = New System.Windows.Forms.ToolStripMenuItem
        Me._MenuItem112 = New System.Windows.Forms.ToolStripMenuItem
        Me._MenuItem101 = New System.Windows.Forms.ToolStripMenuItem
        Me._MenuItem102 = New System.Windows.Forms.ToolStripMenuItem
        Me._MenuItem103 = New System.Windows.Forms.ToolStripMenuItem
        Me._MenuItem104 = New System.Windows.Forms.ToolStripMenuItem
        Me._MenuItem28 = New System.Windows.Forms.ToolStripMenuItem
        Me._MenuItem1284 = New System.Windows.Forms.ToolStripMenuItem
        Me._MenuItem1285 = New System.Windows.Forms.ToolStripMenuItem
        Me._MenuItem1286 = New System.Windows.Forms.ToolStripMenuItem
        Me._MenuItem1287 = New System.Windows.Forms.ToolStripMenuItem
        Me._MenuItem1288 = New System.Windows.Forms.ToolStripMenuItem
        Me._MenuItem66 = New System.Windows.Forms.ToolStripMenuItem
        Me._MenuItem144 = New System.Windows.Forms.ToolStripMenuItem
        Me._MenuItem142 = New System.Windows.Forms.ToolStripMenuItem
        Me._MenuItem150 = New System.Windows.Forms.ToolStripMenuItem
        Me._MenuItem155 = New System.Windows.Forms.ToolStripMenuItem
        Me._MenuItem58 = New System.Windows.Forms.ToolStripMenuItem
        Me._MenuItem59 = New System.Windows.Forms.ToolStripMenuItem
        Me.ContextMenuStrip_RowNavigationBar = New System.Windows.Forms.ContextMenuStrip(Me.xbs)
        Me._MenuItem127 = New System.Windows.Forms.ToolStripMenuItem
        Me._MenuItem128 = New System.Windows.Forms.ToolStripMenuItem
        Me._MenuItem129 = New System.Windows.Forms.ToolStripMenuItem
        Me._MenuItem130 = New System.Windows.Forms.ToolStripMenuItem
        Me._MenuItem1281 = New System.Windows.Forms.ToolStripMenuItem
        Me._MenuItem1282 = New System.Windows.Forms.ToolStripMenuItem
        Me._MenuItem1283 = New System.Windows.Forms.ToolStripMenuItem
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.xbs)
        Me._MenuItem107 = New System.Windows.Forms.ToolStripMenuItem
        Me._MenuItem114 = New System.Windows.Forms.ToolStripMenuItem
        Me._MenuItem129Setting = New System.Windows.Forms.ToolStripMenuItem
        Me._MenuItem46 = New System.Windows.Forms.ToolStripMenuItem
        Me._MenuItem124 = New System.Windows.Forms.ToolStripMenuItem
        Me._MenuItem125 = New System.Windows.Forms.ToolStripMenuItem
        Me._MenuItem126 = New System.Windows.Forms.ToolStripMenuItem
        ' The bubble bar and its eight buttons are created here with everything else but
        ' configured only after all the menus.
        Me.btPTP = New FormContCS.vBubbleBar
        Me.btHelp = New FormContCS.vButton
        Me.btNewWhatsNew = New FormContCS.vButton
        Me.btNewTicket = New FormContCS.vButton
        Me.btCheckStatus = New FormContCS.vButton
        Me.btExcel = New FormContCS.vButton
        Me.btWord = New FormContCS.vButton
        Me.btCalculator = New FormContCS.vButton
        Me.btTeamViewer = New FormContCS.vButton
        Me.Panel1 = New System.Windows.Forms.Panel
        ' Phase two begins by suspending layout on every container that will receive children: the
        ' eight menus, the bubble bar, the panel and this control. The many Location, Size, Anchor
        ' and Add calls that follow then do not each trigger a layout pass. The matching
        ' ResumeLayout calls at the end must cover the same list.
        Me._ContextMenu1.SuspendLayout()
        Me._ContextMenu2.SuspendLayout()
        Me._ContextMenu3.SuspendLayout()
        Me._ContextMenu6.SuspendLayout()
        Me.ContextMenuStrip9.SuspendLayout()
        Me.ContextMenuStrip_PLValidations.SuspendLayout()
        Me.ContextMenuStrip_RowNavigationBar.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.btPTP.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btBusinessC
        '
        Me.btBusinessC.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        ' Anchored on all four sides, the button keeps its distance to each edge of Panel1 and so
        ' stretches with it. With designed bounds from 0,0 to 90,60 in a 90 by 630 panel, the gap
        ' below it is 570. If the panel grows to 730 tall, the button becomes 160 tall. The other
        ' split buttons carry the same anchor, so each grows by the same amount as the panel.
        Me.btBusinessC.AutoSyncDropDownMenu = False
        Me.btBusinessC.BackColor = System.Drawing.Color.Transparent
        Me.btBusinessC.bTheme = FormContCS.CONTROLS_THEME.[Default]
        ' An explicit 9.75-point Microsoft Sans Serif replaces the ambient font the button would
        ' otherwise take from its parent. btPeriodDates is the one split button without this line.
        Me.btBusinessC.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ' Split buttons stack by Y in 60-pixel slots, so slot n starts at Y = 60 × n. For example,
        ' btEquity is at 60, btValidation at 240 (n = 4) and btXBRLSetting at 300 (n = 5).
        Me.btBusinessC.Location = New System.Drawing.Point(0, 0)
        Me.btBusinessC.Name = "btBusinessC"
        Me.btBusinessC.RoundedCornersMask = CType(0, Byte)
        Me.btBusinessC.Size = New System.Drawing.Size(90, 60)
        Me.btBusinessC.StyleKey = "vSplitButtonPanel"
        ' TabIndex orders only siblings. Among Panel1's children the tab order runs btViewReport
        ' (57), btBusinessC (60), btEquity (61), btCashFl (62), btSubmission (63), btValidation
        ' (64), btXBRLSetting (65), btPeriodDates (67).
        Me.btBusinessC.TabIndex = 60
        Me.btBusinessC.Text = "vSplitButton1"
        Me.btBusinessC.UseVisualStyleBackColor = False
        '
        'btEquity
        '
        Me.btEquity.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btEquity.AutoSyncDropDownMenu = False
        Me.btEquity.BackColor = System.Drawing.Color.Transparent
        Me.btEquity.bTheme = FormContCS.CONTROLS_THEME.[Default]
        Me.btEquity.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btEquity.Location = New System.Drawing.Point(0, 60)
        Me.btEquity.Name = "btEquity"
        Me.btEquity.RoundedCornersMask = CType(0, Byte)
        Me.btEquity.Size = New System.Drawing.Size(90, 60)
        Me.btEquity.StyleKey = "vSplitButtonPanel"
        Me.btEquity.TabIndex = 61
        Me.btEquity.Text = "vSplitButton2"
        Me.btEquity.UseVisualStyleBackColor = False
        '
        'btCashFl
        '
        Me.btCashFl.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btCashFl.AutoSyncDropDownMenu = False
        Me.btCashFl.BackColor = System.Drawing.Color.Transparent
        Me.btCashFl.bTheme = FormContCS.CONTROLS_THEME.[Default]
        Me.btCashFl.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btCashFl.Location = New System.Drawing.Point(0, 180)
        Me.btCashFl.Name = "btCashFl"
        Me.btCashFl.RoundedCornersMask = CType(0, Byte)
        Me.btCashFl.Size = New System.Drawing.Size(90, 60)
        Me.btCashFl.StyleKey = "vSplitButtonPanel"
        Me.btCashFl.TabIndex = 62
        Me.btCashFl.Text = "vSplitButton3"
        Me.btCashFl.UseVisualStyleBackColor = False
        '
        'btValidation
        '
        Me.btValidation.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btValidation.AutoSyncDropDownMenu = False
        Me.btValidation.BackColor = System.Drawing.Color.Transparent
        Me.btValidation.bTheme = FormContCS.CONTROLS_THEME.[Default]
        Me.btValidation.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btValidation.Location = New System.Drawing.Point(0, 240)
        Me.btValidation.Name = "btValidation"
        Me.btValidation.RoundedCornersMask = CType(0, Byte)
        Me.btValidation.Size = New System.Drawing.Size(90, 60)
        Me.btValidation.StyleKey = "vSplitButtonPanel"
        Me.btValidation.TabIndex = 64
        Me.btValidation.Text = "Validations"
        Me.btValidation.UseVisualStyleBackColor = False
        '
        'btSubmission
        '
        Me.btSubmission.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btSubmission.AutoSyncDropDownMenu = False
        ' The only section button with an opaque background: Color.FromArgb with three components
        ' sets alpha to 255. The others use Color.Transparent, so Panel1's background image shows
        ' through them.
        Me.btSubmission.BackColor = System.Drawing.Color.FromArgb(CType(CType(185, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btSubmission.bTheme = FormContCS.CONTROLS_THEME.[Default]
        Me.btSubmission.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ' Placed at Y 420 and 85 pixels tall instead of 60, so its bottom edge is at 505.
        ' btViewReport starts at 565, which leaves a 60-pixel band between the two.
        Me.btSubmission.Location = New System.Drawing.Point(0, 420)
        Me.btSubmission.Name = "btSubmission"
        Me.btSubmission.RoundedCornersMask = CType(0, Byte)
        Me.btSubmission.Size = New System.Drawing.Size(90, 85)
        Me.btSubmission.StyleKey = "vSplitButtonPanel"
        Me.btSubmission.TabIndex = 63
        Me.btSubmission.Text = "vSplitButton11"
        Me.btSubmission.UseVisualStyleBackColor = False
        '
        'btXBRLSetting
        '
        Me.btXBRLSetting.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btXBRLSetting.AutoSyncDropDownMenu = False
        Me.btXBRLSetting.BackColor = System.Drawing.Color.Transparent
        Me.btXBRLSetting.bTheme = FormContCS.CONTROLS_THEME.[Default]
        Me.btXBRLSetting.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btXBRLSetting.Location = New System.Drawing.Point(0, 300)
        Me.btXBRLSetting.Name = "btXBRLSetting"
        Me.btXBRLSetting.RoundedCornersMask = CType(0, Byte)
        Me.btXBRLSetting.Size = New System.Drawing.Size(90, 60)
        Me.btXBRLSetting.StyleKey = "vSplitButtonPanel"
        Me.btXBRLSetting.TabIndex = 65
        Me.btXBRLSetting.Text = "XBRL Setting"
        Me.btXBRLSetting.UseVisualStyleBackColor = False
        '
        'btPeriodDates
        '
        Me.btPeriodDates.AllowAnimations = False
        ' Unlike the other split buttons, this one sets AllowAnimations to False and leaves Font
        ' and AutoSyncDropDownMenu at their defaults.
        Me.btPeriodDates.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btPeriodDates.BackColor = System.Drawing.Color.Transparent
        Me.btPeriodDates.bTheme = FormContCS.CONTROLS_THEME.[Default]
        Me.btPeriodDates.Location = New System.Drawing.Point(0, 360)
        Me.btPeriodDates.Name = "btPeriodDates"
        Me.btPeriodDates.RoundedCornersMask = CType(0, Byte)
        Me.btPeriodDates.Size = New System.Drawing.Size(90, 60)
        Me.btPeriodDates.StyleKey = "vSplitButtonPanel"
        Me.btPeriodDates.TabIndex = 67
        Me.btPeriodDates.Text = "vSplitButton2"
        Me.btPeriodDates.UseVisualStyleBackColor = False
        '
        'btViewReport
        '
        Me.btViewReport.AllowAnimations = False
        ' Anchored bottom, left and right but not top, so the button keeps its 60-pixel height and
        ' its distance from Panel1's bottom edge. At Y 565 it ends at 625, five pixels above the
        ' 630-pixel panel bottom. When the panel changes height, the button moves up or down by
        ' the same amount and stretches only in width.
        Me.btViewReport.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btViewReport.BackColor = System.Drawing.Color.Transparent
        Me.btViewReport.bTheme = FormContCS.CONTROLS_THEME.[Default]
        Me.btViewReport.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btViewReport.Location = New System.Drawing.Point(0, 565)
        Me.btViewReport.Name = "btViewReport"
        Me.btViewReport.RoundedCornersMask = CType(0, Byte)
        Me.btViewReport.Size = New System.Drawing.Size(90, 60)
        Me.btViewReport.TabIndex = 57
        Me.btViewReport.Text = "btViewReport"
        Me.btViewReport.UseVisualStyleBackColor = False
        '
        '_ContextMenu1
        '
        Me._ContextMenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._MenuItem71, Me._MenuItem72, Me._MenuItem73, Me._MenuItem7, Me._MenuItem17, Me._MenuItem18, Me._MenuItem5, Me._MenuItem88})
        ' Items are appended in array order, which is the order they are shown in. The strip's
        ' Size is only a design value: a ContextMenuStrip auto-sizes to its items when it opens,
        ' so 75 by 70 does not limit its eight 22-pixel rows.
        Me._ContextMenu1.Name = "_ContextMenu3"
        Me._ContextMenu1.Size = New System.Drawing.Size(75, 70)
        '
        '_MenuItem71
        '
        Me._MenuItem71.Name = "_MenuItem71"
        ' Menu items auto-size from their text, and a drop-down lays its items out at a common
        ' width. The differing recorded widths here (74, 57, 115) are recomputed at layout.
        Me._MenuItem71.Size = New System.Drawing.Size(74, 22)
        Me._MenuItem71.Text = "Tree"
        '
        '_MenuItem72
        '
        Me._MenuItem72.Name = "_MenuItem72"
        Me._MenuItem72.Size = New System.Drawing.Size(74, 22)
        Me._MenuItem72.Text = "List"
        '
        '_MenuItem73
        '
        Me._MenuItem73.Name = "_MenuItem73"
        Me._MenuItem73.Size = New System.Drawing.Size(74, 22)
        Me._MenuItem73.Text = "Folder"
        '
        '_MenuItem7
        '
        Me._MenuItem7.Name = "_MenuItem7"
        Me._MenuItem7.Size = New System.Drawing.Size(57, 22)
        Me._MenuItem7.Text = "XBRL"
        '
        '_MenuItem17
        '
        Me._MenuItem17.Name = "_MenuItem17"
        Me._MenuItem17.Size = New System.Drawing.Size(57, 22)
        Me._MenuItem17.Text = "Word"
        '
        '_MenuItem18
        '
        Me._MenuItem18.Name = "_MenuItem18"
        Me._MenuItem18.Size = New System.Drawing.Size(57, 22)
        Me._MenuItem18.Text = "Excel"
        '
        '_MenuItem5
        '
        Me._MenuItem5.Name = "_MenuItem5"
        Me._MenuItem5.Size = New System.Drawing.Size(57, 22)
        Me._MenuItem5.Text = "Rich"
        '
        '_MenuItem88
        '
        Me._MenuItem88.Name = "_MenuItem88"
        Me._MenuItem88.Size = New System.Drawing.Size(115, 22)
        Me._MenuItem88.Text = "Edit"
        '
        '_ContextMenu2
        '
        Me._ContextMenu2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._MenuItem76, Me._MenuItem77, Me._MenuItem133, Me._MenuItem94, Me._MenuItem16, Me._MenuItem119, Me._MenuItem120, Me._MenuItem47})
        ' The array holds only top-level items and skips _MenuItem78 and _MenuItem79, which belong
        ' to _MenuItem77's drop-down. A ToolStripItem has a single owner, so adding an item to a
        ' second collection moves it out of the first rather than showing it twice.
        Me._ContextMenu2.Name = "_ContextMenu3"
        Me._ContextMenu2.Size = New System.Drawing.Size(79, 158)
        '
        '_MenuItem76
        '
        Me._MenuItem76.Name = "_MenuItem76"
        Me._MenuItem76.Size = New System.Drawing.Size(78, 22)
        Me._MenuItem76.Text = "Open"
        '
        '_MenuItem77
        '
        Me._MenuItem77.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me._MenuItem78, Me._MenuItem79})
        ' Filling DropDownItems turns _MenuItem77 into a submenu header whose drop-down holds
        ' _MenuItem78 and _MenuItem79.
        Me._MenuItem77.Name = "_MenuItem77"
        Me._MenuItem77.Size = New System.Drawing.Size(78, 22)
        Me._MenuItem77.Text = "Save"
        '
        '_MenuItem78
        '
        Me._MenuItem78.Name = "_MenuItem78"
        Me._MenuItem78.Size = New System.Drawing.Size(78, 22)
        Me._MenuItem78.Text = "Close"
        '
        '_MenuItem79
        '
        Me._MenuItem79.Name = "_MenuItem79"
        Me._MenuItem79.Size = New System.Drawing.Size(78, 22)
        Me._MenuItem79.Text = "Validate"
        '
        '_MenuItem133
        '
        Me._MenuItem133.Name = "_MenuItem133"
        Me._MenuItem133.Size = New System.Drawing.Size(78, 22)
        Me._MenuItem133.Text = "Notes"
        '
        '_MenuItem94
        '
        Me._MenuItem94.Name = "_MenuItem94"
        Me._MenuItem94.Size = New System.Drawing.Size(78, 22)
        Me._MenuItem94.Text = "Help"
        '
        '_MenuItem16
        '
        Me._MenuItem16.Name = "_MenuItem16"
        Me._MenuItem16.Size = New System.Drawing.Size(78, 22)
        Me._MenuItem16.Text = "WS"
        '
        '_MenuItem119
        '
        Me._MenuItem119.Name = "_MenuItem119"
        Me._MenuItem119.Size = New System.Drawing.Size(78, 22)
        Me._MenuItem119.Text = "Reports"
        '
        '_MenuItem120
        '
        Me._MenuItem120.Name = "_MenuItem120"
        Me._MenuItem120.Size = New System.Drawing.Size(78, 22)
        Me._MenuItem120.Text = "XBRL"
        '
        '_MenuItem47
        '
        Me._MenuItem47.Name = "_MenuItem47"
        ' _MenuItem47's recorded width of 168 differs from its siblings' 78. The drop-down
        ' recomputes all item widths from the widest caption, so the longer text widens the whole
        ' menu.
        Me._MenuItem47.Size = New System.Drawing.Size(168, 22)
        Me._MenuItem47.Text = "All Validations"
        '
        '_ContextMenu3
        '
        Me._ContextMenu3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._MenuItem86, Me._MenuItem87, Me._MenuItem115, Me._MenuItem21, Me._MenuItem27})
        ' Five flat entries, all with the same recorded 115-pixel width.
        Me._ContextMenu3.Name = "_ContextMenu3"
        Me._ContextMenu3.Size = New System.Drawing.Size(116, 158)
        '
        '_MenuItem86
        '
        Me._MenuItem86.Name = "_MenuItem86"
        Me._MenuItem86.Size = New System.Drawing.Size(115, 22)
        Me._MenuItem86.Text = "All"
        '
        '_MenuItem87
        '
        Me._MenuItem87.Name = "_MenuItem87"
        Me._MenuItem87.Size = New System.Drawing.Size(115, 22)
        Me._MenuItem87.Text = "Clean"
        '
        '_MenuItem115
        '
        Me._MenuItem115.Name = "_MenuItem115"
        Me._MenuItem115.Size = New System.Drawing.Size(115, 22)
        Me._MenuItem115.Text = "Presentation"
        '
        '_MenuItem21
        '
        Me._MenuItem21.Name = "_MenuItem21"
        Me._MenuItem21.Size = New System.Drawing.Size(115, 22)
        Me._MenuItem21.Text = "Spell"
        '
        '_MenuItem27
        '
        Me._MenuItem27.Name = "_MenuItem27"
        Me._MenuItem27.Size = New System.Drawing.Size(115, 22)
        Me._MenuItem27.Text = "Group.."
        '
        '_ContextMenu6
        '
        Me._ContextMenu6.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._MenuItem89, Me._MenuItem92})
        ' Two entries. The recorded height of 48 is two 22-pixel rows (44) plus 4, but like every
        ' strip here it is recomputed when shown.
        Me._ContextMenu6.Name = "_ContextMenu3"
        Me._ContextMenu6.Size = New System.Drawing.Size(102, 48)
        '
        '_MenuItem89
        '
        Me._MenuItem89.Name = "_MenuItem89"
        Me._MenuItem89.Size = New System.Drawing.Size(101, 22)
        Me._MenuItem89.Text = "Deposit"
        '
        '_MenuItem92
        '
        Me._MenuItem92.Name = "_MenuItem92"
        Me._MenuItem92.Size = New System.Drawing.Size(101, 22)
        Me._MenuItem92.Text = "Read"
        '
        'ContextMenuStrip9
        '
        Me.ContextMenuStrip9.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._MenuItem9, Me._MenuItem96, Me._MenuItem97, Me._MenuItem50, Me._MenuItem20})
        ' The top level shows five entries. The other five items declared with this menu appear
        ' only inside the submenus of _MenuItem9 and _MenuItem97.
        Me.ContextMenuStrip9.Name = "_ContextMenu3"
        Me.ContextMenuStrip9.Size = New System.Drawing.Size(165, 180)
        '
        '_MenuItem9
        '
        Me._MenuItem9.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me._MenuItem93, Me._MenuItem95})
        ' _MenuItem9's drop-down holds _MenuItem93 and _MenuItem95. They are absent from the
        ' strip's own AddRange, so this line is the only place they gain an owner; without it they
        ' would never be displayed.
        Me._MenuItem9.Name = "_MenuItem9"
        Me._MenuItem9.Size = New System.Drawing.Size(164, 22)
        Me._MenuItem9.Text = "Validations"
        '
        '_MenuItem93
        '
        Me._MenuItem93.Name = "_MenuItem93"
        Me._MenuItem93.Size = New System.Drawing.Size(164, 22)
        Me._MenuItem93.Text = "Spell Check"
        '
        '_MenuItem95
        '
        Me._MenuItem95.Name = "_MenuItem95"
        Me._MenuItem95.Size = New System.Drawing.Size(164, 22)
        Me._MenuItem95.Text = "SFA Pre-Check"
        '
        '_MenuItem96
        '
        Me._MenuItem96.Name = "_MenuItem96"
        Me._MenuItem96.Size = New System.Drawing.Size(164, 22)
        Me._MenuItem96.Text = "Check Document"
        '
        '_MenuItem97
        '
        Me._MenuItem97.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me._MenuItem98, Me._MenuItem99, Me._MenuItem100})
        ' _MenuItem97 likewise owns three children, making ContextMenuStrip9 two levels deep.
        Me._MenuItem97.Name = "_MenuItem97"
        Me._MenuItem97.Size = New System.Drawing.Size(164, 22)
        Me._MenuItem97.Text = "Ready to Submit "
        '
        '_MenuItem98
        '
        Me._MenuItem98.Name = "_MenuItem98"
        Me._MenuItem98.Size = New System.Drawing.Size(164, 22)
        Me._MenuItem98.Text = "Clean"
        '
        '_MenuItem99
        '
        Me._MenuItem99.Name = "_MenuItem99"
        Me._MenuItem99.Size = New System.Drawing.Size(164, 22)
        Me._MenuItem99.Text = "Check Cash Flow"
        '
        '_MenuItem100
        '
        Me._MenuItem100.Name = "_MenuItem100"
        Me._MenuItem100.Size = New System.Drawing.Size(164, 22)
        Me._MenuItem100.Text = "Statement Of Changes"
        '
        '_MenuItem50
        '
        Me._MenuItem50.Name = "_MenuItem50"
        ' _MenuItem50 and _MenuItem20 are top-level entries that follow _MenuItem97 in the strip's
        ' AddRange, so they appear below that submenu header.
        Me._MenuItem50.Size = New System.Drawing.Size(168, 22)
        Me._MenuItem50.Text = "Ratio Validations"
        '
        '_MenuItem20
        '
        Me._MenuItem20.Name = "_MenuItem20"
        Me._MenuItem20.Size = New System.Drawing.Size(168, 22)
        Me._MenuItem20.Text = "Math Validations"
        '
        'ContextMenuStrip_PLValidations
        '
        Me.ContextMenuStrip_PLValidations.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._MenuItem105, Me._MenuItem101, Me._MenuItem104, Me._MenuItem1284, Me._MenuItem1287, Me._MenuItem66, Me._MenuItem142})
        ' Seven top-level entries, each opening a submenu. _MenuItem142 carries the largest
        ' drop-down, with four children; _MenuItem104, _MenuItem1287 and _MenuItem66 carry one
        ' each.
        Me.ContextMenuStrip_PLValidations.Name = "_ContextMenu3"
        Me.ContextMenuStrip_PLValidations.Size = New System.Drawing.Size(165, 158)
        '
        '_MenuItem105
        '
        Me._MenuItem105.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me._MenuItem106, Me._MenuItem112})
        Me._MenuItem105.Name = "_MenuItem105"
        Me._MenuItem105.Size = New System.Drawing.Size(164, 22)
        Me._MenuItem105.Text = "Validations"
        '
        '_MenuItem106
        '
        Me._MenuItem106.Name = "_MenuItem106"
        Me._MenuItem106.Size = New System.Drawing.Size(164, 22)
        Me._MenuItem106.Text = "Spell Check"
        '
        '_MenuItem112
        '
        Me._MenuItem112.Name = "_MenuItem112"
        Me._MenuItem112.Size = New System.Drawing.Size(164, 22)
        Me._MenuItem112.Text = "Clean"
        '
        '_MenuItem101
        '
        Me._MenuItem101.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me._MenuItem102, Me._MenuItem103})
        Me._MenuItem101.Name = "_MenuItem101"
        Me._MenuItem101.Size = New System.Drawing.Size(164, 22)
        Me._MenuItem101.Text = "SFA Pre-Check"
        '
        '_MenuItem102
        '
        Me._MenuItem102.Name = "_MenuItem102"
        Me._MenuItem102.Size = New System.Drawing.Size(164, 22)
        Me._MenuItem102.Text = "Check Document"
        '
        '_MenuItem103
        '
        Me._MenuItem103.Name = "_MenuItem103"
        Me._MenuItem103.Size = New System.Drawing.Size(164, 22)
        Me._MenuItem103.Text = "Ready to Submit "
        '
        '_MenuItem104
        '
        Me._MenuItem104.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me._MenuItem28})
        ' _MenuItem104 holds a single child, _MenuItem28, so hovering over it opens a one-entry
        ' drop-down.
        Me._MenuItem104.Name = "_MenuItem104"
        Me._MenuItem104.Size = New System.Drawing.Size(164, 22)
        Me._MenuItem104.Text = "Clean"
        '
        '_MenuItem28
        '
        Me._MenuItem28.Name = "_MenuItem28"
        Me._MenuItem28.Size = New System.Drawing.Size(115, 22)
        Me._MenuItem28.Text = "Ungroup.."
        '
        '_MenuItem1284
        '
        Me._MenuItem1284.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me._MenuItem1285, Me._MenuItem1286})
        ' _MenuItem1284 owns _MenuItem1285 and _MenuItem1286, in that display order.
        Me._MenuItem1284.Name = "_MenuItem1284"
        Me._MenuItem1284.Size = New System.Drawing.Size(168, 22)
        Me._MenuItem1284.Text = "Add RLIC Remark"
        '
        '_MenuItem1285
        '
        Me._MenuItem1285.Name = "_MenuItem1285"
        Me._MenuItem1285.Size = New System.Drawing.Size(168, 22)
        Me._MenuItem1285.Text = "Mapping"
        '
        '_MenuItem1286
        '
        Me._MenuItem1286.Name = "_MenuItem1286"
        Me._MenuItem1286.Size = New System.Drawing.Size(168, 22)
        Me._MenuItem1286.Text = "Edit Note Deff:"
        '
        '_MenuItem1287
        '
        Me._MenuItem1287.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me._MenuItem1288})
        Me._MenuItem1287.Name = "_MenuItem1287"
        Me._MenuItem1287.Size = New System.Drawing.Size(168, 22)
        Me._MenuItem1287.Text = "Notes Folder"
        '
        '_MenuItem1288
        '
        Me._MenuItem1288.Name = "_MenuItem1288"
        Me._MenuItem1288.Size = New System.Drawing.Size(168, 22)
        Me._MenuItem1288.Text = "Action Management"
        '
        '_MenuItem66
        '
        Me._MenuItem66.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me._MenuItem144})
        ' _MenuItem66's recorded width of 143 is smaller than its child's 168. A parent item and
        ' its drop-down are laid out separately, so their widths need not match.
        Me._MenuItem66.Name = "_MenuItem66"
        Me._MenuItem66.Size = New System.Drawing.Size(143, 22)
        Me._MenuItem66.Text = "Ok"
        '
        '_MenuItem144
        '
        Me._MenuItem144.Name = "_MenuItem144"
        Me._MenuItem144.Size = New System.Drawing.Size(168, 22)
        Me._MenuItem144.Text = "Regulator E-mail"
        '
        '_MenuItem142
        '
        Me._MenuItem142.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me._MenuItem150, Me._MenuItem155, Me._MenuItem58, Me._MenuItem59})
        ' _MenuItem142's children are shown as _MenuItem150, _MenuItem155, _MenuItem58,
        ' _MenuItem59. The array order sets the sequence, not the numeric suffixes.
        Me._MenuItem142.Name = "_MenuItem142"
        Me._MenuItem142.Size = New System.Drawing.Size(168, 22)
        Me._MenuItem142.Text = "Master Index"
        '
        '_MenuItem150
        '
        Me._MenuItem150.Name = "_MenuItem150"
        Me._MenuItem150.Size = New System.Drawing.Size(168, 22)
        Me._MenuItem150.Text = "Select Lonked sheet"
        '
        '_MenuItem155
        '
        Me._MenuItem155.Name = "_MenuItem155"
        Me._MenuItem155.Size = New System.Drawing.Size(168, 22)
        Me._MenuItem155.Text = "Transactions"
        '
        '_MenuItem58
        '
        Me._MenuItem58.Name = "_MenuItem58"
        Me._MenuItem58.Size = New System.Drawing.Size(143, 22)
        Me._MenuItem58.Text = "Source Validations"
        '
        '_MenuItem59
        '
        Me._MenuItem59.Name = "_MenuItem59"
        Me._MenuItem59.Size = New System.Drawing.Size(143, 22)
        Me._MenuItem59.Text = "Reporting Validations"
        '
        'ContextMenuStrip_RowNavigationBar
        '
        Me.ContextMenuStrip_RowNavigationBar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._MenuItem127, Me._MenuItem130, Me._MenuItem1281, Me._MenuItem1282, Me._MenuItem1283})
        ' Five top-level entries with only _MenuItem127 nested. The recorded height of 26 covers a
        ' single row and is recomputed to fit all five when the strip opens.
        Me.ContextMenuStrip_RowNavigationBar.Name = "_ContextMenu3"
        Me.ContextMenuStrip_RowNavigationBar.Size = New System.Drawing.Size(165, 26)
        '
        '_MenuItem127
        '
        Me._MenuItem127.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me._MenuItem128, Me._MenuItem129})
        ' _MenuItem127 and its child _MenuItem128 carry the same caption. Code that reacts to
        ' these entries has to tell them apart by field, not by Text.
        Me._MenuItem127.Name = "_MenuItem127"
        Me._MenuItem127.Size = New System.Drawing.Size(164, 22)
        Me._MenuItem127.Text = "Report Name"
        '
        '_MenuItem128
        '
        Me._MenuItem128.Name = "_MenuItem128"
        Me._MenuItem128.Size = New System.Drawing.Size(168, 22)
        Me._MenuItem128.Text = "Report Name"
        '
        '_MenuItem129
        '
        Me._MenuItem129.Name = "_MenuItem129"
        Me._MenuItem129.Size = New System.Drawing.Size(168, 22)
        Me._MenuItem129.Text = "Report List"
        '
        '_MenuItem130
        '
        Me._MenuItem130.Name = "_MenuItem130"
        Me._MenuItem130.Size = New System.Drawing.Size(168, 22)
        Me._MenuItem130.Text = "View Status-Note"
        '
        '_MenuItem1281
        '
        Me._MenuItem1281.Name = "_MenuItem1281"
        Me._MenuItem1281.Size = New System.Drawing.Size(168, 22)
        Me._MenuItem1281.Text = "View MDB File"
        '
        '_MenuItem1282
        '
        Me._MenuItem1282.Name = "_MenuItem1282"
        Me._MenuItem1282.Size = New System.Drawing.Size(168, 22)
        Me._MenuItem1282.Text = "Add TO RLIC"
        '
        '_MenuItem1283
        '
        Me._MenuItem1283.Name = "_MenuItem1283"
        Me._MenuItem1283.Size = New System.Drawing.Size(168, 22)
        Me._MenuItem1283.Text = "Add RLIC Ref."
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._MenuItem107, Me._MenuItem114, Me._MenuItem129Setting, Me._MenuItem46, Me._MenuItem124, Me._MenuItem125, Me._MenuItem126})
        ' Seven flat entries. _MenuItem107 and _MenuItem126 share the caption All Validations, and
        ' _MenuItem46 and _MenuItem125 differ only by a trailing space. Handlers therefore have to
        ' be tied to the fields rather than matched on Text.
        Me.ContextMenuStrip1.Name = "_ContextMenu3"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(169, 224)
        '
        '_MenuItem107
        '
        Me._MenuItem107.Name = "_MenuItem107"
        Me._MenuItem107.Size = New System.Drawing.Size(168, 22)
        Me._MenuItem107.Text = "All Validations"
        '
        '_MenuItem114
        '
        Me._MenuItem114.Name = "_MenuItem114"
        Me._MenuItem114.Size = New System.Drawing.Size(168, 22)
        Me._MenuItem114.Text = "Source Validations"
        '
        '_MenuItem129Setting
        '
        Me._MenuItem129Setting.Name = "_MenuItem129Setting"
        Me._MenuItem129Setting.Size = New System.Drawing.Size(168, 22)
        Me._MenuItem129Setting.Text = "Setting Validations"
        '
        '_MenuItem46
        '
        Me._MenuItem46.Name = "_MenuItem46"
        Me._MenuItem46.Size = New System.Drawing.Size(168, 22)
        Me._MenuItem46.Text = "Reporting Validations"
        '
        '_MenuItem124
        '
        Me._MenuItem124.Name = "_MenuItem124"
        Me._MenuItem124.Size = New System.Drawing.Size(168, 22)
        Me._MenuItem124.Text = "XBRL Validations"
        '
        '_MenuItem125
        '
        Me._MenuItem125.Name = "_MenuItem125"
        Me._MenuItem125.Size = New System.Drawing.Size(168, 22)
        Me._MenuItem125.Text = "Reporting Validations "
        '
        '_MenuItem126
        '
        Me._MenuItem126.Name = "_MenuItem126"
        Me._MenuItem126.Size = New System.Drawing.Size(168, 22)
        Me._MenuItem126.Text = "All Validations"
        '
        'btPTP
        '
        Me.btPTP.AllowAnimations = False
        ' The bar turns off AllowAnimations, AutoAdjustBounds, background fill and border, and
        ' uses a transparent back color, so whatever lies behind it shows through.
        Me.btPTP.AutoAdjustBounds = False
        Me.btPTP.BackColor = System.Drawing.Color.Transparent
        Me.btPTP.BackgroundFillEnabled = False
        Me.btPTP.bTheme = FormContCS.CONTROLS_THEME.[Default]
        ' The quick-launch buttons are added to the bubble bar, not to Panel1, in this order. The
        ' order sets each button's index in btPTP.Controls, which also decides tab order among the
        ' buttons sharing TabIndex 62.
        Me.btPTP.Controls.Add(Me.btHelp)
        Me.btPTP.Controls.Add(Me.btNewWhatsNew)
        Me.btPTP.Controls.Add(Me.btNewTicket)
        Me.btPTP.Controls.Add(Me.btCheckStatus)
        Me.btPTP.Controls.Add(Me.btExcel)
        Me.btPTP.Controls.Add(Me.btWord)
        Me.btPTP.Controls.Add(Me.btCalculator)
        Me.btPTP.Controls.Add(Me.btTeamViewer)
        Me.btPTP.DisplayBorder = False
        Me.btPTP.ItemsPosition = FormContCS.BubbleBarPosition.Left
        Me.btPTP.ItemsSize = 30
        Me.btPTP.Location = New System.Drawing.Point(0, 0)
        Me.btPTP.Name = "btPTP"
        ' The bar spans 90 by 570 at the control's origin, with the same left edge and width as
        ' Panel1. No Anchor is set here, so it keeps the default top-left anchor and this fixed
        ' size when the user control is resized.
        Me.btPTP.Size = New System.Drawing.Size(90, 570)
        Me.btPTP.TabIndex = 0
        '
        'btHelp
        '
        Me.btHelp.AllowAnimations = False
        ' btHelp assigns the same resource to both BackgroundImage and Image. It is the only
        ' quick-launch button with a BackgroundImage; the others set just Image.
        Me.btHelp.BackColor = System.Drawing.Color.Transparent
        Me.btHelp.BackgroundImage = My.Resources.help_2
        Me.btHelp.bTheme = FormContCS.CONTROLS_THEME.[Default]
        Me.btHelp.Image = My.Resources.help_2
        ' Quick-launch buttons sit at X 16 in the 90-pixel bar, so a 50-pixel button leaves 16
        ' pixels on its left and 24 on its right. Most of their Y values step by 60: 20, 80, 140,
        ' 200, 260, 320.
        Me.btHelp.Location = New System.Drawing.Point(16, 270)
        Me.btHelp.Name = "btHelp"
        Me.btHelp.RoundedCornersMask = CType(0, Byte)
        Me.btHelp.Size = New System.Drawing.Size(50, 50)
        Me.btHelp.TabIndex = 62
        Me.btHelp.UseVisualStyleBackColor = False
        '
        'btNewWhatsNew
        '
        Me.btNewWhatsNew.AllowAnimations = False
        Me.btNewWhatsNew.BackColor = System.Drawing.Color.Transparent
        Me.btNewWhatsNew.bTheme = FormContCS.CONTROLS_THEME.[Default]
        Me.btNewWhatsNew.Image = My.Resources.Whatsnew
        Me.btNewWhatsNew.Location = New System.Drawing.Point(16, 320)
        Me.btNewWhatsNew.Name = "btNewWhatsNew"
        Me.btNewWhatsNew.RoundedCornersMask = CType(0, Byte)
        Me.btNewWhatsNew.Size = New System.Drawing.Size(50, 50)
        Me.btNewWhatsNew.TabIndex = 62
        Me.btNewWhatsNew.UseVisualStyleBackColor = False
        '
        'btNewTicket
        '
        Me.btNewTicket.AllowAnimations = False
        Me.btNewTicket.BackColor = System.Drawing.Color.Transparent
        Me.btNewTicket.bTheme = FormContCS.CONTROLS_THEME.[Default]
        Me.btNewTicket.Image = My.Resources.new_ticket_icon
        Me.btNewTicket.Location = New System.Drawing.Point(16, 260)
        Me.btNewTicket.Name = "btNewTicket"
        Me.btNewTicket.RoundedCornersMask = CType(0, Byte)
        Me.btNewTicket.Size = New System.Drawing.Size(50, 50)
        Me.btNewTicket.TabIndex = 62
        Me.btNewTicket.UseVisualStyleBackColor = False
        '
        'btCheckStatus
        '
        Me.btCheckStatus.AllowAnimations = False
        Me.btCheckStatus.BackColor = System.Drawing.Color.Transparent
        Me.btCheckStatus.bTheme = FormContCS.CONTROLS_THEME.[Default]
        Me.btCheckStatus.Image = My.Resources.check_status_icon
        Me.btCheckStatus.Location = New System.Drawing.Point(16, 200)
        Me.btCheckStatus.Name = "btCheckStatus"
        Me.btCheckStatus.RoundedCornersMask = CType(0, Byte)
        Me.btCheckStatus.Size = New System.Drawing.Size(50, 50)
        Me.btCheckStatus.TabIndex = 62
        Me.btCheckStatus.UseVisualStyleBackColor = False
        '
        'btExcel
        '
        Me.btExcel.AllowAnimations = False
        Me.btExcel.BackColor = System.Drawing.Color.Transparent
        Me.btExcel.bTheme = FormContCS.CONTROLS_THEME.[Default]
        Me.btExcel.Image = My.Resources.Excel
        Me.btExcel.Location = New System.Drawing.Point(16, 140)
        Me.btExcel.Name = "btExcel"
        Me.btExcel.RoundedCornersMask = CType(0, Byte)
        Me.btExcel.Size = New System.Drawing.Size(50, 50)
        Me.btExcel.TabIndex = 62
        Me.btExcel.UseVisualStyleBackColor = False
        '
        'btWord
        '
        Me.btWord.AllowAnimations = False
        Me.btWord.BackColor = System.Drawing.Color.Transparent
        Me.btWord.bTheme = FormContCS.CONTROLS_THEME.[Default]
        Me.btWord.Image = My.Resources.msword1
        Me.btWord.Location = New System.Drawing.Point(16, 80)
        Me.btWord.Name = "btWord"
        Me.btWord.RoundedCornersMask = CType(0, Byte)
        Me.btWord.Size = New System.Drawing.Size(50, 50)
        Me.btWord.TabIndex = 62
        Me.btWord.UseVisualStyleBackColor = False
        '
        'btCalculator
        '
        Me.btCalculator.AllowAnimations = False
        Me.btCalculator.BackColor = System.Drawing.Color.Transparent
        Me.btCalculator.bTheme = FormContCS.CONTROLS_THEME.[Default]
        Me.btCalculator.Image = My.Resources.calculator1
        Me.btCalculator.Location = New System.Drawing.Point(16, 20)
        Me.btCalculator.Name = "btCalculator"
        Me.btCalculator.RoundedCornersMask = CType(0, Byte)
        Me.btCalculator.Size = New System.Drawing.Size(50, 50)
        Me.btCalculator.TabIndex = 62
        Me.btCalculator.UseVisualStyleBackColor = False
        '
        'btTeamViewer
        '
        Me.btTeamViewer.AllowAnimations = False
        Me.btTeamViewer.BackColor = System.Drawing.Color.Transparent
        Me.btTeamViewer.bTheme = FormContCS.CONTROLS_THEME.[Default]
        Me.btTeamViewer.Image = My.Resources.teamviewer
        Me.btTeamViewer.Location = New System.Drawing.Point(16, 140)
        Me.btTeamViewer.Name = "btTeamViewer"
        Me.btTeamViewer.RoundedCornersMask = CType(0, Byte)
        Me.btTeamViewer.Size = New System.Drawing.Size(50, 50)
        ' btTeamViewer has TabIndex 1 while its siblings share 62, so it comes first in the bar's
        ' tab order. Ties among the 62s are broken by each button's index in btPTP.Controls.
        Me.btTeamViewer.TabIndex = 1
        Me.btTeamViewer.UseVisualStyleBackColor = False
        '
        'Panel1
        '
        Me.Panel1.BackgroundImage = My.Resources.background
        ' Zoom scales the background image to fit the panel while keeping its aspect ratio. As the
        ' panel's height follows the control, the image is resized and may leave empty bands at
        ' the sides or at the top and bottom.
        Me.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        ' The eight section buttons become Panel1's children. The order of these Add calls sets
        ' their index in Panel1.Controls and with it their z-order: the earliest added is drawn on
        ' top wherever bounds overlap.
        Me.Panel1.Controls.Add(Me.btBusinessC)
        Me.Panel1.Controls.Add(Me.btEquity)
        Me.Panel1.Controls.Add(Me.btCashFl)
        Me.Panel1.Controls.Add(Me.btViewReport)
        Me.Panel1.Controls.Add(Me.btXBRLSetting)
        Me.Panel1.Controls.Add(Me.btValidation)
        Me.Panel1.Controls.Add(Me.btSubmission)
        Me.Panel1.Controls.Add(Me.btPeriodDates)
        ' Docked left, the panel keeps its 90-pixel width and always takes the full height of this
        ' control. That height change is what the section buttons' top-and-bottom anchors respond
        ' to when the host resizes the control.
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        ' The 630 height is a design value. Docking replaces it with the control's own height, 629
        ' after the Size line below, so the panel ends up one pixel shorter than recorded here.
        Me.Panel1.Size = New System.Drawing.Size(90, 630)
        Me.Panel1.TabIndex = 70
        '
        'uc_MdiMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        ' AutoScaleDimensions records the 6 by 13 average character size of the font the layout
        ' was designed with. When AutoScaleMode.Font scaling is applied, bounds are multiplied by
        ' the ratio of the current font's size to this one. For example, a measured 8 by 16 would
        ' widen the 90-pixel panel to 120 and scale heights by 16/13.
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        ' btPTP is added before Panel1, so it takes index 0 and lies in front of the panel in
        ' z-order over the same left 90 pixels. btPTP is not docked, so Panel1's Dock layout
        ' proceeds without regard to it.
        Me.Controls.Add(Me.btPTP)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "uc_MdiMain"
        ' Designed size of the whole control. Only Panel1's height follows it, through docking;
        ' btPTP keeps its fixed 570 height.
        Me.Size = New System.Drawing.Size(668, 629)
        ' Each container suspended at the start is resumed here. Passing False re-enables layout
        ' without forcing an immediate pass, so the queued bounds, anchor and dock changes are
        ' applied by the next layout WinForms performs.
        Me._ContextMenu1.ResumeLayout(False)
        Me._ContextMenu2.ResumeLayout(False)
        Me._ContextMenu3.ResumeLayout(False)
        Me._ContextMenu6.ResumeLayout(False)
        Me.ContextMenuStrip9.ResumeLayout(False)
        Me.ContextMenuStrip_PLValidations.ResumeLayout(False)
        Me.ContextMenuStrip_RowNavigationBar.ResumeLayout(False)
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.btPTP.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        ' This control is resumed last, after every menu and container. By the time its next
        ' layout runs, all of its children are already configured and attached.
        Me.mnut_CompanyMaster = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnut_CompanyMaster.Text = "Company Master"
        Me.btn_Company = New System.Windows.Forms.ToolStripMenuItem()
        Me.btn_Company.Text = "Company"
        Me.btn_Designation = New System.Windows.Forms.ToolStripMenuItem()
        Me.btn_Designation.Text = "Designation"
        Me.btn_Director = New System.Windows.Forms.ToolStripMenuItem()
        Me.btn_Director.Text = "Director"
        Me.mnut_DirAdditional = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnut_DirAdditional.Text = "Dir Additional"
        Me.btn_DirectorReg = New System.Windows.Forms.ToolStripMenuItem()
        Me.btn_DirectorReg.Text = "Director Reg"
        Me.btn_Auditor = New System.Windows.Forms.ToolStripMenuItem()
        Me.btn_Auditor.Text = "Auditor"
        Me.btn_AccountType = New System.Windows.Forms.ToolStripMenuItem()
        Me.btn_AccountType.Text = "Account Type"
        Me.FinancialTagging = New System.Windows.Forms.ToolStripMenuItem()
        Me.FinancialTagging.Text = "Financial Tagging"
        Me.AutofillMaster = New System.Windows.Forms.ToolStripMenuItem()
        Me.AutofillMaster.Text = "Autofill Master"
        Me.ButtonFinancialParameter = New FormContCS.vButton()
        Me.Controls.Add(Me.ButtonFinancialParameter)
        Me.ButtonShareHolding = New FormContCS.vButton()
        Me.Controls.Add(Me.ButtonShareHolding)
        Me.btn_DetailswrtCompanies = New System.Windows.Forms.ToolStripMenuItem()
        Me.btn_DetailswrtCompanies.Text = "Detailswrt Companies"
        Me.ButtonDetailProfitLoss = New FormContCS.vButton()
        Me.Controls.Add(Me.ButtonDetailProfitLoss)
        Me.btnAoc4New = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnAoc4New.Text = "Aoc4New"
        Me.mnu_XML_23ACANew = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu_XML_23ACANew.Text = "XML 23ACANew"
        Me.mnu_XmlGen = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu_XmlGen.Text = "Xml Gen"
        Me.btn_Form8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.btn_Form8.Text = "Form8"
        Me.btn_Form17 = New System.Windows.Forms.ToolStripMenuItem()
        Me.btn_Form17.Text = "Form17"
        Me.btn_Form5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.btn_Form5.Text = "Form5"
        Me.btn_Form2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.btn_Form2.Text = "Form2"
        Me.btn_MGT_7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.btn_MGT_7.Text = "MGT 7"
        Me.CompanyMasterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CompanyMasterToolStripMenuItem.Text = "Company Master"
        Me.MenuItemForm32 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItemForm32.Text = "Form32"
        Me.ToolStripForm32 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripForm32.Text = "Form32"
        Me.MenuItemFormDPT_3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItemFormDPT_3.Text = "Form DPT 3"
        Me.ToolStripFormDPT_3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripFormDPT_3.Text = "Form DPT 3"
        Me.MenuItemFormADT_1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItemFormADT_1.Text = "Form ADT 1"
        Me.ToolStripFormADT_1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripFormADT_1.Text = "Form ADT 1"
        Me.MenuItemFormCHG_3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItemFormCHG_3.Text = "Form CHG 3"
        Me.ToolStripFormCHG_3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripFormCHG_3.Text = "Form CHG 3"
        Me.MenuItem_FormMGT15 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_FormMGT15.Text = "Form MGT15"
        Me.MenuItem_Form28 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_Form28.Text = "Form28"
        Me.ToolStripForm28 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripForm28.Text = "Form28"
        Me.MenuItem_Form29 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_Form29.Text = "Form29"
        Me.ToolStripForm29 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripForm29.Text = "Form29"
        Me.MenuItem_Form18 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_Form18.Text = "Form18"
        Me.ToolStripForm18 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripForm18.Text = "Form18"
        Me.MenuItemRegisterKmp_AnnualReturn = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItemRegisterKmp_AnnualReturn.Text = "Register Kmp Annual Return"
        Me.MenuItem_ChangeDetail = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_ChangeDetail.Text = "Change Detail"
        Me.MenuItemRegistrationDetailsOfMBP = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItemRegistrationDetailsOfMBP.Text = "Registration Details Of MBP"
        Me.MenuItemMBPRegister = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItemMBPRegister.Text = "MBPRegister"
        Me.MenuItemRegistrationOfMRP3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItemRegistrationOfMRP3.Text = "Registration Of MRP3"
        Me.menu_Authorisedcapital = New System.Windows.Forms.ToolStripMenuItem()
        Me.menu_Authorisedcapital.Text = "Authorisedcapital"
        Me.menu_issuedcapital = New System.Windows.Forms.ToolStripMenuItem()
        Me.menu_issuedcapital.Text = "issuedcapital"
        Me.menu_PaidUpShareCapital = New System.Windows.Forms.ToolStripMenuItem()
        Me.menu_PaidUpShareCapital.Text = "Paid Up Share Capital"
        Me.menu_ApplicationMaster = New System.Windows.Forms.ToolStripMenuItem()
        Me.menu_ApplicationMaster.Text = "Application Master"
        Me.menu_ShareAllotmentList = New System.Windows.Forms.ToolStripMenuItem()
        Me.menu_ShareAllotmentList.Text = "Share Allotment List"
        Me.menu_LedgerFolio = New System.Windows.Forms.ToolStripMenuItem()
        Me.menu_LedgerFolio.Text = "Ledger Folio"
        Me.menu_SharePaymentDetail = New System.Windows.Forms.ToolStripMenuItem()
        Me.menu_SharePaymentDetail.Text = "Share Payment Detail"
        Me.menu_Transfershare = New System.Windows.Forms.ToolStripMenuItem()
        Me.menu_Transfershare.Text = "Transfershare"
        Me.mnuItm_ImportMGT7_Aoc4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuItm_ImportMGT7_Aoc4.Text = "Import MGT7 Aoc4"
        Me.mnuItem_selctMulti_MGT7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuItem_selctMulti_MGT7.Text = "selct Multi MGT7"
        Me.mnuItem_UpdateDSC = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuItem_UpdateDSC.Text = "Update DSC"
        Me.DeleteFinancialMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteFinancialMenuItem.Text = "Delete Financial"
        Me.SetPeriodsMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SetPeriodsMenuItem.Text = "Set Periods"
        Me.setMBP1Printdate = New System.Windows.Forms.ToolStripMenuItem()
        Me.setMBP1Printdate.Text = "set MBP1Printdate"
        Me.MenuItemWrdAutomation = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItemWrdAutomation.Text = "Wrd Automation"
        Me.mnuItem_opXBRL = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuItem_opXBRL.Text = "op XBRL"
        Me.menu_SupportManual = New System.Windows.Forms.ToolStripMenuItem()
        Me.menu_SupportManual.Text = "Support Manual"
        Me.menu_Support = New System.Windows.Forms.ToolStripMenuItem()
        Me.menu_Support.Text = "Support"
        Me.BTN_INV_VIWER = New System.Windows.Forms.ToolStripMenuItem()
        Me.BTN_INV_VIWER.Text = "INV VIWER"
        Me.BTN_XBRL_UP = New System.Windows.Forms.ToolStripMenuItem()
        Me.BTN_XBRL_UP.Text = "XBRL UP"
        Me.highlights = New System.Windows.Forms.ToolStripMenuItem()
        Me.highlights.Text = "highlights"
        Me.copyright = New System.Windows.Forms.ToolStripMenuItem()
        Me.copyright.Text = "copyright"
        Me.ContextMenuStrip = New System.Windows.Forms.ContextMenuStrip(Me.xbs)
        Me.ContextMenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnut_CompanyMaster, Me.btn_Company, Me.btn_Designation, Me.btn_Director, Me.mnut_DirAdditional, Me.btn_DirectorReg, Me.btn_Auditor, Me.btn_AccountType, Me.FinancialTagging, Me.AutofillMaster, Me.btn_DetailswrtCompanies, Me.btnAoc4New, Me.mnu_XML_23ACANew, Me.mnu_XmlGen, Me.btn_Form8, Me.btn_Form17, Me.btn_Form5, Me.btn_Form2, Me.btn_MGT_7, Me.CompanyMasterToolStripMenuItem, Me.MenuItemForm32, Me.ToolStripForm32, Me.MenuItemFormDPT_3, Me.ToolStripFormDPT_3, Me.MenuItemFormADT_1, Me.ToolStripFormADT_1, Me.MenuItemFormCHG_3, Me.ToolStripFormCHG_3, Me.MenuItem_FormMGT15, Me.MenuItem_Form28, Me.ToolStripForm28, Me.MenuItem_Form29, Me.ToolStripForm29, Me.MenuItem_Form18, Me.ToolStripForm18, Me.MenuItemRegisterKmp_AnnualReturn, Me.MenuItem_ChangeDetail, Me.MenuItemRegistrationDetailsOfMBP, Me.MenuItemMBPRegister, Me.MenuItemRegistrationOfMRP3, Me.menu_Authorisedcapital, Me.menu_issuedcapital, Me.menu_PaidUpShareCapital, Me.menu_ApplicationMaster, Me.menu_ShareAllotmentList, Me.menu_LedgerFolio, Me.menu_SharePaymentDetail, Me.menu_Transfershare, Me.mnuItm_ImportMGT7_Aoc4, Me.mnuItem_selctMulti_MGT7, Me.mnuItem_UpdateDSC, Me.DeleteFinancialMenuItem, Me.SetPeriodsMenuItem, Me.setMBP1Printdate, Me.MenuItemWrdAutomation, Me.mnuItem_opXBRL, Me.menu_SupportManual, Me.menu_Support, Me.BTN_INV_VIWER, Me.BTN_XBRL_UP, Me.highlights, Me.copyright})
        Me.xbt = New FormContCS.vSplitButton()
        Me.Controls.Add(Me.xbt)
        Me.xbu = New FormContCS.vSplitButton()
        Me.Controls.Add(Me.xbu)
        Me.xbv = New FormContCS.vSplitButton()
        Me.Controls.Add(Me.xbv)
        Me.xbw = New FormContCS.vSplitButton()
        Me.Controls.Add(Me.xbw)
        Me.xbx = New FormContCS.vSplitButton()
        Me.Controls.Add(Me.xbx)
        Me.xby = New FormContCS.vSplitButton()
        Me.Controls.Add(Me.xby)
        Me.xbz = New FormContCS.vSplitButton()
        Me.Controls.Add(Me.xbz)
        Me.xca = New FormContCS.vButton()
        Me.Controls.Add(Me.xca)
        Me.xcb = New System.Windows.Forms.ContextMenuStrip()
        Me.xcc = New System.Windows.Forms.ToolStripMenuItem()
        Me.xcd = New System.Windows.Forms.ToolStripMenuItem()
        Me.xce = New System.Windows.Forms.ToolStripMenuItem()
        Me.xcf = New System.Windows.Forms.ToolStripMenuItem()
        Me.xcg = New System.Windows.Forms.ToolStripMenuItem()
        Me.xch = New System.Windows.Forms.ToolStripMenuItem()
        Me.xci = New System.Windows.Forms.ToolStripMenuItem()
        Me.xcj = New System.Windows.Forms.ToolStripMenuItem()
        Me.xck = New System.Windows.Forms.ContextMenuStrip()
        Me.xcl = New System.Windows.Forms.ToolStripMenuItem()
        Me.xcm = New System.Windows.Forms.ToolStripMenuItem()
        Me.xcn = New System.Windows.Forms.ToolStripMenuItem()
        Me.xco = New System.Windows.Forms.ToolStripMenuItem()
        Me.xcp = New System.Windows.Forms.ToolStripMenuItem()
        Me.xcq = New System.Windows.Forms.ToolStripMenuItem()
        Me.xcr = New System.Windows.Forms.ToolStripMenuItem()
        Me.xcs = New System.Windows.Forms.ToolStripMenuItem()
        Me.xct = New System.Windows.Forms.ToolStripMenuItem()
        Me.xcu = New System.Windows.Forms.ToolStripMenuItem()
        Me.xcv = New System.Windows.Forms.ContextMenuStrip()
        Me.xcw = New System.Windows.Forms.ToolStripMenuItem()
        Me.xcx = New System.Windows.Forms.ToolStripMenuItem()
        Me.xcy = New System.Windows.Forms.ToolStripMenuItem()
        Me.xcz = New System.Windows.Forms.ToolStripMenuItem()
        Me.xda = New System.Windows.Forms.ToolStripMenuItem()
        Me.xdb = New System.Windows.Forms.ContextMenuStrip()
        Me.xdc = New System.Windows.Forms.ToolStripMenuItem()
        Me.xdd = New System.Windows.Forms.ToolStripMenuItem()
        Me.xde = New System.Windows.Forms.ContextMenuStrip()
        Me.xdf = New System.Windows.Forms.ToolStripMenuItem()
        Me.xdg = New System.Windows.Forms.ToolStripMenuItem()
        Me.xdh = New System.Windows.Forms.ToolStripMenuItem()
        Me.xdi = New System.Windows.Forms.ToolStripMenuItem()
        Me.xdj = New System.Windows.Forms.ToolStripMenuItem()
        Me.xdk = New System.Windows.Forms.ToolStripMenuItem()
        Me.xdl = New System.Windows.Forms.ToolStripMenuItem()
        Me.xdm = New System.Windows.Forms.ToolStripMenuItem()
        Me.xdn = New System.Windows.Forms.ToolStripMenuItem()
        Me.xdo = New System.Windows.Forms.ToolStripMenuItem()
        Me.xdp = New System.Windows.Forms.ContextMenuStrip()
        Me.xdq = New System.Windows.Forms.ToolStripMenuItem()
        Me.xdr = New System.Windows.Forms.ToolStripMenuItem()
        Me.xds = New System.Windows.Forms.ToolStripMenuItem()
        Me.xdt = New System.Windows.Forms.ToolStripMenuItem()
        Me.xdu = New System.Windows.Forms.ToolStripMenuItem()
        Me.xdv = New System.Windows.Forms.ToolStripMenuItem()
        Me.xdw = New System.Windows.Forms.ToolStripMenuItem()
        Me.xdx = New System.Windows.Forms.ToolStripMenuItem()
        Me.xdy = New System.Windows.Forms.ToolStripMenuItem()
        Me.xdz = New System.Windows.Forms.ToolStripMenuItem()
        Me.xea = New System.Windows.Forms.ToolStripMenuItem()
        Me.xeb = New System.Windows.Forms.ToolStripMenuItem()
        Me.xec = New System.Windows.Forms.ToolStripMenuItem()
        Me.xed = New System.Windows.Forms.ToolStripMenuItem()
        Me.xee = New System.Windows.Forms.ToolStripMenuItem()
        Me.xef = New System.Windows.Forms.ToolStripMenuItem()
        Me.xeg = New System.Windows.Forms.ToolStripMenuItem()
        Me.xeh = New System.Windows.Forms.ToolStripMenuItem()
        Me.xei = New System.Windows.Forms.ToolStripMenuItem()
        Me.xej = New System.Windows.Forms.ToolStripMenuItem()
        Me.xek = New System.Windows.Forms.ContextMenuStrip()
        Me.xel = New System.Windows.Forms.ToolStripMenuItem()
        Me.xem = New System.Windows.Forms.ToolStripMenuItem()
        Me.xen = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnut_DirMast = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatutoryMaster = New System.Windows.Forms.ToolStripMenuItem()
        Me.AuditorMaster = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuStrip13 = New System.Windows.Forms.ContextMenuStrip()
        Me.MembersCommiteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MembersBoardMeetingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SecurityOfCompanyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.btn_ShareHolding = New System.Windows.Forms.ToolStripMenuItem()
        Me.AdditionalDetailToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.btn_DeserialDet = New System.Windows.Forms.ToolStripMenuItem()
        Me.btn_GenerateMgtAFI = New System.Windows.Forms.ToolStripMenuItem()
        Me.BubbleBar_FormAOC_1 = New FormContCS.vBubbleBar()
        Me.Controls.Add(Me.BubbleBar_FormAOC_1)
        Me.ButtonAOC4 = New FormContCS.vButton()
        Me.Controls.Add(Me.ButtonAOC4)
        Me.ButtonAOC4CEnterprise = New FormContCS.vButton()
        Me.Controls.Add(Me.ButtonAOC4CEnterprise)
        Me.Button_XML_23ACA = New FormContCS.vButton()
        Me.Controls.Add(Me.Button_XML_23ACA)
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Controls.Add(Me.Panel6)
        Me.VEforms = New FormContCS.vSplitButton()
        Me.Controls.Add(Me.VEforms)
        Me.VSplitButton1 = New FormContCS.vSplitButton()
        Me.Controls.Add(Me.VSplitButton1)
        Me.Vtm_master = New FormContCS.vSplitButton()
        Me.Controls.Add(Me.Vtm_master)
        Me.VRegister = New FormContCS.vSplitButton()
        Me.Controls.Add(Me.VRegister)
        Me.Vutilites = New FormContCS.vSplitButton()
        Me.Controls.Add(Me.Vutilites)
        Me.VMGT7 = New FormContCS.vSplitButton()
        Me.Controls.Add(Me.VMGT7)
        Me.VAoc4 = New FormContCS.vSplitButton()
        Me.Controls.Add(Me.VAoc4)
        Me.VButton1 = New FormContCS.vButton()
        Me.Controls.Add(Me.VButton1)
        Me.ConMGT1 = New System.Windows.Forms.ContextMenuStrip()
        Me.ToolStripMenuItem19 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem20 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem22 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem23 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem25 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShareLedgerFolioToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SharePaymentDetailToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TransferOfSharesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SWQToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DDToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BalanceSheetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProfitLossAccountToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShareCapitalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AuditorsCommentsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EarningAndExpenseDetailsInForeignExchangeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CSRRPTToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrincipalProductsOrServicesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GeneratePDFToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextRegis = New System.Windows.Forms.ContextMenuStrip()
        Me.ToolStripMenuItem18 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem21 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem24 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem26 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem29 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Contextdrafting = New System.Windows.Forms.ContextMenuStrip()
        Me.ToolStripMenuItem27 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem28 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Ctextmaster = New System.Windows.Forms.ContextMenuStrip()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddCompanyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ModifyCompanyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PersonalDetailToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AdditionalDetailForDIR3INC29ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InterestInOtherEntitiesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Contexteform = New System.Windows.Forms.ContextMenuStrip()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.FormCHG1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FormCHG4ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.FormSH7ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FormPAS3ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem11 = New System.Windows.Forms.ToolStripMenuItem()
        Me.FormDIR12ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem12 = New System.Windows.Forms.ToolStripMenuItem()
        Me.FormINC1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FormINC22ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem13 = New System.Windows.Forms.ToolStripMenuItem()
        Me.FormDPT3ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem16 = New System.Windows.Forms.ToolStripMenuItem()
        Me.FormADT1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem17 = New System.Windows.Forms.ToolStripMenuItem()
        Me.FormMGT14ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FormMGT15ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FormGNL2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FormGNL3ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextUtility = New System.Windows.Forms.ContextMenuStrip()
        Me.ToolStripMenuItem30 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SingleFormMGT7FormAOC4ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MultipleFormMGT7FormAOC4ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem31 = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteExcelTemplateAOC4ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CompanyFinancialPeriodToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MCALoginToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMGT = New System.Windows.Forms.ContextMenuStrip()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem9 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem10 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem14 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem15 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SharesDebenturesTransferDetailsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GeneratePDFToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.VBubbleBar1 = New FormContCS.vBubbleBar()
        Me.Controls.Add(Me.VBubbleBar1)
        Me.VButton8 = New FormContCS.vButton()
        Me.Controls.Add(Me.VButton8)
        Me.VButton7 = New FormContCS.vButton()
        Me.Controls.Add(Me.VButton7)
        Me.VButton6 = New FormContCS.vButton()
        Me.Controls.Add(Me.VButton6)
        Me.VButton5 = New FormContCS.vButton()
        Me.Controls.Add(Me.VButton5)
        Me.VButton4 = New FormContCS.vButton()
        Me.Controls.Add(Me.VButton4)
        Me.VButton3 = New FormContCS.vButton()
        Me.Controls.Add(Me.VButton3)
        Me.VButton2 = New FormContCS.vButton()
        Me.Controls.Add(Me.VButton2)
        Me.VButton9 = New FormContCS.vButton()
        Me.Controls.Add(Me.VButton9)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents mnut_CompanyMaster As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btn_Company As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btn_Designation As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btn_Director As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnut_DirAdditional As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btn_DirectorReg As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btn_Auditor As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btn_AccountType As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FinancialTagging As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AutofillMaster As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ButtonFinancialParameter As FormContCS.vButton
    Friend WithEvents ButtonShareHolding As FormContCS.vButton
    Friend WithEvents btn_DetailswrtCompanies As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ButtonDetailProfitLoss As FormContCS.vButton
    Friend WithEvents btnAoc4New As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu_XML_23ACANew As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu_XmlGen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btn_Form8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btn_Form17 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btn_Form5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btn_Form2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btn_MGT_7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CompanyMasterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItemForm32 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripForm32 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItemFormDPT_3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripFormDPT_3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItemFormADT_1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripFormADT_1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItemFormCHG_3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripFormCHG_3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem_FormMGT15 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem_Form28 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripForm28 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem_Form29 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripForm29 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem_Form18 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripForm18 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItemRegisterKmp_AnnualReturn As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem_ChangeDetail As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItemRegistrationDetailsOfMBP As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItemMBPRegister As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItemRegistrationOfMRP3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menu_Authorisedcapital As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menu_issuedcapital As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menu_PaidUpShareCapital As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menu_ApplicationMaster As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menu_ShareAllotmentList As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menu_LedgerFolio As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menu_SharePaymentDetail As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menu_Transfershare As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuItm_ImportMGT7_Aoc4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuItem_selctMulti_MGT7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuItem_UpdateDSC As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteFinancialMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SetPeriodsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents setMBP1Printdate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItemWrdAutomation As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuItem_opXBRL As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menu_SupportManual As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menu_Support As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BTN_INV_VIWER As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BTN_XBRL_UP As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents highlights As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents copyright As System.Windows.Forms.ToolStripMenuItem
    ' The screens this window opens, kept between clicks so a click reuses a live one.
    Private frm_FinancialTagging_23AC As frm_FinancialTaggingAOC4
    Private frmGenerateMGTA7 As Frm_genrateMGT7
    Private frmBoardMeet As Frm_BoaeMeeting
    Private frmForm8 As frm_Form8
    Private frmForm2 As frm_Form2
    Private frm_AccTypeHolderMaster As frm_AccountType
    Private frmDetailswrtCompanies As frm_DetailswrtCompaniesNew
    Private frmAOC4Sign As formAOC4
    Private frmGenerateXML_23ACANew As frm_GenerateXML23ACANew
    Private frmGenerateXml As frm_GenerateXmlNew
    Private frmCommitee As Frm_CommiteeMaster
    Private frmShareHolder As Frm_ShareHolding
    Private frmADDI As Additionaldetails
    Private frmDebenturesTransfer As DebenturesTransfer
    Private frmForm17 As frm_Form17
    Private frmForm5 As frm_Form5
    Private xbs As System.ComponentModel.IContainer
End Class
