Partial Class frm_XMLGen20B
    Inherits System.Windows.Forms.Form

    'REQUIRED BY THE WINDOWS FORM DESIGNER

    ''' <summary>
    ''' Outermost container for everything the user sees: the Cancel, View XML, Reset and Save to
    ''' Server buttons, the FilterInfo caption and TabControl1 all sit inside it rather than
    ''' directly on the form. Their Location values are therefore measured from the panel's top-left
    ''' corner, and the panel itself is placed at the form's origin.
    ''' </summary>
    Friend WithEvents GradientPanel6 As UIComponents.GradientPanel
    ''' <summary>
    ''' Declared WithEvents, as are most controls here, so any Sub of this class may attach to its
    ''' Click event with a Handles clause. No click wiring for this button appears in the routine
    ''' below, so what Cancel does is decided by handlers kept elsewhere in the class.
    ''' </summary>
    Friend WithEvents cmdExit20B As System.Windows.Forms.Button
    ''' <summary>
    ''' Captioned View XML. With Button1 (Reset), Button2 (Save to Server) and cmdExit20B (Cancel)
    ''' it forms the single row of actions placed below the tab control.
    ''' </summary>
    Friend WithEvents btnShowReport20B As System.Windows.Forms.Button
    ''' <summary>
    ''' Caption label in the top-left corner of the panel; its text matches the form's own title.
    ''' </summary>
    Friend WithEvents FilterInfo As System.Windows.Forms.Label
    ''' <summary>
    ''' Narrow box beside the "DMFI file:" label on the first page. It starts as "0" and, being
    ''' read-only, can only be changed by code.
    ''' </summary>
    Friend WithEvents NFilex As WebControl.WebTextBox
    Friend WithEvents lblfilename As System.Windows.Forms.Label
    Friend WithEvents lblDMFICode As System.Windows.Forms.Label
    Friend WithEvents lblReportingEntityCode As System.Windows.Forms.Label
    ''' <summary>
    ''' First section grid, on the Sections page. Its eleven columns are added in one AddRange call,
    ''' which fixes their indexes: 0 is the check box, 1 is Code, 2 to 8 are Value 1 to Value 7, and
    ''' 9 and 10 are hidden. Code that reads cells by index must follow this order, because
    ''' inserting or moving a column shifts every later index.
    ''' </summary>
    Friend WithEvents DataGridView1 As GenericDataGridView.GenericDataGridView
    Friend WithEvents DataGridTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Declared without WithEvents, unlike the columns around it, so no Handles clause in this
    ''' class can bind to events of this column object; the same holds for
    ''' DataGridViewCalendarColumn2, 12 and 14.
    ''' </summary>
    Friend DataGridViewCalendarColumn1 As WebControlCS.GroupDataGridView.CalendarColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend DataGridViewCalendarColumn2 As WebControlCS.GroupDataGridView.CalendarColumn
    ''' <summary>
    ''' Paired with RB20bmiYesGuar inside GroupBox3. Radio buttons exclude each other only within
    ''' their parent container, so checking one of these two unchecks the other and leaves the other
    ''' yes/no pairs alone.
    ''' </summary>
    Friend WithEvents RB20bmiWoGuar As System.Windows.Forms.RadioButton
    Friend WithEvents RB20bmiYesGuar As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' One of four dates on the Sections page. Each is shown with a check box, which lets the date
    ''' be left unset.
    ''' </summary>
    Friend WithEvents DateTimePicker20B4 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label129 As System.Windows.Forms.Label
    Friend WithEvents Label114 As System.Windows.Forms.Label
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label
    ''' <summary>
    ''' Yes/No pair inside GroupBox4; Yes is the button checked when the form is built.
    ''' </summary>
    Friend WithEvents RB20bmiYesCalc As System.Windows.Forms.RadioButton
    Friend WithEvents RB20bmiNoCalc As System.Windows.Forms.RadioButton
    Friend WithEvents DateTimePicker20B2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker20B1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label132 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents DateTimePicker20B3 As System.Windows.Forms.DateTimePicker
    ''' <summary>
    ''' Box under the Reference start date label; it starts disabled and holds "0".
    ''' </summary>
    Friend WithEvents NfileNameProd As WebControl.WebTextBox
    Friend WithEvents LabelFILENAME As System.Windows.Forms.Label
    Friend WithEvents Label150 As System.Windows.Forms.Label
    Friend WithEvents Label155 As System.Windows.Forms.Label
    ''' <summary>
    ''' Yes/No pair in GroupBox14; No is the button checked when the form is built.
    ''' </summary>
    Friend WithEvents RB20bmiNoPledge As System.Windows.Forms.RadioButton
    Friend WithEvents RB20bmiYesPledge As System.Windows.Forms.RadioButton
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    ''' <summary>
    ''' Amount box on the Sections page; it starts disabled with text "0".
    ''' </summary>
    Friend WithEvents tB20bmiTotPledge As WebControl.WebTextBox
    ''' <summary>
    ''' Amount box directly above tB20bmiTotPledge. The Tab key skips it, and it has narrower Min
    ''' and Max bounds than most other boxes.
    ''' </summary>
    Friend WithEvents tB20bmiTotAval As WebControl.WebTextBox
    Friend WithEvents Label75 As System.Windows.Forms.Label
    ''' <summary>
    ''' Second page of the tab control; its caption is "BX20b(53)".
    ''' </summary>
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Label121 As System.Windows.Forms.Label
    Friend WithEvents GroupBox32 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Yes/No pair inside GroupBox32. RB20bmiLocal1 carries the caption No and RB20bmiForeign1 the
    ''' caption Yes, so go by each button's Text, not its name, to know which answer it stands for.
    ''' </summary>
    Friend WithEvents RB20bmiLocal1 As System.Windows.Forms.RadioButton
    Friend WithEvents RB20bmiForeign1 As System.Windows.Forms.RadioButton
    Friend WithEvents Label130 As System.Windows.Forms.Label
    Friend WithEvents GroupBox27 As System.Windows.Forms.GroupBox
    Friend WithEvents Label134 As System.Windows.Forms.Label
    ''' <summary>
    ''' Total box inside GroupBox27, shown to the right of the "Value 1 =" labels.
    ''' </summary>
    Friend WithEvents tB20bmiTotEvalFin As WebControl.WebTextBox
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents GroupBox28 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Caption-less radio buttons in GroupBox28. That group box gives them a selection group of
    ''' their own, separate from GroupBox32.
    ''' </summary>
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents Label135 As System.Windows.Forms.Label
    ''' <summary>
    ''' WebTextBox1 sits in GroupBox27 below tB20bmiTotEvalFin, while WebTextBox2 sits directly in
    ''' GroupBox6 on the second page.
    ''' </summary>
    Friend WithEvents WebTextBox1 As WebControl.WebTextBox
    Friend WithEvents WebTextBox2 As WebControl.WebTextBox
    Friend WithEvents Label136 As System.Windows.Forms.Label
    ''' <summary>
    ''' Drop-down list on the second page. The routine below adds no items to it, so it opens empty
    ''' until code fills it.
    ''' </summary>
    Friend WithEvents cmb20bmiAudit As WebControl.WebCombo
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Label112 As System.Windows.Forms.Label
    ''' <summary>
    ''' Date picker beside the "Has it been audited?" label. Like the other pickers it has a check
    ''' box, which starts unchecked.
    ''' </summary>
    Friend WithEvents dtp20bmiAudit As System.Windows.Forms.DateTimePicker
    ''' <summary>
    ''' Second drop-down list on the second page, next to the Supervised locally label; it also
    ''' receives no items here.
    ''' </summary>
    Friend WithEvents cboLocSuperv As WebControl.WebCombo
    Friend WithEvents Label142 As System.Windows.Forms.Label
    Friend WithEvents Label105 As System.Windows.Forms.Label
    Friend WithEvents Label104 As System.Windows.Forms.Label
    Friend WithEvents Label103 As System.Windows.Forms.Label
    Friend WithEvents Label102 As System.Windows.Forms.Label
    ''' <summary>
    ''' Numeric box on the second page, starting at "0".
    ''' </summary>
    Friend WithEvents NTotalGmi As WebControl.WebTextBox
    ''' <summary>
    ''' Grid on the second page. It has the same base type as DataGridView1 but eight columns.
    ''' </summary>
    Friend WithEvents DataGridView5 As GenericDataGridView.GenericDataGridView
    Friend WithEvents DataGridViewCheckBoxColumn5 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend DataGridViewCalendarColumn12 As WebControlCS.GroupDataGridView.CalendarColumn
    ''' <summary>
    ''' This column is an instance of GenericDataGridView.GenericDataGridView.CalendarColumn, while
    ''' DataGridViewCalendarColumn12 beside it in the same grid is a
    ''' WebControlCS.GroupDataGridView.CalendarColumn. The two date columns are therefore of
    ''' different classes, and changing either type changes the cell editing that its column
    ''' provides.
    ''' </summary>
    Friend DataGridViewCalendarColumn14 As GenericDataGridView.GenericDataGridView.CalendarColumn
    Friend WithEvents DataGridTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridTextBoxColumn14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lblIsin20bm As System.Windows.Forms.Label
    Friend WithEvents lblNarrativeTab20B As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    ''' <summary>
    ''' Worker with WorkerSupportsCancellation set below, so CancelAsync may be called on it without
    ''' error. WorkerReportsProgress is left False, so calling ReportProgress on this worker throws
    ''' an InvalidOperationException.
    ''' </summary>
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker

    ''' <summary>
    ''' Builds the whole screen in a fixed order. It first creates every control, cell style and
    ''' tooltip. It then suspends layout on each container and begins initialisation of both grids.
    ''' Next it sets each control's properties and nests the controls by adding them to their
    ''' parents. Finally it resumes layout from the inside out and ends grid initialisation. The
    ''' DebuggerStepThrough attribute makes the debugger step over this routine instead of into it.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub ifm()
        ' Must exist before the grids are constructed, because both GenericDataGridView instances
        ' receive it in their constructors.
        Me.components = New System.ComponentModel.Container
        ' Cell styles are built as locals, filled in and then assigned to exactly one grid or
        ' column further down. Changing one style object therefore affects only the place it is
        ' assigned to.
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        ' Looks up resources stored under this form's type. It supplies the text of Label130 and
        ' the form's icon, so both depend on the entries named "Label130.Text" and "$this.Icon"
        ' being present in that resource set.
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_XMLGen20B))
        ' Two tooltip objects, one for each WebCombo on the second page. They receive identical
        ' settings further down and are handed over through each combo's BaloonToolTip property.
        Dim BaloonToolTip7 As WebControl.CBalloonToolTip = New WebControl.CBalloonToolTip
        Dim BaloonToolTip3 As WebControl.CBalloonToolTip = New WebControl.CBalloonToolTip
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        ' Every control is instantiated before any property is set or any Controls.Add call is
        ' made. Parents and children can therefore be linked in any order below without touching a
        ' control that does not yet exist.
        Me.GradientPanel6 = New UIComponents.GradientPanel()
        Me.cmdExit20B = New System.Windows.Forms.Button()
        Me.btnShowReport20B = New System.Windows.Forms.Button()
        Me.FilterInfo = New System.Windows.Forms.Label()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.NFilex = New WebControl.WebTextBox()
        Me.lblfilename = New System.Windows.Forms.Label()
        Me.lblDMFICode = New System.Windows.Forms.Label()
        Me.lblReportingEntityCode = New System.Windows.Forms.Label()
        ' Created with the shared components container, unlike every control other than the two
        ' grids.
        Me.DataGridView1 = New GenericDataGridView.GenericDataGridView(Me.components)
        Me.DataGridViewCheckBoxColumn1 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewCalendarColumn1 = New WebControlCS.GroupDataGridView.CalendarColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewComboBoxColumn1 = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.DataGridViewCalendarColumn2 = New WebControlCS.GroupDataGridView.CalendarColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.RB20bmiWoGuar = New System.Windows.Forms.RadioButton()
        Me.RB20bmiYesGuar = New System.Windows.Forms.RadioButton()
        Me.DateTimePicker20B4 = New System.Windows.Forms.DateTimePicker()
        Me.Label129 = New System.Windows.Forms.Label()
        Me.Label114 = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.RB20bmiYesCalc = New System.Windows.Forms.RadioButton()
        Me.RB20bmiNoCalc = New System.Windows.Forms.RadioButton()
        Me.DateTimePicker20B2 = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker20B1 = New System.Windows.Forms.DateTimePicker()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label132 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.DateTimePicker20B3 = New System.Windows.Forms.DateTimePicker()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.NfileNameProd = New WebControl.WebTextBox()
        Me.LabelFILENAME = New System.Windows.Forms.Label()
        Me.Label150 = New System.Windows.Forms.Label()
        Me.Label155 = New System.Windows.Forms.Label()
        Me.GroupBox14 = New System.Windows.Forms.GroupBox()
        Me.RB20bmiNoPledge = New System.Windows.Forms.RadioButton()
        Me.RB20bmiYesPledge = New System.Windows.Forms.RadioButton()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.tB20bmiTotPledge = New WebControl.WebTextBox()
        Me.tB20bmiTotAval = New WebControl.WebTextBox()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Label121 = New System.Windows.Forms.Label()
        Me.GroupBox32 = New System.Windows.Forms.GroupBox()
        Me.RB20bmiLocal1 = New System.Windows.Forms.RadioButton()
        Me.RB20bmiForeign1 = New System.Windows.Forms.RadioButton()
        Me.Label130 = New System.Windows.Forms.Label()
        Me.GroupBox27 = New System.Windows.Forms.GroupBox()
        Me.Label134 = New System.Windows.Forms.Label()
        Me.tB20bmiTotEvalFin = New WebControl.WebTextBox()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.GroupBox28 = New System.Windows.Forms.GroupBox()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.Label135 = New System.Windows.Forms.Label()
        Me.WebTextBox1 = New WebControl.WebTextBox()
        Me.WebTextBox2 = New WebControl.WebTextBox()
        Me.Label136 = New System.Windows.Forms.Label()
        Me.cmb20bmiAudit = New WebControl.WebCombo()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Label112 = New System.Windows.Forms.Label()
        Me.dtp20bmiAudit = New System.Windows.Forms.DateTimePicker()
        Me.cboLocSuperv = New WebControl.WebCombo()
        Me.Label142 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label105 = New System.Windows.Forms.Label()
        Me.Label104 = New System.Windows.Forms.Label()
        Me.Label103 = New System.Windows.Forms.Label()
        Me.Label102 = New System.Windows.Forms.Label()
        Me.NTotalGmi = New WebControl.WebTextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.DataGridView5 = New GenericDataGridView.GenericDataGridView(Me.components)
        Me.DataGridViewCheckBoxColumn5 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewCalendarColumn12 = New WebControlCS.GroupDataGridView.CalendarColumn()
        Me.DataGridViewCalendarColumn14 = New GenericDataGridView.GenericDataGridView.CalendarColumn()
        Me.DataGridTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lblIsin20bm = New System.Windows.Forms.Label()
        Me.lblNarrativeTab20B = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        ' Layout is suspended on every container that receives children, so the many Location,
        ' Size and Controls.Add changes that follow do not each trigger a layout pass. Each call
        ' is matched by a ResumeLayout at the end; a container left suspended would not reposition
        ' its children.
        Me.GradientPanel6.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        ' The grids implement ISupportInitialize. The BeginInit here and the EndInit at the end
        ' bracket the column and style setup, so the grid can apply it as one batch instead of
        ' reacting to each property in turn.
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox32.SuspendLayout()
        Me.GroupBox27.SuspendLayout()
        Me.GroupBox28.SuspendLayout()
        CType(Me.DataGridView5, System.ComponentModel.ISupportInitialize).BeginInit()
        ' The form is suspended last and resumed last, so no layout runs on it while its own
        ' children are being configured.
        Me.SuspendLayout()
        '
        'GradientPanel6
        '
        Me.GradientPanel6.BackColor = System.Drawing.Color.Transparent
        Me.GradientPanel6.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.GradientPanel6.BorderStyle = System.Windows.Forms.BorderStyle.None
        ' The first control added sits at the front of the z-order in Windows Forms; the order
        ' matters only where controls overlap.
        Me.GradientPanel6.Controls.Add(Me.cmdExit20B)
        Me.GradientPanel6.Controls.Add(Me.btnShowReport20B)
        Me.GradientPanel6.Controls.Add(Me.FilterInfo)
        Me.GradientPanel6.Controls.Add(Me.TabControl1)
        Me.GradientPanel6.Controls.Add(Me.Button1)
        Me.GradientPanel6.Controls.Add(Me.Button2)
        Me.GradientPanel6.CornerType = UIComponents.CornerType.None
        ' With Dock None and a fixed 784 by 531 size equal to the form's client size, the panel
        ' keeps that size when the form opens maximized. Anchor is left at its top-left default,
        ' so the panel's contents stay at their set positions in the top-left area.
        Me.GradientPanel6.Dock = System.Windows.Forms.DockStyle.None
        Me.GradientPanel6.Gradient.End = System.Drawing.Color.White
        Me.GradientPanel6.Gradient.Start = System.Drawing.Color.Silver
        ' LinearGradientMode.Vertical is a top-to-bottom blend, here from Gradient.Start (Silver)
        ' to Gradient.End (White).
        Me.GradientPanel6.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GradientPanel6.Location = New System.Drawing.Point(0, 0)
        Me.GradientPanel6.Name = "GradientPanel6"
        Me.GradientPanel6.Size = New System.Drawing.Size(784, 531)
        Me.GradientPanel6.TabIndex = 2
        '
        'cmdExit20B
        '
        Me.cmdExit20B.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExit20B.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        ' The bottom row of buttons sits at y = 500. TabControl1 starts at y = 28 and is 468 high,
        ' so it ends at 496, leaving 4 pixels above the buttons. Each button is 26 high and ends
        ' at 526, inside the panel's 531.
        Me.cmdExit20B.Location = New System.Drawing.Point(618, 500)
        Me.cmdExit20B.Name = "cmdExit20B"
        Me.cmdExit20B.Size = New System.Drawing.Size(128, 26)
        Me.cmdExit20B.TabIndex = 89
        Me.cmdExit20B.Text = "Cancel"
        ' UseVisualStyleBackColor True draws the visual-style background; Button1 and Button2 set
        ' it False so that their Transparent BackColor is used instead.
        Me.cmdExit20B.UseVisualStyleBackColor = True
        '
        'btnShowReport20B
        '
        Me.btnShowReport20B.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ' Image from the project's resources, aligned to the left of the caption by the ImageAlign
        ' setting that follows.
        Me.btnShowReport20B.Image = My.Resources.Report
        Me.btnShowReport20B.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnShowReport20B.Location = New System.Drawing.Point(298, 500)
        Me.btnShowReport20B.Name = "btnShowReport20B"
        Me.btnShowReport20B.Size = New System.Drawing.Size(137, 26)
        Me.btnShowReport20B.TabIndex = 87
        Me.btnShowReport20B.Text = "View XML"
        Me.btnShowReport20B.UseVisualStyleBackColor = True
        '
        'FilterInfo
        '
        Me.FilterInfo.AutoSize = True
        Me.FilterInfo.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FilterInfo.ForeColor = System.Drawing.Color.Green
        Me.FilterInfo.Location = New System.Drawing.Point(7, 9)
        Me.FilterInfo.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.FilterInfo.Name = "FilterInfo"
        ' AutoSize is on, so this zero width is replaced by a size computed from the text when
        ' layout runs.
        Me.FilterInfo.Size = New System.Drawing.Size(0, 14)
        Me.FilterInfo.TabIndex = 145
        Me.FilterInfo.Text = "MIFIR Regime"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        ' The tab control starts 28 pixels down, leaving room for the FilterInfo caption at y = 9.
        Me.TabControl1.Location = New System.Drawing.Point(2, 28)
        Me.TabControl1.Name = "TabControl1"
        ' SelectedIndex 0 opens the form on the Sections page.
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(776, 468)
        Me.TabControl1.TabIndex = 86
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        ' The tab control sets its pages' bounds itself, and these values match its display area.
        ' The width 776 minus 8 gives 768; the height 468 minus 22 for the tab strip and 4 at the
        ' bottom gives 442.
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        ' Padding affects only docked children. GroupBox2 is positioned by Location, so this
        ' padding does not move it.
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(2)
        Me.TabPage1.Size = New System.Drawing.Size(768, 442)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Sections"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.NFilex)
        ' Everything on the Sections page is a child of GroupBox2, including the grid and the
        ' three yes/no group boxes, so moving GroupBox2 moves all of them together.
        Me.GroupBox2.Controls.Add(Me.lblfilename)
        Me.GroupBox2.Controls.Add(Me.lblDMFICode)
        Me.GroupBox2.Controls.Add(Me.lblReportingEntityCode)
        Me.GroupBox2.Controls.Add(Me.DataGridView1)
        Me.GroupBox2.Controls.Add(Me.GroupBox3)
        Me.GroupBox2.Controls.Add(Me.DateTimePicker20B4)
        Me.GroupBox2.Controls.Add(Me.Label129)
        Me.GroupBox2.Controls.Add(Me.Label114)
        Me.GroupBox2.Controls.Add(Me.Label67)
        Me.GroupBox2.Controls.Add(Me.Label66)
        Me.GroupBox2.Controls.Add(Me.Label61)
        Me.GroupBox2.Controls.Add(Me.GroupBox4)
        Me.GroupBox2.Controls.Add(Me.DateTimePicker20B2)
        Me.GroupBox2.Controls.Add(Me.DateTimePicker20B1)
        Me.GroupBox2.Controls.Add(Me.Label49)
        Me.GroupBox2.Controls.Add(Me.Label48)
        Me.GroupBox2.Controls.Add(Me.Label47)
        Me.GroupBox2.Controls.Add(Me.Label46)
        Me.GroupBox2.Controls.Add(Me.Label45)
        Me.GroupBox2.Controls.Add(Me.Label44)
        Me.GroupBox2.Controls.Add(Me.Label43)
        Me.GroupBox2.Controls.Add(Me.Label42)
        Me.GroupBox2.Controls.Add(Me.Label40)
        Me.GroupBox2.Controls.Add(Me.Label39)
        Me.GroupBox2.Controls.Add(Me.Label132)
        Me.GroupBox2.Controls.Add(Me.Label37)
        Me.GroupBox2.Controls.Add(Me.Label36)
        Me.GroupBox2.Controls.Add(Me.DateTimePicker20B3)
        Me.GroupBox2.Controls.Add(Me.Label34)
        Me.GroupBox2.Controls.Add(Me.NfileNameProd)
        Me.GroupBox2.Controls.Add(Me.LabelFILENAME)
        Me.GroupBox2.Controls.Add(Me.Label150)
        Me.GroupBox2.Controls.Add(Me.Label155)
        Me.GroupBox2.Controls.Add(Me.GroupBox14)
        Me.GroupBox2.Controls.Add(Me.Label19)
        Me.GroupBox2.Controls.Add(Me.Label20)
        Me.GroupBox2.Controls.Add(Me.Label23)
        Me.GroupBox2.Controls.Add(Me.Label24)
        Me.GroupBox2.Controls.Add(Me.tB20bmiTotPledge)
        Me.GroupBox2.Controls.Add(Me.tB20bmiTotAval)
        Me.GroupBox2.Controls.Add(Me.Label75)
        Me.GroupBox2.Location = New System.Drawing.Point(4, 3)
        Me.GroupBox2.Name = "GroupBox2"
        ' Placed at (4, 3) with a size of 760 by 436, GroupBox2 fits the 768 by 442 page with 4
        ' pixels to spare on the right (4 + 760 = 764) and 3 at the bottom (3 + 436 = 439).
        Me.GroupBox2.Size = New System.Drawing.Size(760, 436)
        Me.GroupBox2.TabIndex = 83
        Me.GroupBox2.TabStop = False
        '
        'NFilex
        '
        Me.NFilex.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.NONE
        ' The LightGray background, together with ReadOnly below, sets NFilex apart from the white
        ' editable boxes.
        Me.NFilex.BackColor = System.Drawing.Color.LightGray
        Me.NFilex.Backcolor1 = System.Drawing.Color.LightGray
        Me.NFilex.ConnectToListView = False
        Me.NFilex.CustomInputTypeString = Nothing
        Me.NFilex.EnterColor = System.Drawing.Color.White
        Me.NFilex.EnterFocusColor = System.Drawing.Color.Lavender
        Me.NFilex.EnterForeColor = System.Drawing.Color.Black
        Me.NFilex.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NFilex.ForeColor = System.Drawing.Color.Black
        Me.NFilex.HelpString = ""
        ' Custom input type, with CustomInputTypeString, RegularExpression and its error message
        ' all left as Nothing. Every WebTextBox on this form uses the same combination, so any
        ' pattern check has to be configured on the control itself.
        Me.NFilex.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.Custom
        Me.NFilex.IsValidated = False
        Me.NFilex.LeaveColor = System.Drawing.Color.White
        Me.NFilex.LeaveFocusColor = System.Drawing.Color.White
        Me.NFilex.LeaveForeColor = System.Drawing.Color.Black
        Me.NFilex.ListView = Nothing
        Me.NFilex.Location = New System.Drawing.Point(420, 236)
        Me.NFilex.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.NFilex.MandatoryField = False
        ' Max and Min span the whole Double range, Double.MaxValue and its negative. Only
        ' tB20bmiTotAval and tB20bmiTotEvalFin are given narrower bounds.
        Me.NFilex.Max = CType(1.7976931348623157E+308, Double)
        Me.NFilex.Min = CType(-1.7976931348623157E+308, Double)
        Me.NFilex.Name = "NFilex"
        Me.NFilex.OnEnterBackMoveFocus = False
        Me.NFilex.OnLeftRightMoveFocus = False
        Me.NFilex.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.PREC_DECIMALS_DIGITS
        ' ReadOnly stops the user from typing here, but code can still set Text.
        Me.NFilex.ReadOnly = True
        Me.NFilex.RegularExpression = Nothing
        Me.NFilex.RegularExpressionErrorMessage = Nothing
        Me.NFilex.SearchColumnIndex = 0
        Me.NFilex.ShowHelp = False
        Me.NFilex.ShowMessage = False
        Me.NFilex.Size = New System.Drawing.Size(38, 20)
        Me.NFilex.TabIndex = 150
        Me.NFilex.Text = "0"
        Me.NFilex.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblfilename
        '
        Me.lblfilename.AutoSize = True
        Me.lblfilename.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ' The "DMFI file:" label sits at x = 343, to the left of NFilex at x = 420, on nearly the
        ' same line (y 239 against 236).
        Me.lblfilename.Location = New System.Drawing.Point(343, 239)
        Me.lblfilename.Name = "lblfilename"
        Me.lblfilename.Size = New System.Drawing.Size(50, 15)
        Me.lblfilename.TabIndex = 151
        Me.lblfilename.Text = "DMFI file:"
        '
        'lblDMFICode
        '
        Me.lblDMFICode.AutoSize = True
        Me.lblDMFICode.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ' Red asterisk labels tagged "C" recur on both pages. Nothing in this routine reads the
        ' Tag, so its meaning rests with whatever code does.
        Me.lblDMFICode.ForeColor = System.Drawing.Color.Red
        Me.lblDMFICode.Location = New System.Drawing.Point(219, 148)
        Me.lblDMFICode.Name = "lblDMFICode"
        Me.lblDMFICode.Size = New System.Drawing.Size(87, 15)
        Me.lblDMFICode.TabIndex = 137
        Me.lblDMFICode.Tag = "C"
        Me.lblDMFICode.Text = "*"
        '
        'lblReportingEntityCode
        '
        Me.lblReportingEntityCode.AutoSize = True
        Me.lblReportingEntityCode.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReportingEntityCode.ForeColor = System.Drawing.Color.Red
        Me.lblReportingEntityCode.Location = New System.Drawing.Point(219, 126)
        Me.lblReportingEntityCode.Name = "lblReportingEntityCode"
        Me.lblReportingEntityCode.Size = New System.Drawing.Size(87, 15)
        Me.lblReportingEntityCode.TabIndex = 113
        Me.lblReportingEntityCode.Tag = "C"
        Me.lblReportingEntityCode.Text = "*"
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        ' AllowUserToAddRows is off, so the grid shows no blank new row and every row must be
        ' added by code. AllowUserToDeleteRows off stops the Delete key from removing rows.
        Me.DataGridView1.AllowUserToDeleteRows = False
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.Color.Black
        ' Alternating rows get their own style, which here only restates the font and a black text
        ' colour.
        Me.DataGridView1.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle9
        ' ChangeEscape, DataColumns, DataColumnsTable and DataConnection belong to
        ' GenericDataGridView. They are left at False or Nothing, so none of them connects the
        ' grid to data here.
        Me.DataGridView1.ChangeEscape = False
        ' The header row height follows the header text.
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        ' The visible widths add up to 965 pixels: 30 + 35 + 100 + 100 (Value 1 and Value 2 take
        ' the default 100) + 150 + 100 + 150 + 150 + 150. That exceeds the grid's 754-pixel width,
        ' so the grid scrolls horizontally; the two hidden columns take no space.
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewCheckBoxColumn1, Me.DataGridViewTextBoxColumn1, Me.DataGridTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewCalendarColumn1, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.DataGridViewComboBoxColumn1, Me.DataGridViewCalendarColumn2, Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn6})
        Me.DataGridView1.DataColumns = Nothing
        Me.DataGridView1.DataColumnsTable = Nothing
        Me.DataGridView1.DataConnection = Nothing
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        ' WrapMode True lets long cell text wrap onto more lines rather than being cut off. Rows
        ' grow to show the wrapped text only if row auto-sizing is turned on, and it is not set
        ' here.
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.DefaultCellStyle = DataGridViewCellStyle11
        ' At y = 273 and 150 high, the grid ends at 423, inside GroupBox2's height of 436.
        Me.DataGridView1.Location = New System.Drawing.Point(7, 273)
        Me.DataGridView1.Name = "DataGridView1"
        ' Row headers are hidden, so the check box column is the first thing on each row.
        Me.DataGridView1.RowHeadersVisible = False
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridView1.RowsDefaultCellStyle = DataGridViewCellStyle13
        Me.DataGridView1.Size = New System.Drawing.Size(754, 150)
        Me.DataGridView1.TabIndex = 117
        '
        'DataGridViewCheckBoxColumn1
        '
        Me.DataGridViewCheckBoxColumn1.HeaderText = ""
        ' Empty header text. The check box column is editable because it is not marked ReadOnly.
        Me.DataGridViewCheckBoxColumn1.Name = "DataGridViewCheckBoxColumn1"
        Me.DataGridViewCheckBoxColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        ' Automatic sort mode lets a click on this column's header sort the rows by their check
        ' state.
        Me.DataGridViewCheckBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewCheckBoxColumn1.Width = 30
        '
        'DataGridViewTextBoxColumn1
        '
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ' The Code column is centred, read-only and 35 pixels wide, so codes are shown but cannot
        ' be edited in the grid.
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle14
        Me.DataGridViewTextBoxColumn1.HeaderText = "Code"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 35
        '
        'DataGridTextBoxColumn1
        '
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        ' No Width is set, so Value 1 gets the default of 100 pixels; like Code it is read-only.
        Me.DataGridTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle15
        Me.DataGridTextBoxColumn1.HeaderText = "Value 1"
        Me.DataGridTextBoxColumn1.Name = "DataGridTextBoxColumn1"
        Me.DataGridTextBoxColumn1.ReadOnly = True
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "Value 2"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        ' Value 2 is read-only but the user can resize it.
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'DataGridViewCalendarColumn1
        '
        Me.DataGridViewCalendarColumn1.HeaderText = "Value 3"
        ' Value 3 is a calendar column that the user can edit and sort by.
        Me.DataGridViewCalendarColumn1.Name = "DataGridViewCalendarColumn1"
        Me.DataGridViewCalendarColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewCalendarColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewCalendarColumn1.Width = 150
        '
        'DataGridViewTextBoxColumn3
        '
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        ' Value 4 is the only visible text column the user can edit; Code, Value 1, Value 2 and
        ' Value 5 are read-only.
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle16
        Me.DataGridViewTextBoxColumn3.HeaderText = "Value 4"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.Width = 100
        '
        'DataGridViewTextBoxColumn4
        '
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle17
        Me.DataGridViewTextBoxColumn4.HeaderText = "Value 5"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        ' Value 5 is read-only and 150 wide.
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Width = 150
        '
        'DataGridViewComboBoxColumn1
        '
        Me.DataGridViewComboBoxColumn1.HeaderText = "Value 6"
        ' A combo column accepts only values present in Items. A cell set from code to anything
        ' other than "Yes" or "No" raises the grid's DataError event when it is formatted, so data
        ' loaded into this column must use exactly these two strings, including their case.
        Me.DataGridViewComboBoxColumn1.Items.AddRange(New Object() {"Yes", "No"})
        Me.DataGridViewComboBoxColumn1.Name = "DataGridViewComboBoxColumn1"
        Me.DataGridViewComboBoxColumn1.Width = 150
        '
        'DataGridViewCalendarColumn2
        '
        Me.DataGridViewCalendarColumn2.HeaderText = "Value 7"
        ' Value 7 is an editable calendar column, 150 wide.
        Me.DataGridViewCalendarColumn2.Name = "DataGridViewCalendarColumn2"
        Me.DataGridViewCalendarColumn2.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewCalendarColumn2.Width = 150
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = ""
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        ' The hidden columns at indexes 9 and 10 hold a value in every row without showing it;
        ' code can still read and write those cells.
        Me.DataGridViewTextBoxColumn5.Visible = False
        Me.DataGridViewTextBoxColumn5.Width = 50
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = ""
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.Visible = False
        Me.DataGridViewTextBoxColumn6.Width = 50
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.RB20bmiWoGuar)
        ' GroupBox3 gives this pair its own selection group, with Yes stacked above No.
        Me.GroupBox3.Controls.Add(Me.RB20bmiYesGuar)
        Me.GroupBox3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(502, 36)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(198, 73)
        Me.GroupBox3.TabIndex = 116
        ' TabStop False on the group box lets the Tab key go straight to the radio buttons inside
        ' it.
        Me.GroupBox3.TabStop = False
        '
        'RB20bmiWoGuar
        '
        Me.RB20bmiWoGuar.AutoSize = True
        ' No is the default answer for this pair.
        Me.RB20bmiWoGuar.Checked = True
        Me.RB20bmiWoGuar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB20bmiWoGuar.Location = New System.Drawing.Point(73, 50)
        Me.RB20bmiWoGuar.Name = "RB20bmiWoGuar"
        Me.RB20bmiWoGuar.Size = New System.Drawing.Size(45, 17)
        Me.RB20bmiWoGuar.TabIndex = 126
        ' TabStop True goes with the button checked at start; Windows Forms lets Tab land on the
        ' selected radio button of a group.
        Me.RB20bmiWoGuar.TabStop = True
        Me.RB20bmiWoGuar.Text = "No"
        Me.RB20bmiWoGuar.UseVisualStyleBackColor = True
        '
        'RB20bmiYesGuar
        '
        Me.RB20bmiYesGuar.AutoSize = True
        Me.RB20bmiYesGuar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB20bmiYesGuar.Location = New System.Drawing.Point(73, 14)
        Me.RB20bmiYesGuar.Name = "RB20bmiYesGuar"
        Me.RB20bmiYesGuar.Size = New System.Drawing.Size(43, 17)
        Me.RB20bmiYesGuar.TabIndex = 124
        Me.RB20bmiYesGuar.Text = "Yes"
        Me.RB20bmiYesGuar.UseVisualStyleBackColor = True
        '
        'DateTimePicker20B4
        '
        Me.DateTimePicker20B4.Checked = False
        Me.DateTimePicker20B4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePicker20B4.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker20B4.Location = New System.Drawing.Point(261, 31)
        Me.DateTimePicker20B4.Name = "DateTimePicker20B4"
        Me.DateTimePicker20B4.ShowCheckBox = True
        Me.DateTimePicker20B4.Size = New System.Drawing.Size(177, 20)
        Me.DateTimePicker20B4.TabIndex = 115
        '
        'Label129
        '
        Me.Label129.AutoSize = True
        Me.Label129.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label129.ForeColor = System.Drawing.Color.Black
        Me.Label129.Location = New System.Drawing.Point(2, 200)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(120, 15)
        Me.Label129.TabIndex = 97
        Me.Label129.Tag = ""
        Me.Label129.Text = "Other GMIs pledged"
        '
        'Label114
        '
        Me.Label114.AutoSize = True
        Me.Label114.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label114.ForeColor = System.Drawing.Color.Black
        Me.Label114.Location = New System.Drawing.Point(2, 181)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(206, 15)
        Me.Label114.TabIndex = 95
        Me.Label114.Tag = ""
        Me.Label114.Text = "Value of other guarantees and similar"
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label67.ForeColor = System.Drawing.Color.Black
        Me.Label67.Location = New System.Drawing.Point(2, 162)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(28, 15)
        Me.Label67.TabIndex = 92
        Me.Label67.Tag = ""
        Me.Label67.Text = "LIQ"
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.ForeColor = System.Drawing.Color.Black
        Me.Label66.Location = New System.Drawing.Point(2, 143)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(28, 15)
        Me.Label66.TabIndex = 90
        Me.Label66.Tag = ""
        Me.Label66.Text = "FIN"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.ForeColor = System.Drawing.Color.Black
        Me.Label61.Location = New System.Drawing.Point(2, 124)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(28, 15)
        Me.Label61.TabIndex = 84
        Me.Label61.Tag = ""
        Me.Label61.Text = "LIQ"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.RB20bmiYesCalc)
        Me.GroupBox4.Controls.Add(Me.RB20bmiNoCalc)
        Me.GroupBox4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ' GroupBox4 sits directly below GroupBox3: GroupBox3 starts at y 36 and is 73 high, ending
        ' at 109, and GroupBox4 begins at 112.
        Me.GroupBox4.Location = New System.Drawing.Point(502, 112)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(198, 75)
        Me.GroupBox4.TabIndex = 76
        Me.GroupBox4.TabStop = False
        '
        'RB20bmiYesCalc
        '
        Me.RB20bmiYesCalc.AutoSize = True
        ' Unlike the guarantee and pledge pairs, this pair defaults to Yes.
        Me.RB20bmiYesCalc.Checked = True
        Me.RB20bmiYesCalc.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB20bmiYesCalc.Location = New System.Drawing.Point(73, 13)
        Me.RB20bmiYesCalc.Name = "RB20bmiYesCalc"
        Me.RB20bmiYesCalc.Size = New System.Drawing.Size(43, 17)
        Me.RB20bmiYesCalc.TabIndex = 73
        Me.RB20bmiYesCalc.TabStop = True
        Me.RB20bmiYesCalc.Text = "Yes"
        Me.RB20bmiYesCalc.UseVisualStyleBackColor = True
        '
        'RB20bmiNoCalc
        '
        Me.RB20bmiNoCalc.AutoSize = True
        Me.RB20bmiNoCalc.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB20bmiNoCalc.Location = New System.Drawing.Point(73, 47)
        Me.RB20bmiNoCalc.Name = "RB20bmiNoCalc"
        Me.RB20bmiNoCalc.Size = New System.Drawing.Size(45, 17)
        Me.RB20bmiNoCalc.TabIndex = 75
        Me.RB20bmiNoCalc.Text = "No"
        Me.RB20bmiNoCalc.UseVisualStyleBackColor = True
        '
        'DateTimePicker20B2
        '
        Me.DateTimePicker20B2.Checked = False
        Me.DateTimePicker20B2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePicker20B2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        ' Placed at the top right, at x = 666 with a width of 79, so it ends at 745, inside
        ' GroupBox2's width of 760.
        Me.DateTimePicker20B2.Location = New System.Drawing.Point(666, 11)
        Me.DateTimePicker20B2.Name = "DateTimePicker20B2"
        Me.DateTimePicker20B2.ShowCheckBox = True
        Me.DateTimePicker20B2.Size = New System.Drawing.Size(79, 20)
        Me.DateTimePicker20B2.TabIndex = 82
        '
        'DateTimePicker20B1
        '
        Me.DateTimePicker20B1.Checked = False
        ' Starts unchecked like the others; its short width of 77 fits the Short date format.
        Me.DateTimePicker20B1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePicker20B1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker20B1.Location = New System.Drawing.Point(209, 32)
        Me.DateTimePicker20B1.Name = "DateTimePicker20B1"
        Me.DateTimePicker20B1.ShowCheckBox = True
        Me.DateTimePicker20B1.Size = New System.Drawing.Size(77, 20)
        Me.DateTimePicker20B1.TabIndex = 81
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.ForeColor = System.Drawing.Color.Black
        Me.Label49.Location = New System.Drawing.Point(748, 876)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(10, 15)
        Me.Label49.TabIndex = 48
        Me.Label49.Tag = ""
        Me.Label49.Text = "X"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.ForeColor = System.Drawing.Color.Black
        Me.Label48.Location = New System.Drawing.Point(748, 710)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(10, 15)
        Me.Label48.TabIndex = 47
        Me.Label48.Tag = ""
        Me.Label48.Text = "X"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.ForeColor = System.Drawing.Color.Black
        Me.Label47.Location = New System.Drawing.Point(258, 741)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(51, 15)
        Me.Label47.TabIndex = 45
        Me.Label47.Tag = ""
        Me.Label47.Text = "Sicovam"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.ForeColor = System.Drawing.Color.Black
        Me.Label46.Location = New System.Drawing.Point(576, 710)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(16, 15)
        Me.Label46.TabIndex = 42
        Me.Label46.Tag = ""
        Me.Label46.Text = "10"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.Color.Black
        Me.Label45.Location = New System.Drawing.Point(584, 660)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(35, 15)
        Me.Label45.TabIndex = 40
        Me.Label45.Tag = ""
        Me.Label45.Text = "Quote"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.ForeColor = System.Drawing.Color.Black
        Me.Label44.Location = New System.Drawing.Point(548, 741)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(48, 15)
        Me.Label44.TabIndex = 32
        Me.Label44.Tag = ""
        Me.Label44.Text = "Vol/Trd"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.ForeColor = System.Drawing.Color.Black
        Me.Label43.Location = New System.Drawing.Point(59, 741)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(49, 15)
        Me.Label43.TabIndex = 30
        Me.Label43.Tag = ""
        Me.Label43.Text = "MIC(GI)"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.Color.Black
        Me.Label42.Location = New System.Drawing.Point(630, 875)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(47, 15)
        Me.Label42.TabIndex = 26
        Me.Label42.Tag = ""
        Me.Label42.Text = "Currency"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.Red
        Me.Label40.Location = New System.Drawing.Point(59, 690)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(25, 15)
        Me.Label40.TabIndex = 23
        Me.Label40.Tag = "C"
        Me.Label40.Text = "*"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.Red
        Me.Label39.Location = New System.Drawing.Point(745, 741)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(10, 15)
        Me.Label39.TabIndex = 21
        Me.Label39.Tag = "C"
        Me.Label39.Text = "*"
        '
        'Label132
        '
        Me.Label132.AutoSize = True
        Me.Label132.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label132.ForeColor = System.Drawing.Color.Red
        Me.Label132.Location = New System.Drawing.Point(485, 61)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(10, 15)
        Me.Label132.TabIndex = 125
        Me.Label132.Tag = "C"
        Me.Label132.Text = "*"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.Black
        Me.Label37.Location = New System.Drawing.Point(578, 872)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(10, 15)
        Me.Label37.TabIndex = 17
        Me.Label37.Tag = ""
        Me.Label37.Text = "-"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.Black
        Me.Label36.Location = New System.Drawing.Point(58, 710)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(74, 15)
        Me.Label36.TabIndex = 16
        Me.Label36.Tag = ""
        Me.Label36.Text = "Valuation date"
        '
        'DateTimePicker20B3
        '
        Me.DateTimePicker20B3.Checked = False
        ' No Font is set, so this picker and dtp20bmiAudit inherit the font of their container,
        ' while the other pickers set Tahoma 8.25 themselves.
        Me.DateTimePicker20B3.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        ' Placed below the Reference end date label (y 90) and above the Reference start date
        ' label (y 122).
        Me.DateTimePicker20B3.Location = New System.Drawing.Point(261, 102)
        Me.DateTimePicker20B3.Name = "DateTimePicker20B3"
        Me.DateTimePicker20B3.ShowCheckBox = True
        Me.DateTimePicker20B3.Size = New System.Drawing.Size(177, 20)
        Me.DateTimePicker20B3.TabIndex = 118
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(526, 851)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(10, 15)
        Me.Label34.TabIndex = 11
        Me.Label34.Tag = ""
        Me.Label34.Text = "-"
        '
        'NfileNameProd
        '
        Me.NfileNameProd.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.NONE
        Me.NfileNameProd.BackColor = System.Drawing.Color.White
        Me.NfileNameProd.Backcolor1 = System.Drawing.Color.White
        Me.NfileNameProd.ConnectToListView = False
        Me.NfileNameProd.CustomInputTypeString = Nothing
        ' Starts disabled, so it cannot take focus or input until code sets Enabled.
        Me.NfileNameProd.Enabled = False
        Me.NfileNameProd.EnterColor = System.Drawing.Color.White
        Me.NfileNameProd.EnterFocusColor = System.Drawing.Color.Lavender
        Me.NfileNameProd.EnterForeColor = System.Drawing.Color.Black
        Me.NfileNameProd.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NfileNameProd.ForeColor = System.Drawing.Color.Black
        Me.NfileNameProd.HelpString = ""
        Me.NfileNameProd.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.Custom
        Me.NfileNameProd.IsValidated = False
        Me.NfileNameProd.LeaveColor = System.Drawing.Color.White
        Me.NfileNameProd.LeaveFocusColor = System.Drawing.Color.White
        Me.NfileNameProd.LeaveForeColor = System.Drawing.Color.Black
        Me.NfileNameProd.ListView = Nothing
        ' Sits at x = 261 like the pickers above it, so the dates and this box line up in one
        ' column.
        Me.NfileNameProd.Location = New System.Drawing.Point(261, 143)
        Me.NfileNameProd.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.NfileNameProd.MandatoryField = False
        Me.NfileNameProd.Max = CType(1.7976931348623157E+308, Double)
        Me.NfileNameProd.Min = CType(-1.7976931348623157E+308, Double)
        Me.NfileNameProd.Name = "NfileNameProd"
        Me.NfileNameProd.OnEnterBackMoveFocus = False
        Me.NfileNameProd.OnLeftRightMoveFocus = False
        Me.NfileNameProd.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.PREC_DECIMALS_DIGITS
        Me.NfileNameProd.RegularExpression = Nothing
        Me.NfileNameProd.RegularExpressionErrorMessage = Nothing
        Me.NfileNameProd.SearchColumnIndex = 0
        Me.NfileNameProd.ShowHelp = False
        Me.NfileNameProd.ShowMessage = False
        Me.NfileNameProd.Size = New System.Drawing.Size(177, 20)
        Me.NfileNameProd.TabIndex = 119
        Me.NfileNameProd.Text = "0"
        Me.NfileNameProd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelFILENAME
        '
        Me.LabelFILENAME.AutoSize = True
        Me.LabelFILENAME.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelFILENAME.Location = New System.Drawing.Point(259, 172)
        Me.LabelFILENAME.Name = "LabelFILENAME"
        Me.LabelFILENAME.Size = New System.Drawing.Size(121, 15)
        Me.LabelFILENAME.TabIndex = 122
        Me.LabelFILENAME.Tag = ""
        ' Caption "File generation time", placed below NfileNameProd.
        Me.LabelFILENAME.Text = "File generation time"
        '
        'Label150
        '
        Me.Label150.AutoSize = True
        Me.Label150.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label150.Location = New System.Drawing.Point(259, 122)
        Me.Label150.Name = "Label150"
        Me.Label150.Size = New System.Drawing.Size(125, 15)
        Me.Label150.TabIndex = 108
        Me.Label150.Tag = ""
        Me.Label150.Text = "Reference start date"
        '
        'Label155
        '
        Me.Label155.AutoSize = True
        Me.Label155.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label155.Location = New System.Drawing.Point(259, 90)
        Me.Label155.Name = "Label155"
        Me.Label155.Size = New System.Drawing.Size(112, 15)
        Me.Label155.TabIndex = 111
        Me.Label155.Tag = ""
        Me.Label155.Text = "Reference end date"
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.RB20bmiNoPledge)
        Me.GroupBox14.Controls.Add(Me.RB20bmiYesPledge)
        ' GroupBox4 starts at y 112 and is 75 high, ending at 187, and this group follows it at
        ' 189. It sets no Font, which is why its radio buttons set Tahoma 8.25 themselves.
        Me.GroupBox14.Location = New System.Drawing.Point(502, 189)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(198, 81)
        Me.GroupBox14.TabIndex = 88
        Me.GroupBox14.TabStop = False
        '
        'RB20bmiNoPledge
        '
        Me.RB20bmiNoPledge.AutoSize = True
        ' No is the default answer for the pledge pair.
        Me.RB20bmiNoPledge.Checked = True
        Me.RB20bmiNoPledge.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB20bmiNoPledge.Location = New System.Drawing.Point(73, 53)
        Me.RB20bmiNoPledge.Name = "RB20bmiNoPledge"
        Me.RB20bmiNoPledge.Size = New System.Drawing.Size(45, 17)
        Me.RB20bmiNoPledge.TabIndex = 75
        Me.RB20bmiNoPledge.TabStop = True
        Me.RB20bmiNoPledge.Text = "No"
        Me.RB20bmiNoPledge.UseVisualStyleBackColor = True
        '
        'RB20bmiYesPledge
        '
        Me.RB20bmiYesPledge.AutoSize = True
        Me.RB20bmiYesPledge.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB20bmiYesPledge.Location = New System.Drawing.Point(73, 14)
        Me.RB20bmiYesPledge.Name = "RB20bmiYesPledge"
        Me.RB20bmiYesPledge.Size = New System.Drawing.Size(43, 17)
        Me.RB20bmiYesPledge.TabIndex = 73
        Me.RB20bmiYesPledge.Text = "Yes"
        Me.RB20bmiYesPledge.UseVisualStyleBackColor = True
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(201, 886)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(10, 15)
        Me.Label19.TabIndex = 14
        Me.Label19.Tag = ""
        Me.Label19.Text = "*"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(217, 871)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(59, 15)
        Me.Label20.TabIndex = 13
        Me.Label20.Tag = ""
        Me.Label20.Text = "Valuation"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(63, 33)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(10, 15)
        Me.Label23.TabIndex = 0
        Me.Label23.Tag = ""
        Me.Label23.Text = "*"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Location = New System.Drawing.Point(63, 15)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(10, 15)
        Me.Label24.TabIndex = 1
        Me.Label24.Tag = ""
        Me.Label24.Text = "*"
        '
        'tB20bmiTotPledge
        '
        Me.tB20bmiTotPledge.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.AMOUNT
        ' AutoFormat AMOUNT with EURO precision. tB20bmiTotAval uses WITH_SEPARATORS with the same
        ' precision, and the remaining WebTextBox instances use NONE; WebTextBox applies these
        ' settings itself.
        Me.tB20bmiTotPledge.BackColor = System.Drawing.Color.White
        Me.tB20bmiTotPledge.Backcolor1 = System.Drawing.Color.White
        Me.tB20bmiTotPledge.ConnectToListView = False
        Me.tB20bmiTotPledge.CustomInputTypeString = Nothing
        ' Starts disabled and can only be used once code enables it.
        Me.tB20bmiTotPledge.Enabled = False
        Me.tB20bmiTotPledge.EnterColor = System.Drawing.Color.White
        Me.tB20bmiTotPledge.EnterFocusColor = System.Drawing.Color.Lavender
        Me.tB20bmiTotPledge.EnterForeColor = System.Drawing.Color.Black
        Me.tB20bmiTotPledge.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tB20bmiTotPledge.ForeColor = System.Drawing.Color.Black
        Me.tB20bmiTotPledge.HelpString = ""
        Me.tB20bmiTotPledge.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.Custom
        Me.tB20bmiTotPledge.IsValidated = False
        Me.tB20bmiTotPledge.LeaveColor = System.Drawing.Color.White
        Me.tB20bmiTotPledge.LeaveFocusColor = System.Drawing.Color.White
        Me.tB20bmiTotPledge.LeaveForeColor = System.Drawing.Color.Black
        Me.tB20bmiTotPledge.ListView = Nothing
        ' At (261, 214) it sits 20 pixels below tB20bmiTotAval at (261, 194), with the same left
        ' edge and a near-equal width of 175.
        Me.tB20bmiTotPledge.Location = New System.Drawing.Point(261, 214)
        Me.tB20bmiTotPledge.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.tB20bmiTotPledge.MandatoryField = False
        Me.tB20bmiTotPledge.Max = CType(1.7976931348623157E+308, Double)
        Me.tB20bmiTotPledge.Min = CType(-1.7976931348623157E+308, Double)
        Me.tB20bmiTotPledge.Name = "tB20bmiTotPledge"
        Me.tB20bmiTotPledge.OnEnterBackMoveFocus = False
        Me.tB20bmiTotPledge.OnLeftRightMoveFocus = False
        Me.tB20bmiTotPledge.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.PREC_DECIMALS_EURO
        Me.tB20bmiTotPledge.RegularExpression = Nothing
        Me.tB20bmiTotPledge.RegularExpressionErrorMessage = Nothing
        Me.tB20bmiTotPledge.SearchColumnIndex = 0
        Me.tB20bmiTotPledge.ShowHelp = False
        Me.tB20bmiTotPledge.ShowMessage = False
        Me.tB20bmiTotPledge.Size = New System.Drawing.Size(175, 20)
        Me.tB20bmiTotPledge.TabIndex = 86
        Me.tB20bmiTotPledge.Text = "0"
        Me.tB20bmiTotPledge.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tB20bmiTotAval
        '
        Me.tB20bmiTotAval.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.WITH_SEPARATORS
        Me.tB20bmiTotAval.BackColor = System.Drawing.Color.White
        Me.tB20bmiTotAval.Backcolor1 = System.Drawing.Color.White
        Me.tB20bmiTotAval.ConnectToListView = False
        Me.tB20bmiTotAval.CustomInputTypeString = Nothing
        Me.tB20bmiTotAval.EnterColor = System.Drawing.Color.White
        Me.tB20bmiTotAval.EnterFocusColor = System.Drawing.Color.Lavender
        Me.tB20bmiTotAval.EnterForeColor = System.Drawing.Color.Black
        Me.tB20bmiTotAval.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tB20bmiTotAval.ForeColor = System.Drawing.Color.Black
        Me.tB20bmiTotAval.HelpString = ""
        Me.tB20bmiTotAval.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.Custom
        Me.tB20bmiTotAval.IsValidated = False
        Me.tB20bmiTotAval.LeaveColor = System.Drawing.Color.White
        Me.tB20bmiTotAval.LeaveFocusColor = System.Drawing.Color.White
        Me.tB20bmiTotAval.LeaveForeColor = System.Drawing.Color.Black
        Me.tB20bmiTotAval.ListView = Nothing
        Me.tB20bmiTotAval.Location = New System.Drawing.Point(261, 194)
        Me.tB20bmiTotAval.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.tB20bmiTotAval.MandatoryField = False
        ' Bounds run from 1.0E-18 to 1.0E+18. tB20bmiTotEvalFin, by contrast, runs from -1.0E+18
        ' to 1.0E+18.
        Me.tB20bmiTotAval.Max = CType(1.0E+18, Double)
        Me.tB20bmiTotAval.Min = CType(1.0E-18, Double)
        Me.tB20bmiTotAval.Name = "tB20bmiTotAval"
        Me.tB20bmiTotAval.OnEnterBackMoveFocus = False
        Me.tB20bmiTotAval.OnLeftRightMoveFocus = False
        Me.tB20bmiTotAval.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.PREC_DECIMALS_EURO
        Me.tB20bmiTotAval.RegularExpression = Nothing
        Me.tB20bmiTotAval.RegularExpressionErrorMessage = Nothing
        Me.tB20bmiTotAval.SearchColumnIndex = 0
        Me.tB20bmiTotAval.ShowHelp = False
        Me.tB20bmiTotAval.ShowMessage = False
        Me.tB20bmiTotAval.Size = New System.Drawing.Size(175, 20)
        Me.tB20bmiTotAval.TabIndex = 85
        ' TabStop False makes the Tab key skip this box, though it can still be reached with the
        ' mouse.
        Me.tB20bmiTotAval.TabStop = False
        Me.tB20bmiTotAval.Text = "0"
        Me.tB20bmiTotAval.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label75.ForeColor = System.Drawing.Color.Black
        Me.Label75.Location = New System.Drawing.Point(461, 62)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(42, 15)
        Me.Label75.TabIndex = 127
        Me.Label75.Tag = ""
        Me.Label75.Text = "Theft"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.GroupBox6)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(768, 442)
        Me.TabPage3.TabIndex = 2
        ' Caption of the second tab.
        Me.TabPage3.Text = "BX20b(53)"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Label121)
        ' GroupBox6 holds the whole second page. GroupBox27 carries its own children
        ' (tB20bmiTotEvalFin, the radio pair in GroupBox28, WebTextBox1 and two labels), which is
        ' why they are not added here.
        Me.GroupBox6.Controls.Add(Me.GroupBox32)
        Me.GroupBox6.Controls.Add(Me.Label130)
        Me.GroupBox6.Controls.Add(Me.GroupBox27)
        Me.GroupBox6.Controls.Add(Me.WebTextBox2)
        Me.GroupBox6.Controls.Add(Me.Label136)
        Me.GroupBox6.Controls.Add(Me.cmb20bmiAudit)
        Me.GroupBox6.Controls.Add(Me.Label52)
        Me.GroupBox6.Controls.Add(Me.Label65)
        Me.GroupBox6.Controls.Add(Me.Label112)
        Me.GroupBox6.Controls.Add(Me.dtp20bmiAudit)
        Me.GroupBox6.Controls.Add(Me.cboLocSuperv)
        Me.GroupBox6.Controls.Add(Me.Label142)
        Me.GroupBox6.Controls.Add(Me.Label50)
        Me.GroupBox6.Controls.Add(Me.Label105)
        Me.GroupBox6.Controls.Add(Me.Label104)
        Me.GroupBox6.Controls.Add(Me.Label103)
        Me.GroupBox6.Controls.Add(Me.Label102)
        Me.GroupBox6.Controls.Add(Me.NTotalGmi)
        Me.GroupBox6.Controls.Add(Me.Label15)
        Me.GroupBox6.Controls.Add(Me.DataGridView5)
        Me.GroupBox6.Controls.Add(Me.lblIsin20bm)
        Me.GroupBox6.Controls.Add(Me.lblNarrativeTab20B)
        Me.GroupBox6.Location = New System.Drawing.Point(6, 4)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(754, 432)
        Me.GroupBox6.TabIndex = 84
        Me.GroupBox6.TabStop = False
        '
        'Label121
        '
        Me.Label121.AutoSize = True
        ' "Currency" caption near the top-left of the second page.
        Me.Label121.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label121.ForeColor = System.Drawing.Color.Black
        Me.Label121.Location = New System.Drawing.Point(3, 49)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(58, 15)
        Me.Label121.TabIndex = 98
        Me.Label121.Tag = ""
        Me.Label121.Text = "Currency"
        '
        'GroupBox32
        '
        Me.GroupBox32.Controls.Add(Me.RB20bmiLocal1)
        Me.GroupBox32.Controls.Add(Me.RB20bmiForeign1)
        ' At x = 499 and 249 wide, GroupBox32 ends at 748, inside GroupBox6's width of 754.
        Me.GroupBox32.Location = New System.Drawing.Point(499, 15)
        Me.GroupBox32.Name = "GroupBox32"
        Me.GroupBox32.Size = New System.Drawing.Size(249, 57)
        Me.GroupBox32.TabIndex = 101
        Me.GroupBox32.TabStop = False
        '
        'RB20bmiLocal1
        '
        Me.RB20bmiLocal1.AutoSize = True
        ' The button captioned No is the default for this pair.
        Me.RB20bmiLocal1.Checked = True
        Me.RB20bmiLocal1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB20bmiLocal1.Location = New System.Drawing.Point(153, 16)
        Me.RB20bmiLocal1.Name = "RB20bmiLocal1"
        Me.RB20bmiLocal1.Size = New System.Drawing.Size(58, 17)
        Me.RB20bmiLocal1.TabIndex = 73
        Me.RB20bmiLocal1.TabStop = True
        Me.RB20bmiLocal1.Text = "No"
        Me.RB20bmiLocal1.UseVisualStyleBackColor = True
        '
        'RB20bmiForeign1
        '
        Me.RB20bmiForeign1.AutoSize = True
        Me.RB20bmiForeign1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ' RB20bmiForeign1 sits at x 19 and RB20bmiLocal1 at x 153, so Yes appears to the left of
        ' No. On the Sections page, by contrast, the pairs stack Yes above No.
        Me.RB20bmiForeign1.Location = New System.Drawing.Point(19, 16)
        Me.RB20bmiForeign1.Name = "RB20bmiForeign1"
        Me.RB20bmiForeign1.Size = New System.Drawing.Size(70, 17)
        Me.RB20bmiForeign1.TabIndex = 75
        Me.RB20bmiForeign1.Text = "Yes"
        Me.RB20bmiForeign1.UseVisualStyleBackColor = True
        '
        'Label130
        '
        Me.Label130.AutoSize = True
        Me.Label130.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label130.Location = New System.Drawing.Point(11, 202)
        Me.Label130.Name = "Label130"
        Me.Label130.Size = New System.Drawing.Size(119, 15)
        Me.Label130.TabIndex = 99
        Me.Label130.Tag = ""
        ' The text comes from the resource entry "Label130.Text" rather than a literal, so it is
        ' changed in the resources. GetString returns that entry for the current UI culture.
        Me.Label130.Text = resources.GetString("Label130.Text")
        '
        'GroupBox27
        '
        Me.GroupBox27.Controls.Add(Me.Label134)
        Me.GroupBox27.Controls.Add(Me.tB20bmiTotEvalFin)
        Me.GroupBox27.Controls.Add(Me.Label59)
        Me.GroupBox27.Controls.Add(Me.GroupBox28)
        Me.GroupBox27.Controls.Add(Me.Label135)
        Me.GroupBox27.Controls.Add(Me.WebTextBox1)
        ' A disabled container disables all its children for input, whatever their own Enabled
        ' values. Everything inside GroupBox27, including GroupBox28 and its radio buttons, stays
        ' unusable until code sets GroupBox27.Enabled.
        Me.GroupBox27.Enabled = False
        Me.GroupBox27.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox27.Location = New System.Drawing.Point(14, 272)
        Me.GroupBox27.Name = "GroupBox27"
        Me.GroupBox27.Size = New System.Drawing.Size(734, 43)
        Me.GroupBox27.TabIndex = 92
        Me.GroupBox27.TabStop = False
        ' Empty caption, so the frame is drawn without a title.
        Me.GroupBox27.Text = ""
        '
        'Label134
        '
        Me.Label134.AutoSize = True
        Me.Label134.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label134.ForeColor = System.Drawing.Color.Black
        Me.Label134.Location = New System.Drawing.Point(3, 11)
        Me.Label134.Name = "Label134"
        Me.Label134.Size = New System.Drawing.Size(364, 15)
        Me.Label134.TabIndex = 120
        Me.Label134.Tag = ""
        ' Label134 ("Value 1"), the "=" label Label59 and tB20bmiTotEvalFin form one line at y 10
        ' to 11, reading as a label, an equals sign and a value.
        Me.Label134.Text = "Value 1"
        '
        'tB20bmiTotEvalFin
        '
        Me.tB20bmiTotEvalFin.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.NONE
        Me.tB20bmiTotEvalFin.BackColor = System.Drawing.Color.White
        Me.tB20bmiTotEvalFin.Backcolor1 = System.Drawing.Color.White
        Me.tB20bmiTotEvalFin.ConnectToListView = False
        Me.tB20bmiTotEvalFin.CustomInputTypeString = Nothing
        Me.tB20bmiTotEvalFin.EnterColor = System.Drawing.Color.White
        Me.tB20bmiTotEvalFin.EnterFocusColor = System.Drawing.Color.Lavender
        Me.tB20bmiTotEvalFin.EnterForeColor = System.Drawing.Color.Black
        Me.tB20bmiTotEvalFin.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tB20bmiTotEvalFin.ForeColor = System.Drawing.Color.Black
        Me.tB20bmiTotEvalFin.HelpString = ""
        Me.tB20bmiTotEvalFin.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.Custom
        Me.tB20bmiTotEvalFin.IsValidated = False
        Me.tB20bmiTotEvalFin.LeaveColor = System.Drawing.Color.White
        Me.tB20bmiTotEvalFin.LeaveFocusColor = System.Drawing.Color.White
        Me.tB20bmiTotEvalFin.LeaveForeColor = System.Drawing.Color.Black
        Me.tB20bmiTotEvalFin.ListView = Nothing
        Me.tB20bmiTotEvalFin.Location = New System.Drawing.Point(378, 10)
        Me.tB20bmiTotEvalFin.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.tB20bmiTotEvalFin.MandatoryField = False
        Me.tB20bmiTotEvalFin.Max = CType(1.0E+18, Double)
        ' Symmetric bounds from -1.0E+18 to 1.0E+18, so negative totals are within range here.
        Me.tB20bmiTotEvalFin.Min = CType(-1.0E+18, Double)
        Me.tB20bmiTotEvalFin.Name = "tB20bmiTotEvalFin"
        Me.tB20bmiTotEvalFin.OnEnterBackMoveFocus = False
        Me.tB20bmiTotEvalFin.OnLeftRightMoveFocus = False
        Me.tB20bmiTotEvalFin.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.PREC_DECIMALS_EURO
        Me.tB20bmiTotEvalFin.RegularExpression = Nothing
        Me.tB20bmiTotEvalFin.RegularExpressionErrorMessage = Nothing
        Me.tB20bmiTotEvalFin.SearchColumnIndex = 0
        Me.tB20bmiTotEvalFin.ShowHelp = False
        Me.tB20bmiTotEvalFin.ShowMessage = False
        Me.tB20bmiTotEvalFin.Size = New System.Drawing.Size(346, 20)
        Me.tB20bmiTotEvalFin.TabIndex = 130
        ' No TextAlign is set, so the text stays left aligned, unlike the right-aligned amount
        ' boxes.
        Me.tB20bmiTotEvalFin.Text = "0"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.Location = New System.Drawing.Point(363, 11)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(15, 15)
        Me.Label59.TabIndex = 121
        Me.Label59.Tag = ""
        Me.Label59.Text = "="
        '
        'GroupBox28
        '
        Me.GroupBox28.Controls.Add(Me.RadioButton1)
        Me.GroupBox28.Controls.Add(Me.RadioButton2)
        ' Nested inside GroupBox27, so it shares GroupBox27's disabled state.
        Me.GroupBox28.Location = New System.Drawing.Point(6, 30)
        Me.GroupBox28.Name = "GroupBox28"
        Me.GroupBox28.Size = New System.Drawing.Size(198, 40)
        Me.GroupBox28.TabIndex = 131
        Me.GroupBox28.TabStop = False
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        ' RadioButton1 is the default choice of the pair.
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton1.Location = New System.Drawing.Point(19, 14)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(43, 17)
        Me.RadioButton1.TabIndex = 0
        Me.RadioButton1.TabStop = True
        ' With empty captions the two buttons show only their circles, so each choice is told
        ' apart by its position alone.
        Me.RadioButton1.Text = ""
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton2.Location = New System.Drawing.Point(100, 14)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(43, 17)
        Me.RadioButton2.TabIndex = 1
        Me.RadioButton2.Text = ""
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'Label135
        '
        Me.Label135.AutoSize = True
        Me.Label135.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label135.ForeColor = System.Drawing.Color.Black
        Me.Label135.Location = New System.Drawing.Point(220, 44)
        Me.Label135.Name = "Label135"
        Me.Label135.Size = New System.Drawing.Size(0, 15)
        Me.Label135.TabIndex = 132
        Me.Label135.Tag = ""
        ' Empty text; with AutoSize on, the label keeps no visible width until code gives it text.
        Me.Label135.Text = ""
        '
        'WebTextBox1
        '
        Me.WebTextBox1.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.NONE
        Me.WebTextBox1.BackColor = System.Drawing.Color.White
        Me.WebTextBox1.Backcolor1 = System.Drawing.Color.White
        Me.WebTextBox1.ConnectToListView = False
        Me.WebTextBox1.CustomInputTypeString = Nothing
        Me.WebTextBox1.EnterColor = System.Drawing.Color.White
        Me.WebTextBox1.EnterFocusColor = System.Drawing.Color.Lavender
        Me.WebTextBox1.EnterForeColor = System.Drawing.Color.Black
        Me.WebTextBox1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WebTextBox1.ForeColor = System.Drawing.Color.Black
        Me.WebTextBox1.HelpString = ""
        Me.WebTextBox1.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.Custom
        Me.WebTextBox1.IsValidated = False
        Me.WebTextBox1.LeaveColor = System.Drawing.Color.White
        Me.WebTextBox1.LeaveFocusColor = System.Drawing.Color.White
        Me.WebTextBox1.LeaveForeColor = System.Drawing.Color.Black
        Me.WebTextBox1.ListView = Nothing
        ' Sits at x = 378 like tB20bmiTotEvalFin above it, 30 pixels lower and with the same
        ' 346-pixel width.
        Me.WebTextBox1.Location = New System.Drawing.Point(378, 40)
        Me.WebTextBox1.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.WebTextBox1.MandatoryField = False
        Me.WebTextBox1.Max = CType(1.7976931348623157E+308, Double)
        Me.WebTextBox1.Min = CType(-1.7976931348623157E+308, Double)
        Me.WebTextBox1.Name = "WebTextBox1"
        Me.WebTextBox1.OnEnterBackMoveFocus = False
        Me.WebTextBox1.OnLeftRightMoveFocus = False
        Me.WebTextBox1.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.PREC_DECIMALS_DIGITS
        Me.WebTextBox1.RegularExpression = Nothing
        Me.WebTextBox1.RegularExpressionErrorMessage = Nothing
        Me.WebTextBox1.SearchColumnIndex = 0
        Me.WebTextBox1.ShowHelp = False
        Me.WebTextBox1.ShowMessage = False
        Me.WebTextBox1.Size = New System.Drawing.Size(346, 20)
        Me.WebTextBox1.TabIndex = 133
        Me.WebTextBox1.Text = "0"
        Me.WebTextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'WebTextBox2
        '
        Me.WebTextBox2.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.NONE
        Me.WebTextBox2.BackColor = System.Drawing.Color.White
        Me.WebTextBox2.Backcolor1 = System.Drawing.Color.White
        Me.WebTextBox2.ConnectToListView = False
        Me.WebTextBox2.CustomInputTypeString = Nothing
        Me.WebTextBox2.EnterColor = System.Drawing.Color.White
        Me.WebTextBox2.EnterFocusColor = System.Drawing.Color.Lavender
        Me.WebTextBox2.EnterForeColor = System.Drawing.Color.Black
        Me.WebTextBox2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WebTextBox2.ForeColor = System.Drawing.Color.Black
        Me.WebTextBox2.HelpString = ""
        Me.WebTextBox2.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.Custom
        Me.WebTextBox2.IsValidated = False
        Me.WebTextBox2.LeaveColor = System.Drawing.Color.White
        Me.WebTextBox2.LeaveFocusColor = System.Drawing.Color.White
        Me.WebTextBox2.LeaveForeColor = System.Drawing.Color.Black
        Me.WebTextBox2.ListView = Nothing
        ' Shares its left edge at x = 160 with cmb20bmiAudit and dtp20bmiAudit, forming one column
        ' of inputs on the second page.
        Me.WebTextBox2.Location = New System.Drawing.Point(160, 232)
        Me.WebTextBox2.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.WebTextBox2.MandatoryField = False
        Me.WebTextBox2.Max = CType(1.7976931348623157E+308, Double)
        Me.WebTextBox2.Min = CType(-1.7976931348623157E+308, Double)
        Me.WebTextBox2.Name = "WebTextBox2"
        Me.WebTextBox2.OnEnterBackMoveFocus = False
        Me.WebTextBox2.OnLeftRightMoveFocus = False
        Me.WebTextBox2.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.PREC_DECIMALS_DIGITS
        Me.WebTextBox2.RegularExpression = Nothing
        Me.WebTextBox2.RegularExpressionErrorMessage = Nothing
        Me.WebTextBox2.SearchColumnIndex = 0
        Me.WebTextBox2.ShowHelp = False
        Me.WebTextBox2.ShowMessage = False
        Me.WebTextBox2.Size = New System.Drawing.Size(177, 20)
        Me.WebTextBox2.TabIndex = 106
        Me.WebTextBox2.Text = "0"
        Me.WebTextBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label136
        '
        Me.Label136.AutoSize = True
        Me.Label136.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label136.ForeColor = System.Drawing.Color.Black
        Me.Label136.Location = New System.Drawing.Point(239, 202)
        Me.Label136.Name = "Label136"
        Me.Label136.Size = New System.Drawing.Size(10, 15)
        Me.Label136.TabIndex = 104
        Me.Label136.Tag = "C"
        ' The asterisk sits at x 239, just right of cmb20bmiAudit, which starts at 160 and is 73
        ' wide, ending at 233.
        Me.Label136.Text = "*"
        '
        'cmb20bmiAudit
        '
        Me.cmb20bmiAudit.BackColor = System.Drawing.Color.White
        BaloonToolTip7.BackColor = CType(0, Long)
        BaloonToolTip7.Centered = False
        ' Both tooltips carry identical values. Each combo gets its own object, so changing one
        ' later does not affect the other.
        BaloonToolTip7.DelayTime = 500
        BaloonToolTip7.ForeColor = CType(0, Long)
        BaloonToolTip7.Icon = WebControl.CBalloonToolTip.ttIconType.TTIconInfo
        BaloonToolTip7.PopupOnDemand = False
        BaloonToolTip7.Style = WebControl.CBalloonToolTip.ttStyleEnum.TTBalloon
        BaloonToolTip7.TipFont = Nothing
        BaloonToolTip7.TipText = Nothing
        BaloonToolTip7.Title = Nothing
        BaloonToolTip7.VisibleTime = 5000
        ' The local tooltip object is handed to the combo here and is not used again in this
        ' routine.
        Me.cmb20bmiAudit.BaloonToolTip = BaloonToolTip7
        ' DropDownList lets the user pick only an existing item, never type free text. With no
        ' items added here, SelectedIndex stays -1 until the list is filled.
        Me.cmb20bmiAudit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb20bmiAudit.EnterColor = System.Drawing.Color.Lavender
        Me.cmb20bmiAudit.EnterForeColor = System.Drawing.Color.Black
        Me.cmb20bmiAudit.ForeColor = System.Drawing.Color.Black
        Me.cmb20bmiAudit.FormattingEnabled = True
        Me.cmb20bmiAudit.LeaveColor = System.Drawing.Color.White
        Me.cmb20bmiAudit.LeaveForeColor = System.Drawing.Color.Black
        Me.cmb20bmiAudit.Location = New System.Drawing.Point(160, 196)
        Me.cmb20bmiAudit.Name = "cmb20bmiAudit"
        Me.cmb20bmiAudit.OnLeftRightMoveFocus = False
        Me.cmb20bmiAudit.Size = New System.Drawing.Size(73, 22)
        Me.cmb20bmiAudit.TabIndex = 105
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.Location = New System.Drawing.Point(192, 613)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(10, 15)
        Me.Label52.TabIndex = 56
        Me.Label52.Tag = ""
        Me.Label52.Text = "X"
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.Location = New System.Drawing.Point(3, 83)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(108, 15)
        Me.Label65.TabIndex = 87
        Me.Label65.Tag = "*"
        Me.Label65.Text = "Has it been audited?"
        '
        'Label112
        '
        Me.Label112.AutoSize = True
        Me.Label112.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label112.ForeColor = System.Drawing.Color.Red
        Me.Label112.Location = New System.Drawing.Point(3, 101)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(82, 15)
        Me.Label112.TabIndex = 89
        Me.Label112.Tag = "C"
        Me.Label112.Text = "*"
        '
        'dtp20bmiAudit
        '
        Me.dtp20bmiAudit.Checked = False
        ' Starts unchecked, so Checked must be tested before Value is used as an audit date.
        Me.dtp20bmiAudit.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtp20bmiAudit.Location = New System.Drawing.Point(160, 93)
        Me.dtp20bmiAudit.Name = "dtp20bmiAudit"
        Me.dtp20bmiAudit.ShowCheckBox = True
        Me.dtp20bmiAudit.Size = New System.Drawing.Size(138, 20)
        Me.dtp20bmiAudit.TabIndex = 103
        '
        'cboLocSuperv
        '
        Me.cboLocSuperv.BackColor = System.Drawing.Color.White
        BaloonToolTip3.BackColor = CType(0, Long)
        BaloonToolTip3.Centered = False
        BaloonToolTip3.DelayTime = 500
        BaloonToolTip3.ForeColor = CType(0, Long)
        BaloonToolTip3.Icon = WebControl.CBalloonToolTip.ttIconType.TTIconInfo
        BaloonToolTip3.PopupOnDemand = False
        BaloonToolTip3.Style = WebControl.CBalloonToolTip.ttStyleEnum.TTBalloon
        BaloonToolTip3.TipFont = Nothing
        BaloonToolTip3.TipText = Nothing
        BaloonToolTip3.Title = Nothing
        BaloonToolTip3.VisibleTime = 5000
        Me.cboLocSuperv.BaloonToolTip = BaloonToolTip3
        ' Also DropDownList, so a value can only come from items that code adds.
        Me.cboLocSuperv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboLocSuperv.EnterColor = System.Drawing.Color.Lavender
        Me.cboLocSuperv.EnterForeColor = System.Drawing.Color.Black
        Me.cboLocSuperv.ForeColor = System.Drawing.Color.Black
        Me.cboLocSuperv.FormattingEnabled = True
        Me.cboLocSuperv.LeaveColor = System.Drawing.Color.White
        Me.cboLocSuperv.LeaveForeColor = System.Drawing.Color.Black
        Me.cboLocSuperv.Location = New System.Drawing.Point(463, 172)
        Me.cboLocSuperv.Name = "cboLocSuperv"
        Me.cboLocSuperv.OnLeftRightMoveFocus = False
        Me.cboLocSuperv.Size = New System.Drawing.Size(126, 22)
        Me.cboLocSuperv.TabIndex = 93
        '
        'Label142
        '
        Me.Label142.AutoSize = True
        ' Caption placed at x 363, left of cboLocSuperv at x 463, on nearly the same line.
        Me.Label142.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label142.Location = New System.Drawing.Point(363, 180)
        Me.Label142.Name = "Label142"
        Me.Label142.Size = New System.Drawing.Size(99, 15)
        Me.Label142.TabIndex = 140
        Me.Label142.Tag = ""
        Me.Label142.Text = "Supervised locally"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.ForeColor = System.Drawing.Color.Red
        Me.Label50.Location = New System.Drawing.Point(239, 232)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(10, 15)
        Me.Label50.TabIndex = 8
        Me.Label50.Tag = "C"
        Me.Label50.Text = "*"
        '
        'Label105
        '
        Me.Label105.AutoSize = True
        Me.Label105.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label105.Location = New System.Drawing.Point(150, 546)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(79, 15)
        Me.Label105.TabIndex = 83
        Me.Label105.Tag = ""
        Me.Label105.Text = "eligible under"
        '
        'Label104
        '
        Me.Label104.AutoSize = True
        Me.Label104.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label104.ForeColor = System.Drawing.Color.Red
        Me.Label104.Location = New System.Drawing.Point(721, 500)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(10, 15)
        Me.Label104.TabIndex = 81
        Me.Label104.Tag = "C"
        Me.Label104.Text = "*"
        '
        'Label103
        '
        Me.Label103.AutoSize = True
        Me.Label103.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label103.ForeColor = System.Drawing.Color.Red
        Me.Label103.Location = New System.Drawing.Point(599, 463)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(10, 15)
        Me.Label103.TabIndex = 80
        Me.Label103.Tag = "C"
        Me.Label103.Text = "*"
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        Me.Label102.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label102.ForeColor = System.Drawing.Color.Red
        Me.Label102.Location = New System.Drawing.Point(558, 530)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(10, 15)
        Me.Label102.TabIndex = 79
        Me.Label102.Tag = "C"
        Me.Label102.Text = "*"
        '
        'NTotalGmi
        '
        Me.NTotalGmi.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.NONE
        Me.NTotalGmi.BackColor = System.Drawing.Color.White
        Me.NTotalGmi.Backcolor1 = System.Drawing.Color.White
        Me.NTotalGmi.ConnectToListView = False
        Me.NTotalGmi.CustomInputTypeString = Nothing
        Me.NTotalGmi.EnterColor = System.Drawing.Color.White
        Me.NTotalGmi.EnterFocusColor = System.Drawing.Color.Lavender
        Me.NTotalGmi.EnterForeColor = System.Drawing.Color.Black
        Me.NTotalGmi.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NTotalGmi.ForeColor = System.Drawing.Color.Black
        Me.NTotalGmi.HelpString = ""
        Me.NTotalGmi.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.Custom
        Me.NTotalGmi.IsValidated = False
        Me.NTotalGmi.LeaveColor = System.Drawing.Color.White
        Me.NTotalGmi.LeaveFocusColor = System.Drawing.Color.White
        Me.NTotalGmi.LeaveForeColor = System.Drawing.Color.Black
        Me.NTotalGmi.ListView = Nothing
        Me.NTotalGmi.Location = New System.Drawing.Point(642, 328)
        Me.NTotalGmi.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.NTotalGmi.MandatoryField = False
        Me.NTotalGmi.Max = CType(1.7976931348623157E+308, Double)
        Me.NTotalGmi.Min = CType(-1.7976931348623157E+308, Double)
        Me.NTotalGmi.Name = "NTotalGmi"
        Me.NTotalGmi.OnEnterBackMoveFocus = False
        Me.NTotalGmi.OnLeftRightMoveFocus = False
        Me.NTotalGmi.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.PREC_DECIMALS_DIGITS
        Me.NTotalGmi.RegularExpression = Nothing
        Me.NTotalGmi.RegularExpressionErrorMessage = Nothing
        Me.NTotalGmi.SearchColumnIndex = 0
        Me.NTotalGmi.ShowHelp = False
        Me.NTotalGmi.ShowMessage = False
        Me.NTotalGmi.Size = New System.Drawing.Size(157, 20)
        Me.NTotalGmi.TabIndex = 78
        ' Starts at "0", right aligned like the other amount boxes.
        Me.NTotalGmi.Text = "0"
        Me.NTotalGmi.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(3, 15)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(115, 15)
        Me.Label15.TabIndex = 19
        Me.Label15.Tag = "C"
        ' Tagged "C" like the red asterisks, although it is drawn in the default text colour.
        Me.Label15.Text = "Broker identification"
        '
        'DataGridView5
        '
        Me.DataGridView5.AllowUserToAddRows = False
        ' Like DataGridView1, it has no user-added rows and no Delete-key removal, so its rows
        ' come only from code.
        Me.DataGridView5.AllowUserToDeleteRows = False
        DataGridViewCellStyle20.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle20.ForeColor = System.Drawing.Color.Black
        Me.DataGridView5.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle20
        Me.DataGridView5.ChangeEscape = False
        Me.DataGridView5.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        ' Column indexes are 0 for the check box, 1 for Code, 2 for Value 1, 3 for Value 2, 4 for
        ' Value 3 (DataGridViewCalendarColumn12), 5 for Value 4 (DataGridViewCalendarColumn14),
        ' and 6 and 7 for the hidden columns. The visible widths are 15 + 35 + 100 + 100 + 100 +
        ' 100 = 450, well within the grid's 734, so no horizontal scrolling appears.
        Me.DataGridView5.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewCheckBoxColumn5, Me.DataGridTextBoxColumn9, Me.DataGridTextBoxColumn10, Me.DataGridTextBoxColumn11, Me.DataGridViewCalendarColumn12, Me.DataGridViewCalendarColumn14, Me.DataGridTextBoxColumn13, Me.DataGridTextBoxColumn14})
        Me.DataGridView5.DataColumns = Nothing
        Me.DataGridView5.DataColumnsTable = Nothing
        Me.DataGridView5.DataConnection = Nothing
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle21.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle21.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle21.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle21.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle21.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle21.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView5.DefaultCellStyle = DataGridViewCellStyle21
        ' 118 pixels high, shorter than DataGridView1, so fewer rows show before the grid scrolls
        ' vertically.
        Me.DataGridView5.Location = New System.Drawing.Point(9, 307)
        Me.DataGridView5.Name = "DataGridView5"
        Me.DataGridView5.RowHeadersVisible = False
        DataGridViewCellStyle22.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridView5.RowsDefaultCellStyle = DataGridViewCellStyle22
        Me.DataGridView5.Size = New System.Drawing.Size(734, 118)
        Me.DataGridView5.TabIndex = 118
        '
        'DataGridViewCheckBoxColumn5
        '
        Me.DataGridViewCheckBoxColumn5.HeaderText = ""
        Me.DataGridViewCheckBoxColumn5.Name = "DataGridViewCheckBoxColumn5"
        Me.DataGridViewCheckBoxColumn5.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewCheckBoxColumn5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        ' Check box column 15 pixels wide, half the 30 used in DataGridView1.
        Me.DataGridViewCheckBoxColumn5.Width = 15
        '
        'DataGridTextBoxColumn9
        '
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle23.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle23
        Me.DataGridTextBoxColumn9.HeaderText = "Code"
        Me.DataGridTextBoxColumn9.Name = "DataGridTextBoxColumn9"
        Me.DataGridTextBoxColumn9.ReadOnly = True
        ' Code column centred, read-only and 35 wide, matching DataGridView1.
        Me.DataGridTextBoxColumn9.Width = 35
        '
        'DataGridTextBoxColumn10
        '
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridTextBoxColumn10.DefaultCellStyle = DataGridViewCellStyle24
        Me.DataGridTextBoxColumn10.HeaderText = "Value 1"
        Me.DataGridTextBoxColumn10.Name = "DataGridTextBoxColumn10"
        Me.DataGridTextBoxColumn10.ReadOnly = True
        ' Value 1 is read-only, with its width of 100 set explicitly.
        Me.DataGridTextBoxColumn10.Width = 100
        '
        'DataGridTextBoxColumn11
        '
        Me.DataGridTextBoxColumn11.HeaderText = "Value 2"
        Me.DataGridTextBoxColumn11.Name = "DataGridTextBoxColumn11"
        Me.DataGridTextBoxColumn11.ReadOnly = True
        Me.DataGridTextBoxColumn11.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        ' Value 2 is read-only but resizable.
        Me.DataGridTextBoxColumn11.Width = 100
        '
        'DataGridViewCalendarColumn12
        '
        Me.DataGridViewCalendarColumn12.HeaderText = "Value 3"
        Me.DataGridViewCalendarColumn12.Name = "DataGridViewCalendarColumn12"
        Me.DataGridViewCalendarColumn12.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        ' Value 3 takes the default width of 100 and can be edited and sorted.
        Me.DataGridViewCalendarColumn12.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'DataGridViewCalendarColumn14
        '
        Me.DataGridViewCalendarColumn14.HeaderText = "Value 4"
        ' Only the header text and name are set, so every other property of Value 4 keeps its
        ' class default.
        Me.DataGridViewCalendarColumn14.Name = "DataGridViewCalendarColumn14"
        '
        'DataGridTextBoxColumn13
        '
        Me.DataGridTextBoxColumn13.HeaderText = ""
        Me.DataGridTextBoxColumn13.Name = "DataGridTextBoxColumn13"
        ' Hidden column at index 6, with the default width.
        Me.DataGridTextBoxColumn13.Visible = False
        '
        'DataGridTextBoxColumn14
        '
        Me.DataGridTextBoxColumn14.HeaderText = ""
        Me.DataGridTextBoxColumn14.Name = "DataGridTextBoxColumn14"
        Me.DataGridTextBoxColumn14.Visible = False
        ' Hidden column at index 7; its width of 60 has no effect while the column is hidden.
        Me.DataGridTextBoxColumn14.Width = 60
        '
        'lblIsin20bm
        '
        Me.lblIsin20bm.AutoSize = True
        Me.lblIsin20bm.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIsin20bm.ForeColor = System.Drawing.Color.Black
        Me.lblIsin20bm.Location = New System.Drawing.Point(59, 733)
        Me.lblIsin20bm.Name = "lblIsin20bm"
        Me.lblIsin20bm.Size = New System.Drawing.Size(25, 15)
        Me.lblIsin20bm.TabIndex = 121
        Me.lblIsin20bm.Tag = ""
        ' Caption "ISIN", with AutoSize sizing it to that text.
        Me.lblIsin20bm.Text = "ISIN"
        '
        'lblNarrativeTab20B
        '
        Me.lblNarrativeTab20B.AutoSize = True
        ' A 10-point font, larger than the 9-point labels around it, so this caption stands out on
        ' the second page.
        Me.lblNarrativeTab20B.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNarrativeTab20B.ForeColor = System.Drawing.Color.Black
        Me.lblNarrativeTab20B.Location = New System.Drawing.Point(1, 65)
        Me.lblNarrativeTab20B.Name = "lblNarrativeTab20B"
        Me.lblNarrativeTab20B.Size = New System.Drawing.Size(211, 17)
        Me.lblNarrativeTab20B.TabIndex = 122
        Me.lblNarrativeTab20B.Tag = ""
        Me.lblNarrativeTab20B.Text = "Section BX20b(35) Narrative"
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Transparent
        Me.Button1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ' Close image from the project resources, drawn to the left of the Reset caption.
        Me.Button1.Image = My.Resources.close
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(7, 500)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(137, 26)
        Me.Button1.TabIndex = 89
        Me.Button1.Text = "Reset"
        ' UseVisualStyleBackColor False makes the Transparent BackColor take effect, so the
        ' gradient shows through the button.
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.Transparent
        Me.Button2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ' Save image from the project resources, drawn to the left of its caption.
        Me.Button2.Image = My.Resources.save
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button2.Location = New System.Drawing.Point(152, 500)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(137, 26)
        Me.Button2.TabIndex = 90
        ' Shares the bottom row at y = 500 with the other three buttons.
        Me.Button2.Text = "Save to Server"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'BackgroundWorker1
        '
        Me.BackgroundWorker1.WorkerSupportsCancellation = True
        '
        'frm_XMLGen20B
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(5.0!, 13.0!)
        ' AutoScaleDimensions of 5 by 13 records the font metrics the layout was made with. With
        ' AutoScaleMode Font, Windows Forms scales every position and size when the running font's
        ' average character size differs from these.
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        ' The client size of 784 by 531 equals GradientPanel6's size, so at the normal window size
        ' the panel fills the client area exactly.
        Me.ClientSize = New System.Drawing.Size(784, 531)
        Me.Controls.Add(Me.GradientPanel6)
        ' Icon loaded from the "$this.Icon" resource entry.
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frm_XMLGen20B"
        ' Window title, the same text as the FilterInfo caption.
        Me.Text = "MIFIR Regime"
        ' Opens maximized; the 784 by 531 client size applies only when the user restores the
        ' window.
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        ' Each container is resumed with ResumeLayout(False), which re-enables layout without
        ' running the pending pass, and PerformLayout then runs a single pass. Only containers
        ' holding AutoSize labels or radio buttons get the PerformLayout call, so those children
        ' receive their final sizes; TabControl1 and the tab pages have no such children.
        Me.GradientPanel6.ResumeLayout(False)
        Me.GradientPanel6.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        ' Ends the batch begun before the properties were set, letting DataGridView1 apply its
        ' columns and styles together.
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox32.ResumeLayout(False)
        Me.GroupBox32.PerformLayout()
        Me.GroupBox27.ResumeLayout(False)
        Me.GroupBox27.PerformLayout()
        Me.GroupBox28.ResumeLayout(False)
        Me.GroupBox28.PerformLayout()
        ' Ends the same batch for DataGridView5.
        CType(Me.DataGridView5, System.ComponentModel.ISupportInitialize).EndInit()
        ' The form is resumed last, without an immediate layout; it lays itself out when it is
        ' shown.
        Me.DB_Save = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.DB_Save)
        Me.atemp = New System.ComponentModel.BackgroundWorker()
        Me.dg_categ = New System.Windows.Forms.DataGridView()
        Me.Controls.Add(Me.dg_categ)
        Me.txt_othrlinks = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_othrlinks)
        Me.chk_copyq1 = New CheckBox()
        Me.Controls.Add(Me.chk_copyq1)
        Me.btn_genlexcel = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_genlexcel)
        Me.chk_dir = New CheckBox()
        Me.Controls.Add(Me.chk_dir)
        Me.chk_acs = New CheckBox()
        Me.Controls.Add(Me.chk_acs)
        Me.btn_btnupdateauditor = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_btnupdateauditor)
        Me.dgrid_declare_as_promoter = New System.Windows.Forms.DataGridView()
        Me.Controls.Add(Me.dgrid_declare_as_promoter)
        Me.dgrid_GDR_Florating = New System.Windows.Forms.DataGridView()
        Me.Controls.Add(Me.dgrid_GDR_Florating)
        Me.btn_accptnote = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_accptnote)
        Me.btn_Clear = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_Clear)
        Me.rb_Organi_Yes = New System.Windows.Forms.RadioButton()
        Me.Controls.Add(Me.rb_Organi_Yes)
        Me.rb_nubru_Yes = New System.Windows.Forms.RadioButton()
        Me.Controls.Add(Me.rb_nubru_Yes)
        Me.btn_Refresh = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_Refresh)
        Me.dgrid22A = New System.Windows.Forms.DataGridView()
        Me.Controls.Add(Me.dgrid22A)
        Me.dgrid22B = New System.Windows.Forms.DataGridView()
        Me.Controls.Add(Me.dgrid22B)
        Me.dgrid20A = New System.Windows.Forms.DataGridView()
        Me.Controls.Add(Me.dgrid20A)
        Me.chkSector = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.chkSector)
        Me.btnLoadEntity = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnLoadEntity)
        Me.cCmbSector = New WebControl.WebCombo()
        Me.Controls.Add(Me.cCmbSector)
        Me.txtPartnershipName = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txtPartnershipName)
        Me.GradientPanel1 = New UIComponents.GradientPanel()
        Me.btn_Close = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_Close)
        Me.btn_Save = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_Save)
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label1)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox1)
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label5)
        Me.txt_frmAuthCapital = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_frmAuthCapital)
        Me.lbl_frmAuthCapital = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_frmAuthCapital)
        Me.lbl_WhetherListed = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_WhetherListed)
        Me.rb_WhetherListedNo = New System.Windows.Forms.RadioButton()
        Me.Controls.Add(Me.rb_WhetherListedNo)
        Me.rb_WhetherListedYes = New System.Windows.Forms.RadioButton()
        Me.Controls.Add(Me.rb_WhetherListedYes)
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label2)
        Me.lbl_frmStockExCodeB = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_frmStockExCodeB)
        Me.txt_frmStockExCodeB = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_frmStockExCodeB)
        Me.lbl_frmStockExCodeA = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_frmStockExCodeA)
        Me.txt_frmStockExCodeA = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_frmStockExCodeA)
        Me.lbl_finyearPeriodTo = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_finyearPeriodTo)
        Me.dt_finyearPeriodTo = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dt_finyearPeriodTo)
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox7)
        Me.rb_frmWhthrExtnsnNo = New System.Windows.Forms.RadioButton()
        Me.Controls.Add(Me.rb_frmWhthrExtnsnNo)
        Me.rb_frmWhthrExtnsnYes = New System.Windows.Forms.RadioButton()
        Me.Controls.Add(Me.rb_frmWhthrExtnsnYes)
        Me.dt_dueAGM_Grant_Extension = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dt_dueAGM_Grant_Extension)
        Me.lbl_frmWhthrExtnsn = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_frmWhthrExtnsn)
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label56)
        Me.lbl_dueAGM_Grant_Extension = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_dueAGM_Grant_Extension)
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label53)
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label54)
        Me.rb_frmWhthrAGMHeldYes = New System.Windows.Forms.RadioButton()
        Me.Controls.Add(Me.rb_frmWhthrAGMHeldYes)
        Me.rb_frmWhthrAGMHeldNO = New System.Windows.Forms.RadioButton()
        Me.Controls.Add(Me.rb_frmWhthrAGMHeldNO)
        Me.dt_frmDueDateAGM = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dt_frmDueDateAGM)
        Me.dt_frmAGMDate = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dt_frmAGMDate)
        Me.lbl_frmDueDateAGM = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_frmDueDateAGM)
        Me.lbl_frmAGMDate = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_frmAGMDate)
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label25)
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label21)
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label60)
        Me.lbl_frmWhthrAGMHeld = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_frmWhthrAGMHeld)
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label7)
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label6)
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label4)
        Me.gdv_DirDetail = New GenericDataGridView.GenericDataGridView()
        Me.Controls.Add(Me.gdv_DirDetail)
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label8)
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label9)
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label10)
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label11)
        Me.txt_frmCrtificateOfPrctsNo = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_frmCrtificateOfPrctsNo)
        Me.lbl_frmCrtificateOfPrctsNo = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_frmCrtificateOfPrctsNo)
        Me.lbl_WhthrAssocorFellw = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_WhthrAssocorFellw)
        Me.rb_WhthrFellow = New System.Windows.Forms.RadioButton()
        Me.Controls.Add(Me.rb_WhthrFellow)
        Me.rb_WhthrAssociate = New System.Windows.Forms.RadioButton()
        Me.Controls.Add(Me.rb_WhthrAssociate)
        Me.txt_DetailOfSecName = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_DetailOfSecName)
        Me.gdv_DirCease = New GenericDataGridView.GenericDataGridView()
        Me.Controls.Add(Me.gdv_DirCease)
        Me.lbl_DetailOfSecName = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_DetailOfSecName)
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label14)
        Me.cmb_Certificate = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_Certificate)
        Me.lbl_Certificate = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Certificate)
        Me.dtp_dated = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtp_dated)
        Me.cmb_signdby = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_signdby)
        Me.lbl_Signedby = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Signedby)
        Me.lbl_dated = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_dated)
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label41)
        Me.txt_BoardResNo = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_BoardResNo)
        Me.lbl_BoardResNo = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_BoardResNo)
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label3)
        Me.txt_IndbtAmt = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_IndbtAmt)
        Me.lbl_IndbtAmt = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_IndbtAmt)
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CalendarColumn2 = New GenericDataGridView.GenericDataGridView.CalendarColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.bkw_loaddata = New System.ComponentModel.BackgroundWorker()
        Me.btn_PDF = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_PDF)
        Me.txt_Paidup_E_Share = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Paidup_E_Share)
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label16)
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gpbox_ListedComp = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.gpbox_ListedComp)
        Me.lbl_WhtrListOfAttachmt = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_WhtrListOfAttachmt)
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox5)
        Me.rb_WhtrListOfAttachmt_No = New System.Windows.Forms.RadioButton()
        Me.Controls.Add(Me.rb_WhtrListOfAttachmt_No)
        Me.rb_WhtrListOfAttachmt_Yes = New System.Windows.Forms.RadioButton()
        Me.Controls.Add(Me.rb_WhtrListOfAttachmt_Yes)
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label13)
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label12)
        Me.Cb_district = New WebControl.WebCombo()
        Me.Controls.Add(Me.Cb_district)
        Me.Cb_whthr_resdnt = New WebControl.WebCombo()
        Me.Controls.Add(Me.Cb_whthr_resdnt)
        Me.dtp_prev_bal_sheet_dt = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtp_prev_bal_sheet_dt)
        Me.dtp_start_date = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtp_start_date)
        Me.dtp_enddate = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtp_enddate)
        Me.CBasic_report_approved = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.CBasic_report_approved)
        Me.DTBasic_report_approved_on = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.DTBasic_report_approved_on)
        Me.TabControlInfo = New System.Windows.Forms.TabControl()
        Me.Controls.Add(Me.TabControlInfo)
        Me.DTBasic_Beginning_year = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.DTBasic_Beginning_year)
        Me.CBDir34_date_given = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.CBDir34_date_given)
        Me.DTDir34_date = New System.Windows.Forms.DateTimePicker() With {.ShowCheckBox = True, .Checked = False}
        Me.Controls.Add(Me.DTDir34_date)
        Me.DG_Basic_Info = New GenericDataGridView.GenericDataGridView()
        Me.Controls.Add(Me.DG_Basic_Info)
        Me.TX_NumShare_Sub = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TX_NumShare_Sub)
        Me.DG_Audit_Dir34 = New GenericDataGridView.GenericDataGridView()
        Me.Controls.Add(Me.DG_Audit_Dir34)
        Me.TXDir34_number_of_fully_paid_bonus_share = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TXDir34_number_of_fully_paid_bonus_share)
        Me.CBDir35 = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.CBDir35)
        Me.CBDir36 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.CBDir36)
        Me.CBDir37 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.CBDir37)
        Me.CBasic_directors_confirmation = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.CBasic_directors_confirmation)
        Me.TxBasic_in_part_III_explanation = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TxBasic_in_part_III_explanation)
        Me.TxBasic_in_part_V_explanation = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TxBasic_in_part_V_explanation)
        Me.CBasic_in_part_III = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.CBasic_in_part_III)
        Me.CB_ifrs = New WebControl.WebTextBox()
        Me.Controls.Add(Me.CB_ifrs)
        Me.dg_auditorqua = New System.Windows.Forms.DataGridView()
        Me.Controls.Add(Me.dg_auditorqua)
        Me.dt_q1startdate = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dt_q1startdate)
        Me.txt_noofdays = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_noofdays)
        Me.dt_q2startdate = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dt_q2startdate)
        Me.dt_q3startdate = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dt_q3startdate)
        Me.txt_linkcs = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_linkcs)
        Me.txt_guidance = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_guidance)
        Me.dt_membershipdate = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dt_membershipdate)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents DB_Save As System.Windows.Forms.Button
    Friend WithEvents atemp As System.ComponentModel.BackgroundWorker
    Friend WithEvents dg_categ As System.Windows.Forms.DataGridView
    Friend WithEvents txt_othrlinks As WebControl.WebTextBox
    Friend WithEvents chk_copyq1 As CheckBox
    Friend WithEvents btn_genlexcel As System.Windows.Forms.Button
    Friend WithEvents chk_dir As CheckBox
    Friend WithEvents chk_acs As CheckBox
    Friend WithEvents btn_btnupdateauditor As System.Windows.Forms.Button
    Friend WithEvents dgrid_declare_as_promoter As System.Windows.Forms.DataGridView
    Friend WithEvents dgrid_GDR_Florating As System.Windows.Forms.DataGridView
    Friend WithEvents btn_accptnote As System.Windows.Forms.Button
    Friend WithEvents btn_Clear As System.Windows.Forms.Button
    Friend WithEvents rb_Organi_Yes As System.Windows.Forms.RadioButton
    Friend WithEvents rb_nubru_Yes As System.Windows.Forms.RadioButton
    Friend WithEvents btn_Refresh As System.Windows.Forms.Button
    Friend WithEvents Cb_district As WebControl.WebCombo
    Friend WithEvents Cb_whthr_resdnt As WebControl.WebCombo
    Friend WithEvents dtp_prev_bal_sheet_dt As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtp_start_date As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtp_enddate As System.Windows.Forms.DateTimePicker
    Friend WithEvents CBasic_report_approved As WebControl.WebCheckBox
    Friend WithEvents DTBasic_report_approved_on As System.Windows.Forms.DateTimePicker
    Friend WithEvents TabControlInfo As System.Windows.Forms.TabControl
    Friend WithEvents DTBasic_Beginning_year As System.Windows.Forms.DateTimePicker
    Friend WithEvents CBDir34_date_given As WebControl.WebCheckBox
    Friend WithEvents DTDir34_date As System.Windows.Forms.DateTimePicker
    Friend WithEvents DG_Basic_Info As GenericDataGridView.GenericDataGridView
    Friend WithEvents TX_NumShare_Sub As WebControl.WebTextBox
    Friend WithEvents DG_Audit_Dir34 As GenericDataGridView.GenericDataGridView
    Friend WithEvents TXDir34_number_of_fully_paid_bonus_share As WebControl.WebTextBox
    Friend WithEvents CBDir35 As WebControl.WebCheckBox
    Friend WithEvents CBDir36 As WebControl.WebTextBox
    Friend WithEvents CBDir37 As WebControl.WebTextBox
    Friend WithEvents CBasic_directors_confirmation As WebControl.WebCheckBox
    Friend WithEvents TxBasic_in_part_III_explanation As WebControl.WebTextBox
    Friend WithEvents TxBasic_in_part_V_explanation As WebControl.WebTextBox
    Friend WithEvents CBasic_in_part_III As WebControl.WebCheckBox
    Friend WithEvents CB_ifrs As WebControl.WebTextBox
    Friend WithEvents dg_auditorqua As System.Windows.Forms.DataGridView
    Friend WithEvents dt_q1startdate As System.Windows.Forms.DateTimePicker
    Friend WithEvents txt_noofdays As WebControl.WebTextBox
    Friend WithEvents dt_q2startdate As System.Windows.Forms.DateTimePicker
    Friend WithEvents dt_q3startdate As System.Windows.Forms.DateTimePicker
    Friend WithEvents txt_linkcs As WebControl.WebTextBox
    Friend WithEvents txt_guidance As WebControl.WebTextBox
    Friend WithEvents dt_membershipdate As System.Windows.Forms.DateTimePicker
End Class
