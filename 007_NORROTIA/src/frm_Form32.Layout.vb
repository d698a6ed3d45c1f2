Partial Class frm_Form32
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        ' The components container must exist before the two grids are built, because both grid
        ' constructors take it as an argument. Nothing in this method reads a value back from any
        ' control. It only creates controls, sets their properties and parents them, so the order
        ' of property lines within one control's block carries no meaning. The DebuggerStepThrough
        ' attribute makes the debugger step over this whole method.
        Me.components = New System.ComponentModel.Container
        ' Each DataGridViewCellStyle is created here and filled in further down, then handed to
        ' exactly one grid or column property. Styles 77 to 86 serve the left grid and its
        ' columns. Styles 1 to 16 serve the right grid and its columns. Sharing one style object
        ' between two properties would make an edit to one show up in the other.
        Dim DataGridViewCellStyle77 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle78 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle79 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle80 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle81 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle82 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle83 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle84 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle85 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle86 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        ' These two tooltip objects are configured further down and attached to the two drop-down
        ' controls. BalloonToolTip5 goes to the duration combo and BalloonToolTip1 to the currency
        ' combo.
        Dim BalloonToolTip5 As WebControl.CBalloonToolTip = New WebControl.CBalloonToolTip
        Dim BalloonToolTip1 As WebControl.CBalloonToolTip = New WebControl.CBalloonToolTip
        ' Styles 1 to 16 are the right-hand grid's set. They are declared after the tooltips but
        ' configured only when that grid's block is reached.
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        ' The resource manager is keyed on the frm_Form32 type, so it reads this form's own
        ' resource file. It is used twice: for one header label's text and for the window icon.
        ' Both keys must exist in that file under exactly the names used below.
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Form32))
        ' Every control is constructed before any property is set or any parent is assigned. This
        ' lets the later blocks add controls to containers in any order without meeting an unbuilt
        ' reference.
        Me.__n4bf5122f344554c53bde2ebb = New UIComponents.GradientPanel
        Me.__n62c5e5f8411632eb7f39af42 = New System.Windows.Forms.Button
        Me.__n8655173af1ec080de2dae0c6 = New System.Windows.Forms.Button
        Me.__nca358758f6d27e6cf4527293 = New System.Windows.Forms.GroupBox
        Me.__nee9040f65c341855e070ff43 = New System.Windows.Forms.Label
        ' The left grid is built with the shared components container. The right grid is built the
        ' same way further down.
        Me.__nf299791cddd3d6664f667084 = New GenericDataGridView.GenericDataGridView(Me.components)
        Me.__ne8546cc76760ca144478fd5a = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.__n988af319139bfea146ca2abd = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.__nd2b626dae0c97499d0cc2bdc = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.__n76041893ded822cad95e7825 = New System.Windows.Forms.DataGridViewButtonColumn
        Me.__nd26b715881de3752c4e857a1 = New System.Windows.Forms.DataGridViewButtonColumn
        Me.__n5c6037e17112ad2502ced33a = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.__necabcf9456f655b8133caeb0 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.__na8b1b4fe0930de4baff9b552 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.__n75046585de3d1d05fdf793a3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.__n57a811f1ed181bb2fd2786c1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.__ndf5a59a3fc11519aaa5e9566 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.__n4e354948009000152409650b = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.__ndffc5883aeb580c84ea339b2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.__n8d7f7d4d96368539325e532f = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.__nbd6e29718aa3b7dd0d1df56c = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.__na352b1a99ea9f8e7a2db9014 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.__n730cf5cef8fe9097fe1f450c = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.__nddc33e37775dda87f02e504e = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.__n951a5261ad98036aba4de65a = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.__n4a095b18e3bbcbddb68389e0 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.__n34d9ef9208d1b26bc3c7c614 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.__n3da5c199770b6698291ece54 = New System.Windows.Forms.DataGridViewTextBoxColumn
        ' The column bez is a calendar column type taken from GenericDataGridView. It becomes the
        ' last of the left grid's 23 columns, at index 22.
        Me.bez = New GenericDataGridView.GenericDataGridView.CalendarColumn
        Me.__nc79b932e1e1da3c0e098e5ad = New System.Windows.Forms.Label
        Me.__n9652595f37edd08c51dfa265 = New System.Windows.Forms.Label
        Me.__nffe679bb831c95b67dc17819 = New System.Windows.Forms.Label
        Me.__n36a9e7f1c95b82ffb99743e0 = New System.Windows.Forms.Label
        Me.__na12871fee210fb8619291eae = New System.Windows.Forms.Label
        Me.__n50cff72c8e550546d661ec23 = New System.Windows.Forms.Label
        Me.__n2f0fd1e89b8de1d57292742e = New WebControl.WebCombo
        Me.__n7cb7c4547cf2653590d7a9ac = New System.Windows.Forms.Label
        Me.__n8f11b05da785e43e713d0377 = New WebControl.WebCombo
        Me.__n452ba1ddef80246c48be7690 = New System.Windows.Forms.Label
        Me.__n68aa2e2ee5dff96e3355e6c7 = New System.Windows.Forms.DateTimePicker
        Me.__n58f7b0780592032e4d8602a3 = New System.Windows.Forms.Label
        Me.__n77adfc95029e73b173f60e55 = New WebControl.WebTextBox
        Me.__nbd4fc42a21f1f860a1030e6e = New System.Windows.Forms.Label
        Me.__n1f18d650d205d71d934c3646 = New System.Windows.Forms.Label
        Me.__ndc0e9c3658a1a3ed1ec94274 = New GenericDataGridView.GenericDataGridView(Me.components)
        Me.__nd4ea3fc5537ce615543ea44f = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.__nb7586d310e5efb1b7d10a917 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.__n7c2f2290b282a9630f38a244 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.__nf94d7226f46fe9ddfec9f135 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.__n70e34c863b2cd26829ca7eaf = New System.Windows.Forms.DataGridViewComboBoxColumn
        ' The columns bdy and beb are calendar columns of a different type, from
        ' WebControlCS.GroupDataGridView, yet they are placed in the right-hand
        ' GenericDataGridView.
        Me.bdy = New WebControlCS.GroupDataGridView.CalendarColumn
        Me.__n7a53cc5deb60512f3dacacc7 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.__nf9535535516e208e35e9c0e7 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.beb = New WebControlCS.GroupDataGridView.CalendarColumn
        Me.__nad406961a6518e07ac4e4003 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.__nc555eab45d08845ae9f10d45 = New System.Windows.Forms.Label
        Me.__n4a64a107f0cb32536e5bce6c = New System.Windows.Forms.Label
        Me.__n9d1e0e2d9459d06523ad13e2 = New System.Windows.Forms.Label
        Me.__n4d7b3ef7300acf70c892d832 = New System.Windows.Forms.Label
        Me.__nbeead77994cf573341ec17b5 = New System.Windows.Forms.GroupBox
        Me.__n2b4c342f5433ebe591a1da77 = New WebControl.WebRadioButton
        Me.__n01ba4719c80b6fe911b091a7 = New WebControl.WebRadioButton
        Me.__ne7cf46a078fed4fafd0b5e3a = New System.Windows.Forms.Label
        Me.__nef6cbd2161eaea7943ce8693 = New System.Windows.Forms.Label
        Me.__n83891d7fe85c33e52c8b4e58 = New System.Windows.Forms.Button
        Me.__n67586e98fad27da0b9968bc0 = New System.Windows.Forms.Label
        Me.__ne77b9a9ae9e30b0dbdb6f510 = New System.Windows.Forms.Label
        Me.__ndbc1b4c900ffe48d575b5da5 = New System.Windows.Forms.Label
        Me.__n084fed08b978af4d7d196a74 = New System.Windows.Forms.Button
        Me.__ne52d9c508c502347344d8c07 = New System.Windows.Forms.Button
        ' The worker allows cancellation, which is set in its block below. With that flag set,
        ' CancelAsync is permitted instead of throwing InvalidOperationException. Progress
        ' reporting keeps its default of off, so ReportProgress would throw.
        Me.__nab897fbdedfa502b2d839b6a = New System.ComponentModel.BackgroundWorker
        ' Layout is suspended on every container before children and sizes change, so positions
        ' are computed once at the end. Each SuspendLayout here must stay matched by a
        ' ResumeLayout in the closing block, or the container stays frozen.
        Me.__n4bf5122f344554c53bde2ebb.SuspendLayout()
        Me.__nca358758f6d27e6cf4527293.SuspendLayout()
        ' BeginInit defers each grid's initialization until EndInit. Columns, styles and sizing
        ' can then be applied as one batch, without the grid reacting to a half-built column set.
        CType(Me.__nf299791cddd3d6664f667084, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.__ndc0e9c3658a1a3ed1ec94274, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.__nbeead77994cf573341ec17b5.SuspendLayout()
        Me.SuspendLayout()
        '
        '__n4bf5122f344554c53bde2ebb
        '
        Me.__n4bf5122f344554c53bde2ebb.BackColor = System.Drawing.Color.Transparent
        ' The outer gradient panel holds the top-row and bottom-row buttons, the three green
        ' headings and the main group box. It is the only control added directly to the form.
        Me.__n4bf5122f344554c53bde2ebb.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.__n4bf5122f344554c53bde2ebb.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        ' In WinForms, controls added earlier to a Controls collection sit higher in the z-order.
        ' Where two of these children overlap, the one added first is drawn on top.
        Me.__n4bf5122f344554c53bde2ebb.Controls.Add(Me.__n62c5e5f8411632eb7f39af42)
        Me.__n4bf5122f344554c53bde2ebb.Controls.Add(Me.__n8655173af1ec080de2dae0c6)
        Me.__n4bf5122f344554c53bde2ebb.Controls.Add(Me.__nca358758f6d27e6cf4527293)
        Me.__n4bf5122f344554c53bde2ebb.Controls.Add(Me.__n83891d7fe85c33e52c8b4e58)
        Me.__n4bf5122f344554c53bde2ebb.Controls.Add(Me.__n67586e98fad27da0b9968bc0)
        Me.__n4bf5122f344554c53bde2ebb.Controls.Add(Me.__ne77b9a9ae9e30b0dbdb6f510)
        Me.__n4bf5122f344554c53bde2ebb.Controls.Add(Me.__ndbc1b4c900ffe48d575b5da5)
        Me.__n4bf5122f344554c53bde2ebb.Controls.Add(Me.__n084fed08b978af4d7d196a74)
        Me.__n4bf5122f344554c53bde2ebb.Controls.Add(Me.__ne52d9c508c502347344d8c07)
        Me.__n4bf5122f344554c53bde2ebb.CornerType = UIComponents.CornerType.None
        ' Dock Fill makes the panel track the form's client area. Its fixed Location and Size only
        ' matter in the designer.
        Me.__n4bf5122f344554c53bde2ebb.Dock = System.Windows.Forms.DockStyle.Fill
        Me.__n4bf5122f344554c53bde2ebb.Gradient.End = System.Drawing.Color.White
        Me.__n4bf5122f344554c53bde2ebb.Gradient.Start = System.Drawing.Color.Silver
        Me.__n4bf5122f344554c53bde2ebb.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.__n4bf5122f344554c53bde2ebb.Location = New System.Drawing.Point(0, 0)
        Me.__n4bf5122f344554c53bde2ebb.Name = "__n4bf5122f344554c53bde2ebb"
        ' The panel's 1016 by 565 size equals the form's ClientSize set at the end, so the docked
        ' panel and the form agree before any resize happens.
        Me.__n4bf5122f344554c53bde2ebb.Size = New System.Drawing.Size(1016, 565)
        Me.__n4bf5122f344554c53bde2ebb.TabIndex = 1
        '
        '__n62c5e5f8411632eb7f39af42
        '
        Me.__n62c5e5f8411632eb7f39af42.BackColor = System.Drawing.Color.Transparent
        ' The trailing Byte argument in these Font constructors is the GDI character set. Labels
        ' and buttons in this form use one value and grid styles another. The 9.75! literal is a
        ' Single, and the ! suffix is required.
        Me.__n62c5e5f8411632eb7f39af42.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.__n62c5e5f8411632eb7f39af42.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        ' The validation button at x 786 is 122 wide, so it ends at 908. That is exactly where the
        ' Save button at (908, 3) starts, so the two buttons sit flush in the top-right corner.
        Me.__n62c5e5f8411632eb7f39af42.Location = New System.Drawing.Point(786, 3)
        Me.__n62c5e5f8411632eb7f39af42.Name = "__n62c5e5f8411632eb7f39af42"
        Me.__n62c5e5f8411632eb7f39af42.Size = New System.Drawing.Size(122, 23)
        Me.__n62c5e5f8411632eb7f39af42.TabIndex = 26
        Me.__n62c5e5f8411632eb7f39af42.Text = "Form Validation"
        Me.__n62c5e5f8411632eb7f39af42.UseVisualStyleBackColor = False
        '
        '__n8655173af1ec080de2dae0c6
        '
        Me.__n8655173af1ec080de2dae0c6.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        ' Images come from strongly typed project resources. Renaming or removing the Report, save
        ' or close resource breaks these lines at compile time.
        Me.__n8655173af1ec080de2dae0c6.Image = Global.NORROTIA.My.Resources.Resources.Report
        Me.__n8655173af1ec080de2dae0c6.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        ' The bottom-row buttons sit at y 391. The group box starts at y 29 and is 355 tall, so it
        ' ends at 384, leaving a 7-pixel gap above the buttons.
        Me.__n8655173af1ec080de2dae0c6.Location = New System.Drawing.Point(396, 391)
        Me.__n8655173af1ec080de2dae0c6.Name = "__n8655173af1ec080de2dae0c6"
        Me.__n8655173af1ec080de2dae0c6.Size = New System.Drawing.Size(156, 23)
        Me.__n8655173af1ec080de2dae0c6.TabIndex = 13
        Me.__n8655173af1ec080de2dae0c6.Text = "Generate XBRL (.xml)"
        Me.__n8655173af1ec080de2dae0c6.UseVisualStyleBackColor = False
        '
        '__nca358758f6d27e6cf4527293
        '
        Me.__nca358758f6d27e6cf4527293.BackColor = System.Drawing.Color.GhostWhite
        ' This add order fixes the group box's z-order. The "Grid Preview" label goes in first,
        ' then the left grid, then the status labels, combos and date controls, then the right
        ' grid. The left grid, at (0, 0), overlaps the Table Name, Table and date rows. Because it
        ' was added earlier, it covers them while visible.
        Me.__nca358758f6d27e6cf4527293.Controls.Add(Me.__nee9040f65c341855e070ff43)
        Me.__nca358758f6d27e6cf4527293.Controls.Add(Me.__nf299791cddd3d6664f667084)
        Me.__nca358758f6d27e6cf4527293.Controls.Add(Me.__nc79b932e1e1da3c0e098e5ad)
        Me.__nca358758f6d27e6cf4527293.Controls.Add(Me.__n9652595f37edd08c51dfa265)
        Me.__nca358758f6d27e6cf4527293.Controls.Add(Me.__nffe679bb831c95b67dc17819)
        Me.__nca358758f6d27e6cf4527293.Controls.Add(Me.__n36a9e7f1c95b82ffb99743e0)
        Me.__nca358758f6d27e6cf4527293.Controls.Add(Me.__na12871fee210fb8619291eae)
        Me.__nca358758f6d27e6cf4527293.Controls.Add(Me.__n50cff72c8e550546d661ec23)
        Me.__nca358758f6d27e6cf4527293.Controls.Add(Me.__n2f0fd1e89b8de1d57292742e)
        Me.__nca358758f6d27e6cf4527293.Controls.Add(Me.__n7cb7c4547cf2653590d7a9ac)
        Me.__nca358758f6d27e6cf4527293.Controls.Add(Me.__n8f11b05da785e43e713d0377)
        Me.__nca358758f6d27e6cf4527293.Controls.Add(Me.__n452ba1ddef80246c48be7690)
        Me.__nca358758f6d27e6cf4527293.Controls.Add(Me.__n68aa2e2ee5dff96e3355e6c7)
        Me.__nca358758f6d27e6cf4527293.Controls.Add(Me.__n58f7b0780592032e4d8602a3)
        Me.__nca358758f6d27e6cf4527293.Controls.Add(Me.__n77adfc95029e73b173f60e55)
        Me.__nca358758f6d27e6cf4527293.Controls.Add(Me.__nbd4fc42a21f1f860a1030e6e)
        Me.__nca358758f6d27e6cf4527293.Controls.Add(Me.__n1f18d650d205d71d934c3646)
        Me.__nca358758f6d27e6cf4527293.Controls.Add(Me.__ndc0e9c3658a1a3ed1ec94274)
        Me.__nca358758f6d27e6cf4527293.Controls.Add(Me.__nc555eab45d08845ae9f10d45)
        Me.__nca358758f6d27e6cf4527293.Controls.Add(Me.__n4a64a107f0cb32536e5bce6c)
        Me.__nca358758f6d27e6cf4527293.Controls.Add(Me.__n9d1e0e2d9459d06523ad13e2)
        Me.__nca358758f6d27e6cf4527293.Controls.Add(Me.__n4d7b3ef7300acf70c892d832)
        Me.__nca358758f6d27e6cf4527293.Controls.Add(Me.__nbeead77994cf573341ec17b5)
        Me.__nca358758f6d27e6cf4527293.Controls.Add(Me.__ne7cf46a078fed4fafd0b5e3a)
        Me.__nca358758f6d27e6cf4527293.Controls.Add(Me.__nef6cbd2161eaea7943ce8693)
        ' At x 4 and 1003 wide, the group box spans to x 1007 of the 1016-wide panel.
        Me.__nca358758f6d27e6cf4527293.Location = New System.Drawing.Point(4, 29)
        Me.__nca358758f6d27e6cf4527293.Name = "__nca358758f6d27e6cf4527293"
        Me.__nca358758f6d27e6cf4527293.Size = New System.Drawing.Size(1003, 355)
        Me.__nca358758f6d27e6cf4527293.TabIndex = 25
        ' TabStop False on a group box only removes the box itself from tabbing. Its child
        ' controls remain reachable.
        Me.__nca358758f6d27e6cf4527293.TabStop = False
        '
        '__nee9040f65c341855e070ff43
        '
        Me.__nee9040f65c341855e070ff43.AutoSize = True
        Me.__nee9040f65c341855e070ff43.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.__nee9040f65c341855e070ff43.ForeColor = System.Drawing.Color.Maroon
        ' This label sits at y 331, just below the left grid's bottom edge at 0 + 302, and on the
        ' same line as the help-desk labels on the right.
        Me.__nee9040f65c341855e070ff43.Location = New System.Drawing.Point(6, 331)
        Me.__nee9040f65c341855e070ff43.Name = "__nee9040f65c341855e070ff43"
        Me.__nee9040f65c341855e070ff43.Size = New System.Drawing.Size(97, 16)
        Me.__nee9040f65c341855e070ff43.TabIndex = 27
        Me.__nee9040f65c341855e070ff43.Tag = ""
        Me.__nee9040f65c341855e070ff43.Text = "Grid Preview"
        '
        '__nf299791cddd3d6664f667084
        '
        Me.__nf299791cddd3d6664f667084.AllowUserToAddRows = False
        ' With both flags off, the grid shows no blank new-row line, and the Delete key does not
        ' remove rows. Rows can only appear or vanish through code, for example code behind the
        ' Add and Delete button columns.
        Me.__nf299791cddd3d6664f667084.AllowUserToDeleteRows = False
        ' Cell style precedence runs: cell style, row style, alternating-rows style on odd-indexed
        ' rows, rows default, column default, grid default. Odd rows here therefore take Calibri 9
        ' in black, which wins over every column style. Row 1 draws at 9 points while row 0 draws
        ' at 9.75.
        DataGridViewCellStyle77.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(255, Byte))
        DataGridViewCellStyle77.ForeColor = System.Drawing.Color.Black
        Me.__nf299791cddd3d6664f667084.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle77
        ' ChangeEscape and the three data properties below belong to GenericDataGridView. They are
        ' left False or Nothing in this initialization.
        Me.__nf299791cddd3d6664f667084.ChangeEscape = False
        Me.__nf299791cddd3d6664f667084.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        ' Header text wraps, and the header height auto-sizes just after this. Long captions
        ' therefore grow the header row downward instead of being clipped at the column width.
        DataGridViewCellStyle78.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle78.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle78.Font = New System.Drawing.Font("Calibri", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(255, Byte))
        DataGridViewCellStyle78.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle78.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle78.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle78.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.__nf299791cddd3d6664f667084.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle78
        Me.__nf299791cddd3d6664f667084.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        ' AddRange fixes column indexes: 0 checkbox, 1 Number, 2 Name, 3 Add, 4 Delete, then the
        ' hidden columns from 5 Table Name through 21 Formula, and 22 bez. Any lookup by index
        ' depends on this order. The hidden columns still hold per-row values, so rows can carry
        ' field metadata without showing it.
        Me.__nf299791cddd3d6664f667084.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.__ne8546cc76760ca144478fd5a, Me.__n988af319139bfea146ca2abd, Me.__nd2b626dae0c97499d0cc2bdc, Me.__n76041893ded822cad95e7825, Me.__nd26b715881de3752c4e857a1, Me.__n5c6037e17112ad2502ced33a, Me.__necabcf9456f655b8133caeb0, Me.__na8b1b4fe0930de4baff9b552, Me.__n75046585de3d1d05fdf793a3, Me.__n57a811f1ed181bb2fd2786c1, Me.__ndf5a59a3fc11519aaa5e9566, Me.__n4e354948009000152409650b, Me.__ndffc5883aeb580c84ea339b2, Me.__n8d7f7d4d96368539325e532f, Me.__nbd6e29718aa3b7dd0d1df56c, Me.__na352b1a99ea9f8e7a2db9014, Me.__n730cf5cef8fe9097fe1f450c, Me.__nddc33e37775dda87f02e504e, Me.__n951a5261ad98036aba4de65a, Me.__n4a095b18e3bbcbddb68389e0, Me.__n34d9ef9208d1b26bc3c7c614, Me.__n3da5c199770b6698291ece54, Me.bez})
        Me.__nf299791cddd3d6664f667084.DataColumns = Nothing
        Me.__nf299791cddd3d6664f667084.DataColumnsTable = Nothing
        Me.__nf299791cddd3d6664f667084.DataConnection = Nothing
        ' The grid default sets blue text at 11 points, but the rows-default style below overrides
        ' its font and alignment for every data cell. Blue survives only on even rows in a column
        ' with no ForeColor of its own, such as the Delete column.
        DataGridViewCellStyle79.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle79.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle79.Font = New System.Drawing.Font("Calibri", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(255, Byte))
        DataGridViewCellStyle79.ForeColor = System.Drawing.Color.Blue
        DataGridViewCellStyle79.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle79.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle79.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.__nf299791cddd3d6664f667084.DefaultCellStyle = DataGridViewCellStyle79
        Me.__nf299791cddd3d6664f667084.Location = New System.Drawing.Point(0, 0)
        ' MultiSelect False limits the selection to one cell or row at a time. Code that reads the
        ' selected item sees at most one.
        Me.__nf299791cddd3d6664f667084.MultiSelect = False
        Me.__nf299791cddd3d6664f667084.Name = "__nf299791cddd3d6664f667084"
        DataGridViewCellStyle80.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle80.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle80.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(255, Byte))
        DataGridViewCellStyle80.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle80.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle80.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle80.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.__nf299791cddd3d6664f667084.RowHeadersDefaultCellStyle = DataGridViewCellStyle80
        ' With row headers hidden, the row-header style just above has no visible effect, though
        ' it stays attached.
        Me.__nf299791cddd3d6664f667084.RowHeadersVisible = False
        ' The rows default applies centered 9.75-point Calibri to every data cell. It ranks above
        ' column styles, so column fonts such as the Name column's 9.75 never take effect on even
        ' rows.
        DataGridViewCellStyle81.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle81.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(255, Byte))
        ' NullValue Nothing makes a cell holding DBNull or Nothing display as empty, instead of
        ' showing a placeholder.
        DataGridViewCellStyle81.NullValue = Nothing
        Me.__nf299791cddd3d6664f667084.RowsDefaultCellStyle = DataGridViewCellStyle81
        ' The grid fills 449 by 302 from the group box's top-left corner. The right grid starts at
        ' x 452, leaving a 3-pixel gap between the two.
        Me.__nf299791cddd3d6664f667084.Size = New System.Drawing.Size(449, 302)
        Me.__nf299791cddd3d6664f667084.TabIndex = 1
        '
        '__ne8546cc76760ca144478fd5a
        '
        DataGridViewCellStyle82.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle82.ForeColor = System.Drawing.Color.Black
        ' NullValue False draws the checkbox cell unchecked when the cell holds no value. A
        ' freshly added row therefore shows an empty box, not an indeterminate one.
        DataGridViewCellStyle82.NullValue = False
        Me.__ne8546cc76760ca144478fd5a.DefaultCellStyle = DataGridViewCellStyle82
        ' Frozen columns stay in place during horizontal scrolling, and WinForms freezes every
        ' column to the left of a frozen one. The checkbox, Number, Name and Add columns form the
        ' frozen block.
        Me.__ne8546cc76760ca144478fd5a.Frozen = True
        Me.__ne8546cc76760ca144478fd5a.HeaderText = ""
        Me.__ne8546cc76760ca144478fd5a.Name = "__ne8546cc76760ca144478fd5a"
        Me.__ne8546cc76760ca144478fd5a.Width = 30
        '
        '__n988af319139bfea146ca2abd
        '
        DataGridViewCellStyle83.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle83.Font = New System.Drawing.Font("Calibri", 9.75!)
        DataGridViewCellStyle83.ForeColor = System.Drawing.Color.Black
        Me.__n988af319139bfea146ca2abd.DefaultCellStyle = DataGridViewCellStyle83
        Me.__n988af319139bfea146ca2abd.Frozen = True
        Me.__n988af319139bfea146ca2abd.HeaderText = "Number"
        Me.__n988af319139bfea146ca2abd.Name = "__n988af319139bfea146ca2abd"
        ' Number and Name are read-only in this grid but editable in the right-hand grid, where no
        ' ReadOnly is set.
        Me.__n988af319139bfea146ca2abd.ReadOnly = True
        Me.__n988af319139bfea146ca2abd.Width = 40
        '
        '__nd2b626dae0c97499d0cc2bdc
        '
        DataGridViewCellStyle84.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle84.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(255, Byte))
        DataGridViewCellStyle84.ForeColor = System.Drawing.Color.Black
        Me.__nd2b626dae0c97499d0cc2bdc.DefaultCellStyle = DataGridViewCellStyle84
        Me.__nd2b626dae0c97499d0cc2bdc.Frozen = True
        Me.__nd2b626dae0c97499d0cc2bdc.HeaderText = "Name"
        Me.__nd2b626dae0c97499d0cc2bdc.Name = "__nd2b626dae0c97499d0cc2bdc"
        Me.__nd2b626dae0c97499d0cc2bdc.ReadOnly = True
        ' The frozen widths add up to 30 + 40 + 185 + 100 = 355, because the Add column keeps the
        ' default width of 100. That leaves 94 of the grid's 449 pixels for the 60-wide Delete
        ' column and scrolling.
        Me.__nd2b626dae0c97499d0cc2bdc.Width = 185
        '
        '__n76041893ded822cad95e7825
        '
        DataGridViewCellStyle85.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle85.Font = New System.Drawing.Font("Calibri", 9.75!)
        DataGridViewCellStyle85.ForeColor = System.Drawing.Color.Black
        Me.__n76041893ded822cad95e7825.DefaultCellStyle = DataGridViewCellStyle85
        ' Add is the last frozen column. Delete, at index 4, is not frozen, so it is the first
        ' column to scroll horizontally.
        Me.__n76041893ded822cad95e7825.Frozen = True
        Me.__n76041893ded822cad95e7825.HeaderText = "Add"
        Me.__n76041893ded822cad95e7825.Name = "__n76041893ded822cad95e7825"
        Me.__n76041893ded822cad95e7825.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.__n76041893ded822cad95e7825.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.__n76041893ded822cad95e7825.Text = "Add"
        ' With UseColumnTextForButtonValue, every button cell shows "Add" whatever value the cell
        ' holds. Clicks can only be told apart by column, not by caption.
        Me.__n76041893ded822cad95e7825.UseColumnTextForButtonValue = True
        '
        '__nd26b715881de3752c4e857a1
        '
        DataGridViewCellStyle86.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        ' This style sets only alignment. On even rows the Delete button's text therefore falls
        ' through to the grid default's blue, while on odd rows the alternating style makes it
        ' black.
        Me.__nd26b715881de3752c4e857a1.DefaultCellStyle = DataGridViewCellStyle86
        Me.__nd26b715881de3752c4e857a1.HeaderText = "Delete"
        Me.__nd26b715881de3752c4e857a1.Name = "__nd26b715881de3752c4e857a1"
        Me.__nd26b715881de3752c4e857a1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        ' Automatic sort mode lets a header click reorder the rows by this column. Index-based row
        ' references taken before a click no longer point at the same data afterwards.
        Me.__nd26b715881de3752c4e857a1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.__nd26b715881de3752c4e857a1.Text = "Delete"
        Me.__nd26b715881de3752c4e857a1.UseColumnTextForButtonValue = True
        Me.__nd26b715881de3752c4e857a1.Width = 60
        '
        '__n5c6037e17112ad2502ced33a
        '
        Me.__n5c6037e17112ad2502ced33a.HeaderText = "Table Name"
        ' The hidden data columns use readable Names equal to their headers. This lets them be
        ' found by name, for example "Table Name", "Line Number" or "Valid From", instead of by
        ' position.
        Me.__n5c6037e17112ad2502ced33a.Name = "Table Name"
        Me.__n5c6037e17112ad2502ced33a.Visible = False
        '
        '__necabcf9456f655b8133caeb0
        '
        Me.__necabcf9456f655b8133caeb0.HeaderText = "Field Name"
        Me.__necabcf9456f655b8133caeb0.Name = "Field Name"
        Me.__necabcf9456f655b8133caeb0.Visible = False
        '
        '__na8b1b4fe0930de4baff9b552
        '
        Me.__na8b1b4fe0930de4baff9b552.HeaderText = "Line Number"
        Me.__na8b1b4fe0930de4baff9b552.Name = "Line Number"
        Me.__na8b1b4fe0930de4baff9b552.Visible = False
        '
        '__n75046585de3d1d05fdf793a3
        '
        Me.__n75046585de3d1d05fdf793a3.HeaderText = "Label IN"
        Me.__n75046585de3d1d05fdf793a3.Name = "Label IN"
        Me.__n75046585de3d1d05fdf793a3.Visible = False
        '
        '__n57a811f1ed181bb2fd2786c1
        '
        Me.__n57a811f1ed181bb2fd2786c1.HeaderText = "Label EN"
        Me.__n57a811f1ed181bb2fd2786c1.Name = "Label EN"
        Me.__n57a811f1ed181bb2fd2786c1.Visible = False
        '
        '__ndf5a59a3fc11519aaa5e9566
        '
        Me.__ndf5a59a3fc11519aaa5e9566.HeaderText = "Date Type"
        Me.__ndf5a59a3fc11519aaa5e9566.Name = "Date Type"
        Me.__ndf5a59a3fc11519aaa5e9566.Visible = False
        '
        '__n4e354948009000152409650b
        '
        Me.__n4e354948009000152409650b.HeaderText = "Data Type"
        Me.__n4e354948009000152409650b.Name = "Data Type"
        Me.__n4e354948009000152409650b.Visible = False
        '
        '__ndffc5883aeb580c84ea339b2
        '
        Me.__ndffc5883aeb580c84ea339b2.HeaderText = "N."
        Me.__ndffc5883aeb580c84ea339b2.Name = "N."
        Me.__ndffc5883aeb580c84ea339b2.Visible = False
        '
        '__n8d7f7d4d96368539325e532f
        '
        Me.__n8d7f7d4d96368539325e532f.HeaderText = "Valid From"
        Me.__n8d7f7d4d96368539325e532f.Name = "Valid From"
        Me.__n8d7f7d4d96368539325e532f.Visible = False
        '
        '__nbd6e29718aa3b7dd0d1df56c
        '
        Me.__nbd6e29718aa3b7dd0d1df56c.HeaderText = "Valid To"
        Me.__nbd6e29718aa3b7dd0d1df56c.Name = "Valid To"
        Me.__nbd6e29718aa3b7dd0d1df56c.Visible = False
        '
        '__na352b1a99ea9f8e7a2db9014
        '
        Me.__na352b1a99ea9f8e7a2db9014.HeaderText = "Related Form"
        Me.__na352b1a99ea9f8e7a2db9014.Name = "Related Form"
        Me.__na352b1a99ea9f8e7a2db9014.Visible = False
        '
        '__n730cf5cef8fe9097fe1f450c
        '
        Me.__n730cf5cef8fe9097fe1f450c.HeaderText = "Related Table"
        Me.__n730cf5cef8fe9097fe1f450c.Name = "Related Table"
        Me.__n730cf5cef8fe9097fe1f450c.Visible = False
        '
        '__nddc33e37775dda87f02e504e
        '
        Me.__nddc33e37775dda87f02e504e.HeaderText = "Related Field"
        Me.__nddc33e37775dda87f02e504e.Name = "Related Field"
        Me.__nddc33e37775dda87f02e504e.Visible = False
        '
        '__n951a5261ad98036aba4de65a
        '
        Me.__n951a5261ad98036aba4de65a.HeaderText = "Related Label"
        Me.__n951a5261ad98036aba4de65a.Name = "Related Label"
        Me.__n951a5261ad98036aba4de65a.Visible = False
        '
        '__n4a095b18e3bbcbddb68389e0
        '
        Me.__n4a095b18e3bbcbddb68389e0.HeaderText = "Function"
        ' The Function column alone among the hidden data columns keeps its field name as its
        ' Name. A lookup by the name "Function" in this grid therefore finds no column.
        Me.__n4a095b18e3bbcbddb68389e0.Name = "__n4a095b18e3bbcbddb68389e0"
        Me.__n4a095b18e3bbcbddb68389e0.Visible = False
        '
        '__n34d9ef9208d1b26bc3c7c614
        '
        Me.__n34d9ef9208d1b26bc3c7c614.HeaderText = "Concat"
        Me.__n34d9ef9208d1b26bc3c7c614.Name = "Concat"
        Me.__n34d9ef9208d1b26bc3c7c614.Visible = False
        '
        '__n3da5c199770b6698291ece54
        '
        Me.__n3da5c199770b6698291ece54.HeaderText = "Formula"
        Me.__n3da5c199770b6698291ece54.Name = "Formula"
        Me.__n3da5c199770b6698291ece54.Visible = False
        '
        'bez
        '
        Me.bez.HeaderText = "Based On"
        ' The hidden calendar column's Name is "bez", while its header reads "Based On". Lookups
        ' must use "bez".
        Me.bez.Name = "bez"
        Me.bez.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.bez.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.bez.Visible = False
        '
        '__nc79b932e1e1da3c0e098e5ad
        '
        Me.__nc79b932e1e1da3c0e098e5ad.AutoSize = True
        ' "Help Desk 1:" sits at (747, 333) in maroon. The empty red label at (834, 333) sits to
        ' its right on the same line.
        Me.__nc79b932e1e1da3c0e098e5ad.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.__nc79b932e1e1da3c0e098e5ad.ForeColor = System.Drawing.Color.Maroon
        Me.__nc79b932e1e1da3c0e098e5ad.Location = New System.Drawing.Point(747, 333)
        Me.__nc79b932e1e1da3c0e098e5ad.Name = "__nc79b932e1e1da3c0e098e5ad"
        Me.__nc79b932e1e1da3c0e098e5ad.Size = New System.Drawing.Size(87, 16)
        Me.__nc79b932e1e1da3c0e098e5ad.TabIndex = 26
        Me.__nc79b932e1e1da3c0e098e5ad.Tag = ""
        Me.__nc79b932e1e1da3c0e098e5ad.Text = "Help Desk 1:"
        '
        '__n9652595f37edd08c51dfa265
        '
        Me.__n9652595f37edd08c51dfa265.AutoSize = True
        Me.__n9652595f37edd08c51dfa265.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.__n9652595f37edd08c51dfa265.ForeColor = System.Drawing.Color.Red
        ' The five red labels stack at x 834, at y 210, 241, 272, 299 and 333, beside the content
        ' rows. All start with empty text. Because AutoSize is on, an empty label shrinks to no
        ' visible width despite its 150-pixel design size.
        Me.__n9652595f37edd08c51dfa265.Location = New System.Drawing.Point(834, 333)
        Me.__n9652595f37edd08c51dfa265.Name = "__n9652595f37edd08c51dfa265"
        Me.__n9652595f37edd08c51dfa265.Size = New System.Drawing.Size(150, 16)
        Me.__n9652595f37edd08c51dfa265.TabIndex = 24
        Me.__n9652595f37edd08c51dfa265.Text = ""
        '
        '__nffe679bb831c95b67dc17819
        '
        Me.__nffe679bb831c95b67dc17819.AutoSize = True
        Me.__nffe679bb831c95b67dc17819.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.__nffe679bb831c95b67dc17819.ForeColor = System.Drawing.Color.Red
        Me.__nffe679bb831c95b67dc17819.Location = New System.Drawing.Point(834, 299)
        Me.__nffe679bb831c95b67dc17819.Name = "__nffe679bb831c95b67dc17819"
        Me.__nffe679bb831c95b67dc17819.Size = New System.Drawing.Size(150, 16)
        Me.__nffe679bb831c95b67dc17819.TabIndex = 21
        Me.__nffe679bb831c95b67dc17819.Text = ""
        '
        '__n36a9e7f1c95b82ffb99743e0
        '
        Me.__n36a9e7f1c95b82ffb99743e0.AutoSize = True
        Me.__n36a9e7f1c95b82ffb99743e0.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.__n36a9e7f1c95b82ffb99743e0.ForeColor = System.Drawing.Color.Red
        Me.__n36a9e7f1c95b82ffb99743e0.Location = New System.Drawing.Point(834, 272)
        Me.__n36a9e7f1c95b82ffb99743e0.Name = "__n36a9e7f1c95b82ffb99743e0"
        Me.__n36a9e7f1c95b82ffb99743e0.Size = New System.Drawing.Size(150, 16)
        Me.__n36a9e7f1c95b82ffb99743e0.TabIndex = 23
        Me.__n36a9e7f1c95b82ffb99743e0.Text = ""
        '
        '__na12871fee210fb8619291eae
        '
        Me.__na12871fee210fb8619291eae.AutoSize = True
        Me.__na12871fee210fb8619291eae.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.__na12871fee210fb8619291eae.ForeColor = System.Drawing.Color.Red
        Me.__na12871fee210fb8619291eae.Location = New System.Drawing.Point(834, 241)
        Me.__na12871fee210fb8619291eae.Name = "__na12871fee210fb8619291eae"
        Me.__na12871fee210fb8619291eae.Size = New System.Drawing.Size(150, 16)
        Me.__na12871fee210fb8619291eae.TabIndex = 22
        Me.__na12871fee210fb8619291eae.Text = ""
        '
        '__n50cff72c8e550546d661ec23
        '
        Me.__n50cff72c8e550546d661ec23.AutoSize = True
        Me.__n50cff72c8e550546d661ec23.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.__n50cff72c8e550546d661ec23.ForeColor = System.Drawing.Color.Red
        Me.__n50cff72c8e550546d661ec23.Location = New System.Drawing.Point(834, 210)
        Me.__n50cff72c8e550546d661ec23.Name = "__n50cff72c8e550546d661ec23"
        Me.__n50cff72c8e550546d661ec23.Size = New System.Drawing.Size(150, 16)
        Me.__n50cff72c8e550546d661ec23.TabIndex = 20
        Me.__n50cff72c8e550546d661ec23.Text = ""
        '
        '__n2f0fd1e89b8de1d57292742e
        '
        Me.__n2f0fd1e89b8de1d57292742e.BackColor = System.Drawing.Color.White
        ' Both tooltips get identical settings. The CType values are Long colour codes passed to
        ' the WebControl tooltip, and TipText and Title stay Nothing, so no content exists until
        ' code assigns it.
        BalloonToolTip5.BackColor = CType(-1, Long)
        BalloonToolTip5.Centered = False
        ' DelayTime 700 and VisibleTime 3000 are the tooltip's timing values, in whatever units
        ' CBalloonToolTip uses.
        BalloonToolTip5.DelayTime = 700
        BalloonToolTip5.ForeColor = CType(-2147483640, Long)
        BalloonToolTip5.Icon = WebControl.CBalloonToolTip.ttIconType.None
        BalloonToolTip5.PopupOnDemand = False
        BalloonToolTip5.Style = WebControl.CBalloonToolTip.ttStyleEnum.Fancy
        BalloonToolTip5.TipFont = Nothing
        BalloonToolTip5.TipText = Nothing
        BalloonToolTip5.Title = Nothing
        BalloonToolTip5.VisibleTime = 3000
        Me.__n2f0fd1e89b8de1d57292742e.BaloonToolTip = BalloonToolTip5
        ' DropDownList allows only listed entries to be chosen, with no free typing. The selected
        ' value is therefore always one of the loaded items, or nothing while the list is empty.
        Me.__n2f0fd1e89b8de1d57292742e.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.__n2f0fd1e89b8de1d57292742e.EnterColor = System.Drawing.Color.Lavender
        Me.__n2f0fd1e89b8de1d57292742e.EnterForeColor = System.Drawing.Color.Black
        Me.__n2f0fd1e89b8de1d57292742e.ForeColor = System.Drawing.Color.Black
        Me.__n2f0fd1e89b8de1d57292742e.FormattingEnabled = True
        Me.__n2f0fd1e89b8de1d57292742e.LeaveColor = System.Drawing.Color.White
        Me.__n2f0fd1e89b8de1d57292742e.LeaveForeColor = System.Drawing.Color.Black
        ' The duration combo at (113, 184) is 710 wide, so it ends at x 823. That stops just short
        ' of the red status labels at 834.
        Me.__n2f0fd1e89b8de1d57292742e.Location = New System.Drawing.Point(113, 184)
        Me.__n2f0fd1e89b8de1d57292742e.Name = "__n2f0fd1e89b8de1d57292742e"
        Me.__n2f0fd1e89b8de1d57292742e.Size = New System.Drawing.Size(710, 21)
        Me.__n2f0fd1e89b8de1d57292742e.TabIndex = 19
        '
        '__n7cb7c4547cf2653590d7a9ac
        '
        Me.__n7cb7c4547cf2653590d7a9ac.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.__n7cb7c4547cf2653590d7a9ac.Location = New System.Drawing.Point(6, 186)
        Me.__n7cb7c4547cf2653590d7a9ac.Name = "__n7cb7c4547cf2653590d7a9ac"
        Me.__n7cb7c4547cf2653590d7a9ac.Size = New System.Drawing.Size(105, 16)
        Me.__n7cb7c4547cf2653590d7a9ac.TabIndex = 18
        ' Labels carry Tag strings "@LocalText" or "Starting", while other controls have an empty
        ' or no Tag. A comparison against these Tags must match the exact text, including the
        ' leading @.
        Me.__n7cb7c4547cf2653590d7a9ac.Tag = "@LocalText"
        Me.__n7cb7c4547cf2653590d7a9ac.Text = "Duration Type"
        '
        '__n8f11b05da785e43e713d0377
        '
        Me.__n8f11b05da785e43e713d0377.BackColor = System.Drawing.Color.White
        BalloonToolTip1.BackColor = CType(-1, Long)
        BalloonToolTip1.Centered = False
        BalloonToolTip1.DelayTime = 700
        BalloonToolTip1.ForeColor = CType(-2147483640, Long)
        BalloonToolTip1.Icon = WebControl.CBalloonToolTip.ttIconType.None
        BalloonToolTip1.PopupOnDemand = False
        BalloonToolTip1.Style = WebControl.CBalloonToolTip.ttStyleEnum.Fancy
        BalloonToolTip1.TipFont = Nothing
        BalloonToolTip1.TipText = Nothing
        BalloonToolTip1.Title = Nothing
        BalloonToolTip1.VisibleTime = 3000
        Me.__n8f11b05da785e43e713d0377.BaloonToolTip = BalloonToolTip1
        Me.__n8f11b05da785e43e713d0377.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.__n8f11b05da785e43e713d0377.EnterColor = System.Drawing.Color.Lavender
        Me.__n8f11b05da785e43e713d0377.EnterForeColor = System.Drawing.Color.Black
        Me.__n8f11b05da785e43e713d0377.ForeColor = System.Drawing.Color.Black
        Me.__n8f11b05da785e43e713d0377.FormattingEnabled = True
        Me.__n8f11b05da785e43e713d0377.LeaveColor = System.Drawing.Color.White
        Me.__n8f11b05da785e43e713d0377.LeaveForeColor = System.Drawing.Color.Black
        Me.__n8f11b05da785e43e713d0377.Location = New System.Drawing.Point(113, 157)
        Me.__n8f11b05da785e43e713d0377.Name = "__n8f11b05da785e43e713d0377"
        ' The currency combo is only 204 wide, against 710 for the duration combo and the text
        ' box. It ends at x 317.
        Me.__n8f11b05da785e43e713d0377.Size = New System.Drawing.Size(204, 21)
        Me.__n8f11b05da785e43e713d0377.TabIndex = 17
        '
        '__n452ba1ddef80246c48be7690
        '
        Me.__n452ba1ddef80246c48be7690.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.__n452ba1ddef80246c48be7690.Location = New System.Drawing.Point(6, 159)
        Me.__n452ba1ddef80246c48be7690.Name = "__n452ba1ddef80246c48be7690"
        Me.__n452ba1ddef80246c48be7690.Size = New System.Drawing.Size(105, 16)
        Me.__n452ba1ddef80246c48be7690.TabIndex = 16
        Me.__n452ba1ddef80246c48be7690.Tag = "@LocalText"
        Me.__n452ba1ddef80246c48be7690.Text = "Currency Code"
        '
        '__n68aa2e2ee5dff96e3355e6c7
        '
        Me.__n68aa2e2ee5dff96e3355e6c7.Checked = False
        ' ShowCheckBox with Checked False shows the date greyed out as not set, though Value still
        ' returns a date. Code must test Checked to know whether a date was chosen. Enabled False
        ' also stops the user changing either part.
        Me.__n68aa2e2ee5dff96e3355e6c7.Enabled = False
        Me.__n68aa2e2ee5dff96e3355e6c7.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.__n68aa2e2ee5dff96e3355e6c7.Location = New System.Drawing.Point(113, 39)
        Me.__n68aa2e2ee5dff96e3355e6c7.Name = "__n68aa2e2ee5dff96e3355e6c7"
        ' The date picker sits at (113, 39) on the "Table" row, not beside the "Start Date" or
        ' "End Date" labels at y 107 and 133.
        Me.__n68aa2e2ee5dff96e3355e6c7.ShowCheckBox = True
        Me.__n68aa2e2ee5dff96e3355e6c7.Size = New System.Drawing.Size(107, 20)
        Me.__n68aa2e2ee5dff96e3355e6c7.TabIndex = 28
        '
        '__n58f7b0780592032e4d8602a3
        '
        Me.__n58f7b0780592032e4d8602a3.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.__n58f7b0780592032e4d8602a3.Location = New System.Drawing.Point(6, 133)
        Me.__n58f7b0780592032e4d8602a3.Name = "__n58f7b0780592032e4d8602a3"
        Me.__n58f7b0780592032e4d8602a3.Size = New System.Drawing.Size(105, 16)
        Me.__n58f7b0780592032e4d8602a3.TabIndex = 14
        Me.__n58f7b0780592032e4d8602a3.Tag = "@LocalText"
        Me.__n58f7b0780592032e4d8602a3.Text = "End Date"
        '
        '__n77adfc95029e73b173f60e55
        '
        Me.__n77adfc95029e73b173f60e55.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.Default
        Me.__n77adfc95029e73b173f60e55.BackColor = System.Drawing.Color.White
        Me.__n77adfc95029e73b173f60e55.Backcolor1 = System.Drawing.Color.White
        Me.__n77adfc95029e73b173f60e55.ConnectToListView = False
        Me.__n77adfc95029e73b173f60e55.CustomInputTypeString = Nothing
        ' The text box starts disabled, so it cannot be typed into until code enables it.
        Me.__n77adfc95029e73b173f60e55.Enabled = False
        Me.__n77adfc95029e73b173f60e55.EnterColor = System.Drawing.Color.White
        Me.__n77adfc95029e73b173f60e55.EnterFocusColor = System.Drawing.Color.Lavender
        Me.__n77adfc95029e73b173f60e55.EnterForeColor = System.Drawing.Color.Black
        Me.__n77adfc95029e73b173f60e55.ForeColor = System.Drawing.Color.Black
        Me.__n77adfc95029e73b173f60e55.HelpString = ""
        ' The varchar input type, the zero Max and Min, and MandatoryField False are WebTextBox
        ' settings. They are left at these values here, so no range or required-field rule is
        ' configured in this file.
        Me.__n77adfc95029e73b173f60e55.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.varchar
        Me.__n77adfc95029e73b173f60e55.IsValidated = False
        Me.__n77adfc95029e73b173f60e55.LeaveColor = System.Drawing.Color.White
        Me.__n77adfc95029e73b173f60e55.LeaveFocusColor = System.Drawing.Color.White
        Me.__n77adfc95029e73b173f60e55.LeaveForeColor = System.Drawing.Color.Black
        Me.__n77adfc95029e73b173f60e55.ListView = Nothing
        Me.__n77adfc95029e73b173f60e55.Location = New System.Drawing.Point(113, 131)
        Me.__n77adfc95029e73b173f60e55.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.__n77adfc95029e73b173f60e55.MandatoryField = False
        Me.__n77adfc95029e73b173f60e55.Max = CType(0, Short)
        Me.__n77adfc95029e73b173f60e55.Min = CType(0, Short)
        Me.__n77adfc95029e73b173f60e55.Name = "__n77adfc95029e73b173f60e55"
        Me.__n77adfc95029e73b173f60e55.OnEnterBackMoveFocus = False
        Me.__n77adfc95029e73b173f60e55.OnLeftRightMoveFocus = False
        Me.__n77adfc95029e73b173f60e55.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.[true]
        Me.__n77adfc95029e73b173f60e55.RegularExpression = Nothing
        Me.__n77adfc95029e73b173f60e55.RegularExpressionErrorMessage = Nothing
        Me.__n77adfc95029e73b173f60e55.SearchColumnIndex = 0
        Me.__n77adfc95029e73b173f60e55.ShowHelp = False
        Me.__n77adfc95029e73b173f60e55.ShowMessage = True
        Me.__n77adfc95029e73b173f60e55.Size = New System.Drawing.Size(710, 20)
        ' TabIndex 0 makes the text box first in tab order within the group box, ahead of labels
        ' and combos with higher indexes. While it is disabled, the focus skips past it.
        Me.__n77adfc95029e73b173f60e55.TabIndex = 0
        '
        '__nbd4fc42a21f1f860a1030e6e
        '
        Me.__nbd4fc42a21f1f860a1030e6e.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.__nbd4fc42a21f1f860a1030e6e.Location = New System.Drawing.Point(6, 107)
        Me.__nbd4fc42a21f1f860a1030e6e.Name = "__nbd4fc42a21f1f860a1030e6e"
        Me.__nbd4fc42a21f1f860a1030e6e.Size = New System.Drawing.Size(105, 16)
        Me.__nbd4fc42a21f1f860a1030e6e.TabIndex = 12
        Me.__nbd4fc42a21f1f860a1030e6e.Tag = "@LocalText"
        Me.__nbd4fc42a21f1f860a1030e6e.Text = "Start Date"
        '
        '__n1f18d650d205d71d934c3646
        '
        Me.__n1f18d650d205d71d934c3646.AutoSize = True
        Me.__n1f18d650d205d71d934c3646.Font = New System.Drawing.Font("Calibri", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        ' The "XBRL?" caption at (714, 10) sits above the right grid's top edge at y 29.
        Me.__n1f18d650d205d71d934c3646.Location = New System.Drawing.Point(714, 10)
        Me.__n1f18d650d205d71d934c3646.Name = "__n1f18d650d205d71d934c3646"
        Me.__n1f18d650d205d71d934c3646.Size = New System.Drawing.Size(61, 18)
        Me.__n1f18d650d205d71d934c3646.TabIndex = 25
        Me.__n1f18d650d205d71d934c3646.Text = "XBRL?"
        Me.__n1f18d650d205d71d934c3646.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '__ndc0e9c3658a1a3ed1ec94274
        '
        Me.__ndc0e9c3658a1a3ed1ec94274.AllowUserToAddRows = False
        ' As in the left grid, rows cannot be added or deleted by the user. Unlike the left grid,
        ' no column here is frozen or read-only.
        Me.__ndc0e9c3658a1a3ed1ec94274.AllowUserToDeleteRows = False
        ' This grid's alternating style keeps the same 9.75-point size as its rows default. Odd
        ' and even rows differ only by any colour the styles set, unlike the left grid's 9 against
        ' 9.75.
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(255, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        Me.__ndc0e9c3658a1a3ed1ec94274.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.__ndc0e9c3658a1a3ed1ec94274.ChangeEscape = False
        Me.__ndc0e9c3658a1a3ed1ec94274.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Calibri", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(255, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.__ndc0e9c3658a1a3ed1ec94274.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.__ndc0e9c3658a1a3ed1ec94274.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        ' Column indexes here: 0 checkbox, 1 Number, 2 Name, 3 Label, 4 Cell Type, 5 bdy, then
        ' hidden 6 Function, 7 Formula, 8 beb and 9 Function. The visible widths add to 30 + 40 +
        ' 185 + 80 + 80 + 90 = 505, which fits the 547-wide grid.
        Me.__ndc0e9c3658a1a3ed1ec94274.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.__nd4ea3fc5537ce615543ea44f, Me.__nb7586d310e5efb1b7d10a917, Me.__n7c2f2290b282a9630f38a244, Me.__nf94d7226f46fe9ddfec9f135, Me.__n70e34c863b2cd26829ca7eaf, Me.bdy, Me.__n7a53cc5deb60512f3dacacc7, Me.__nf9535535516e208e35e9c0e7, Me.beb, Me.__nad406961a6518e07ac4e4003})
        Me.__ndc0e9c3658a1a3ed1ec94274.DataColumns = Nothing
        Me.__ndc0e9c3658a1a3ed1ec94274.DataColumnsTable = Nothing
        Me.__ndc0e9c3658a1a3ed1ec94274.DataConnection = Nothing
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Calibri", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(255, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Blue
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.__ndc0e9c3658a1a3ed1ec94274.DefaultCellStyle = DataGridViewCellStyle3
        ' Placed at (452, 29) and 547 by 302, the right grid spans to x 999 and y 331, ending
        ' level with the "Grid Preview" and help-desk line.
        Me.__ndc0e9c3658a1a3ed1ec94274.Location = New System.Drawing.Point(452, 29)
        Me.__ndc0e9c3658a1a3ed1ec94274.Name = "__ndc0e9c3658a1a3ed1ec94274"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(255, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.__ndc0e9c3658a1a3ed1ec94274.RowHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.__ndc0e9c3658a1a3ed1ec94274.RowHeadersVisible = False
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(255, Byte))
        DataGridViewCellStyle6.NullValue = Nothing
        Me.__ndc0e9c3658a1a3ed1ec94274.RowsDefaultCellStyle = DataGridViewCellStyle6
        Me.__ndc0e9c3658a1a3ed1ec94274.Size = New System.Drawing.Size(547, 302)
        Me.__ndc0e9c3658a1a3ed1ec94274.TabIndex = 1
        '
        '__nd4ea3fc5537ce615543ea44f
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.ForeColor = System.Drawing.Color.Black
        ' As in the left grid, an empty checkbox cell draws unchecked.
        DataGridViewCellStyle7.NullValue = False
        Me.__nd4ea3fc5537ce615543ea44f.DefaultCellStyle = DataGridViewCellStyle7
        Me.__nd4ea3fc5537ce615543ea44f.HeaderText = ""
        Me.__nd4ea3fc5537ce615543ea44f.Name = "__nd4ea3fc5537ce615543ea44f"
        Me.__nd4ea3fc5537ce615543ea44f.Width = 30
        '
        '__nb7586d310e5efb1b7d10a917
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(255, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.Black
        Me.__nb7586d310e5efb1b7d10a917.DefaultCellStyle = DataGridViewCellStyle8
        Me.__nb7586d310e5efb1b7d10a917.HeaderText = "Number"
        Me.__nb7586d310e5efb1b7d10a917.Name = "__nb7586d310e5efb1b7d10a917"
        ' Number and Name have no ReadOnly here, so users can edit them directly in this grid.
        Me.__nb7586d310e5efb1b7d10a917.Width = 40
        '
        '__n7c2f2290b282a9630f38a244
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(255, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.Color.Black
        Me.__n7c2f2290b282a9630f38a244.DefaultCellStyle = DataGridViewCellStyle9
        Me.__n7c2f2290b282a9630f38a244.HeaderText = "Name"
        Me.__n7c2f2290b282a9630f38a244.Name = "__n7c2f2290b282a9630f38a244"
        Me.__n7c2f2290b282a9630f38a244.Width = 185
        '
        '__nf94d7226f46fe9ddfec9f135
        '
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle10.ForeColor = System.Drawing.Color.Black
        Me.__nf94d7226f46fe9ddfec9f135.DefaultCellStyle = DataGridViewCellStyle10
        Me.__nf94d7226f46fe9ddfec9f135.HeaderText = "Label"
        ' Name "Label" gives this column a readable key. Its header matches the first Cell Type
        ' choice, but the two are unrelated properties.
        Me.__nf94d7226f46fe9ddfec9f135.Name = "Label"
        Me.__nf94d7226f46fe9ddfec9f135.Width = 80
        '
        '__n70e34c863b2cd26829ca7eaf
        '
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Calibri", 9.75!)
        DataGridViewCellStyle11.ForeColor = System.Drawing.Color.Black
        Me.__n70e34c863b2cd26829ca7eaf.DefaultCellStyle = DataGridViewCellStyle11
        Me.__n70e34c863b2cd26829ca7eaf.HeaderText = "Cell Type"
        ' Cell Type values must equal one of "Label", "Text" or "Combo" exactly. A
        ' DataGridViewComboBoxCell holding any other value raises the grid's DataError event when
        ' it is drawn.
        Me.__n70e34c863b2cd26829ca7eaf.Items.AddRange(New Object() {"Label", "Text", "Combo"})
        Me.__n70e34c863b2cd26829ca7eaf.Name = "__n70e34c863b2cd26829ca7eaf"
        Me.__n70e34c863b2cd26829ca7eaf.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.__n70e34c863b2cd26829ca7eaf.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.__n70e34c863b2cd26829ca7eaf.Width = 80
        '
        'bdy
        '
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle12.ForeColor = System.Drawing.Color.Black
        Me.bdy.DefaultCellStyle = DataGridViewCellStyle12
        ' bdy is the only visible calendar column, 90 wide, and is captioned "Based On" like the
        ' hidden bez column of the left grid.
        Me.bdy.HeaderText = "Based On"
        Me.bdy.Name = "bdy"
        Me.bdy.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.bdy.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.bdy.Width = 90
        '
        '__n7a53cc5deb60512f3dacacc7
        '
        DataGridViewCellStyle13.ForeColor = System.Drawing.Color.Black
        Me.__n7a53cc5deb60512f3dacacc7.DefaultCellStyle = DataGridViewCellStyle13
        Me.__n7a53cc5deb60512f3dacacc7.HeaderText = "Function"
        Me.__n7a53cc5deb60512f3dacacc7.Name = "__n7a53cc5deb60512f3dacacc7"
        ' This hidden Function column keeps its field name as Name. Of the two hidden Function
        ' columns in this grid, only the one at index 9 answers to the name "Function".
        Me.__n7a53cc5deb60512f3dacacc7.Visible = False
        '
        '__nf9535535516e208e35e9c0e7
        '
        DataGridViewCellStyle14.ForeColor = System.Drawing.Color.Black
        Me.__nf9535535516e208e35e9c0e7.DefaultCellStyle = DataGridViewCellStyle14
        Me.__nf9535535516e208e35e9c0e7.HeaderText = "Formula"
        ' Both grids name a hidden column "Formula". The names do not clash because each grid has
        ' its own column collection.
        Me.__nf9535535516e208e35e9c0e7.Name = "Formula"
        Me.__nf9535535516e208e35e9c0e7.Visible = False
        '
        'beb
        '
        DataGridViewCellStyle15.ForeColor = System.Drawing.Color.Black
        Me.beb.DefaultCellStyle = DataGridViewCellStyle15
        Me.beb.HeaderText = "EBA"
        ' Column beb's Name is "EBA", matching its header. Lookups by "beb" in this grid find
        ' nothing.
        Me.beb.Name = "EBA"
        Me.beb.Visible = False
        '
        '__nad406961a6518e07ac4e4003
        '
        DataGridViewCellStyle16.ForeColor = System.Drawing.Color.Black
        Me.__nad406961a6518e07ac4e4003.DefaultCellStyle = DataGridViewCellStyle16
        Me.__nad406961a6518e07ac4e4003.HeaderText = "Function"
        ' This column, at index 9, owns the Name "Function". The other Function column, at index
        ' 6, shares its header text but not its name.
        Me.__nad406961a6518e07ac4e4003.Name = "Function"
        Me.__nad406961a6518e07ac4e4003.Visible = False
        '
        '__nc555eab45d08845ae9f10d45
        '
        Me.__nc555eab45d08845ae9f10d45.AutoSize = True
        Me.__nc555eab45d08845ae9f10d45.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.__nc555eab45d08845ae9f10d45.Location = New System.Drawing.Point(6, 64)
        Me.__nc555eab45d08845ae9f10d45.Name = "__nc555eab45d08845ae9f10d45"
        Me.__nc555eab45d08845ae9f10d45.Size = New System.Drawing.Size(104, 16)
        Me.__nc555eab45d08845ae9f10d45.TabIndex = 7
        ' "Template Name" and the two other labels tagged "Starting" sit at the left edge, at y
        ' 13, 64 and 211.
        Me.__nc555eab45d08845ae9f10d45.Tag = "Starting"
        Me.__nc555eab45d08845ae9f10d45.Text = "Template Name"
        '
        '__n4a64a107f0cb32536e5bce6c
        '
        Me.__n4a64a107f0cb32536e5bce6c.AutoSize = True
        Me.__n4a64a107f0cb32536e5bce6c.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.__n4a64a107f0cb32536e5bce6c.Location = New System.Drawing.Point(113, 89)
        Me.__n4a64a107f0cb32536e5bce6c.Name = "__n4a64a107f0cb32536e5bce6c"
        Me.__n4a64a107f0cb32536e5bce6c.Size = New System.Drawing.Size(29, 16)
        Me.__n4a64a107f0cb32536e5bce6c.TabIndex = 8
        ' The "X/N" label at (113, 89) sits just below the radio-button box, which spans y 53 to
        ' 87.
        Me.__n4a64a107f0cb32536e5bce6c.Text = "X/N"
        '
        '__n9d1e0e2d9459d06523ad13e2
        '
        Me.__n9d1e0e2d9459d06523ad13e2.AutoSize = True
        Me.__n9d1e0e2d9459d06523ad13e2.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.__n9d1e0e2d9459d06523ad13e2.Location = New System.Drawing.Point(6, 13)
        Me.__n9d1e0e2d9459d06523ad13e2.Name = "__n9d1e0e2d9459d06523ad13e2"
        Me.__n9d1e0e2d9459d06523ad13e2.Size = New System.Drawing.Size(104, 16)
        Me.__n9d1e0e2d9459d06523ad13e2.TabIndex = 4
        Me.__n9d1e0e2d9459d06523ad13e2.Tag = "Starting"
        Me.__n9d1e0e2d9459d06523ad13e2.Text = "Table Name"
        '
        '__n4d7b3ef7300acf70c892d832
        '
        Me.__n4d7b3ef7300acf70c892d832.AutoSize = True
        Me.__n4d7b3ef7300acf70c892d832.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.__n4d7b3ef7300acf70c892d832.Location = New System.Drawing.Point(6, 36)
        Me.__n4d7b3ef7300acf70c892d832.Name = "__n4d7b3ef7300acf70c892d832"
        Me.__n4d7b3ef7300acf70c892d832.Size = New System.Drawing.Size(40, 16)
        Me.__n4d7b3ef7300acf70c892d832.TabIndex = 6
        Me.__n4d7b3ef7300acf70c892d832.Text = "Table"
        '
        '__nbeead77994cf573341ec17b5
        '
        Me.__nbeead77994cf573341ec17b5.Controls.Add(Me.__n2b4c342f5433ebe591a1da77)
        ' The two radio buttons share this box, so checking one clears the other. Neither sets
        ' Checked, so both start unchecked.
        Me.__nbeead77994cf573341ec17b5.Controls.Add(Me.__n01ba4719c80b6fe911b091a7)
        Me.__nbeead77994cf573341ec17b5.Location = New System.Drawing.Point(113, 53)
        Me.__nbeead77994cf573341ec17b5.Name = "__nbeead77994cf573341ec17b5"
        ' At 252 wide, the box holds the "X/H" button at x 6 and the "Financial" button at x 156,
        ' whose 89-pixel width ends at 245.
        Me.__nbeead77994cf573341ec17b5.Size = New System.Drawing.Size(252, 34)
        Me.__nbeead77994cf573341ec17b5.TabIndex = 3
        Me.__nbeead77994cf573341ec17b5.TabStop = False
        Me.__nbeead77994cf573341ec17b5.Tag = ""
        '
        '__n2b4c342f5433ebe591a1da77
        '
        Me.__n2b4c342f5433ebe591a1da77.AutoSize = True
        Me.__n2b4c342f5433ebe591a1da77.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.__n2b4c342f5433ebe591a1da77.ForeColor = System.Drawing.Color.Black
        Me.__n2b4c342f5433ebe591a1da77.Location = New System.Drawing.Point(6, 11)
        Me.__n2b4c342f5433ebe591a1da77.Name = "__n2b4c342f5433ebe591a1da77"
        Me.__n2b4c342f5433ebe591a1da77.Size = New System.Drawing.Size(52, 17)
        Me.__n2b4c342f5433ebe591a1da77.TabIndex = 1
        ' TabStop False on both radio buttons keeps them out of tab order. They can be changed
        ' only by mouse or by code.
        Me.__n2b4c342f5433ebe591a1da77.TabStop = False
        Me.__n2b4c342f5433ebe591a1da77.Tag = ""
        Me.__n2b4c342f5433ebe591a1da77.Text = "X/H"
        Me.__n2b4c342f5433ebe591a1da77.UseVisualStyleBackColor = False
        '
        '__n01ba4719c80b6fe911b091a7
        '
        Me.__n01ba4719c80b6fe911b091a7.AutoSize = True
        Me.__n01ba4719c80b6fe911b091a7.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.__n01ba4719c80b6fe911b091a7.Location = New System.Drawing.Point(156, 11)
        Me.__n01ba4719c80b6fe911b091a7.Name = "__n01ba4719c80b6fe911b091a7"
        Me.__n01ba4719c80b6fe911b091a7.Size = New System.Drawing.Size(89, 17)
        Me.__n01ba4719c80b6fe911b091a7.TabIndex = 1
        Me.__n01ba4719c80b6fe911b091a7.TabStop = False
        Me.__n01ba4719c80b6fe911b091a7.Tag = ""
        Me.__n01ba4719c80b6fe911b091a7.Text = "Financial"
        Me.__n01ba4719c80b6fe911b091a7.UseVisualStyleBackColor = False
        '
        '__ne7cf46a078fed4fafd0b5e3a
        '
        Me.__ne7cf46a078fed4fafd0b5e3a.AutoSize = True
        Me.__ne7cf46a078fed4fafd0b5e3a.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.__ne7cf46a078fed4fafd0b5e3a.Location = New System.Drawing.Point(6, 211)
        Me.__ne7cf46a078fed4fafd0b5e3a.Name = "__ne7cf46a078fed4fafd0b5e3a"
        Me.__ne7cf46a078fed4fafd0b5e3a.Size = New System.Drawing.Size(101, 16)
        Me.__ne7cf46a078fed4fafd0b5e3a.TabIndex = 0
        Me.__ne7cf46a078fed4fafd0b5e3a.Tag = "Starting"
        Me.__ne7cf46a078fed4fafd0b5e3a.Text = "Form Definition"
        '
        '__nef6cbd2161eaea7943ce8693
        '
        Me.__nef6cbd2161eaea7943ce8693.AutoSize = True
        Me.__nef6cbd2161eaea7943ce8693.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.__nef6cbd2161eaea7943ce8693.Location = New System.Drawing.Point(6, 238)
        Me.__nef6cbd2161eaea7943ce8693.Name = "__nef6cbd2161eaea7943ce8693"
        Me.__nef6cbd2161eaea7943ce8693.Size = New System.Drawing.Size(90, 16)
        Me.__nef6cbd2161eaea7943ce8693.TabIndex = 4
        Me.__nef6cbd2161eaea7943ce8693.Text = "Form Content"
        '
        '__n83891d7fe85c33e52c8b4e58
        '
        Me.__n83891d7fe85c33e52c8b4e58.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.__n83891d7fe85c33e52c8b4e58.Image = Global.NORROTIA.My.Resources.Resources.Report
        Me.__n83891d7fe85c33e52c8b4e58.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.__n83891d7fe85c33e52c8b4e58.Location = New System.Drawing.Point(24, 391)
        Me.__n83891d7fe85c33e52c8b4e58.Name = "__n83891d7fe85c33e52c8b4e58"
        Me.__n83891d7fe85c33e52c8b4e58.Size = New System.Drawing.Size(122, 23)
        Me.__n83891d7fe85c33e52c8b4e58.TabIndex = 13
        ' Two buttons carry nearly the same caption: "Generate XBRL" at (24, 391) and "Generate
        ' XBRL (.xml)" at (396, 391). Both share TabIndex 13.
        Me.__n83891d7fe85c33e52c8b4e58.Text = "Generate XBRL"
        Me.__n83891d7fe85c33e52c8b4e58.UseVisualStyleBackColor = False
        '
        '__n67586e98fad27da0b9968bc0
        '
        Me.__n67586e98fad27da0b9968bc0.AutoSize = True
        Me.__n67586e98fad27da0b9968bc0.Font = New System.Drawing.Font("Calibri", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.__n67586e98fad27da0b9968bc0.ForeColor = System.Drawing.Color.Green
        Me.__n67586e98fad27da0b9968bc0.Location = New System.Drawing.Point(6, 3)
        Me.__n67586e98fad27da0b9968bc0.Margin = New System.Windows.Forms.Padding(0, 0, 0, 0)
        Me.__n67586e98fad27da0b9968bc0.Name = "__n67586e98fad27da0b9968bc0"
        Me.__n67586e98fad27da0b9968bc0.Size = New System.Drawing.Size(129, 18)
        Me.__n67586e98fad27da0b9968bc0.TabIndex = 11
        Me.__n67586e98fad27da0b9968bc0.Text = "Build Template:"
        Me.__n67586e98fad27da0b9968bc0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '__ne77b9a9ae9e30b0dbdb6f510
        '
        Me.__ne77b9a9ae9e30b0dbdb6f510.AutoSize = True
        Me.__ne77b9a9ae9e30b0dbdb6f510.Font = New System.Drawing.Font("Calibri", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.__ne77b9a9ae9e30b0dbdb6f510.ForeColor = System.Drawing.Color.Green
        Me.__ne77b9a9ae9e30b0dbdb6f510.Location = New System.Drawing.Point(658, 3)
        Me.__ne77b9a9ae9e30b0dbdb6f510.Margin = New System.Windows.Forms.Padding(0, 0, 0, 0)
        Me.__ne77b9a9ae9e30b0dbdb6f510.Name = "__ne77b9a9ae9e30b0dbdb6f510"
        Me.__ne77b9a9ae9e30b0dbdb6f510.Size = New System.Drawing.Size(69, 18)
        Me.__ne77b9a9ae9e30b0dbdb6f510.TabIndex = 11
        ' This heading's text is read from the resource file under the key
        ' "__ne77b9a9ae9e30b0dbdb6f510.Text". If that key is absent, GetString returns Nothing and
        ' the label shows no text.
        Me.__ne77b9a9ae9e30b0dbdb6f510.Text = resources.GetString("__ne77b9a9ae9e30b0dbdb6f510.Text")
        Me.__ne77b9a9ae9e30b0dbdb6f510.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '__ndbc1b4c900ffe48d575b5da5
        '
        Me.__ndbc1b4c900ffe48d575b5da5.AutoSize = True
        Me.__ndbc1b4c900ffe48d575b5da5.Font = New System.Drawing.Font("Calibri", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.__ndbc1b4c900ffe48d575b5da5.ForeColor = System.Drawing.Color.Green
        Me.__ndbc1b4c900ffe48d575b5da5.Location = New System.Drawing.Point(3, 3)
        Me.__ndbc1b4c900ffe48d575b5da5.Margin = New System.Windows.Forms.Padding(0, 0, 0, 0)
        Me.__ndbc1b4c900ffe48d575b5da5.Name = "__ndbc1b4c900ffe48d575b5da5"
        Me.__ndbc1b4c900ffe48d575b5da5.Size = New System.Drawing.Size(82, 18)
        Me.__ndbc1b4c900ffe48d575b5da5.TabIndex = 11
        Me.__ndbc1b4c900ffe48d575b5da5.Text = "Collect Data:"
        Me.__ndbc1b4c900ffe48d575b5da5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '__n084fed08b978af4d7d196a74
        '
        Me.__n084fed08b978af4d7d196a74.BackColor = System.Drawing.Color.Transparent
        Me.__n084fed08b978af4d7d196a74.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.__n084fed08b978af4d7d196a74.Image = Global.NORROTIA.My.Resources.Resources.save
        Me.__n084fed08b978af4d7d196a74.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        ' The Save button at x 908 is 100 wide, so it ends at 1008 inside the 1016-wide panel. The
        ' validation, Save and Close buttons all share TabIndex 26, so TabIndex alone does not
        ' order them.
        Me.__n084fed08b978af4d7d196a74.Location = New System.Drawing.Point(908, 3)
        Me.__n084fed08b978af4d7d196a74.Name = "__n084fed08b978af4d7d196a74"
        Me.__n084fed08b978af4d7d196a74.Size = New System.Drawing.Size(100, 23)
        Me.__n084fed08b978af4d7d196a74.TabIndex = 26
        Me.__n084fed08b978af4d7d196a74.Text = "Save"
        Me.__n084fed08b978af4d7d196a74.UseVisualStyleBackColor = False
        '
        '__ne52d9c508c502347344d8c07
        '
        Me.__ne52d9c508c502347344d8c07.BackColor = System.Drawing.Color.Transparent
        Me.__ne52d9c508c502347344d8c07.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.__ne52d9c508c502347344d8c07.Image = Global.NORROTIA.My.Resources.Resources.close
        Me.__ne52d9c508c502347344d8c07.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        ' Close sits at (658, 391), on the bottom row with the two generate buttons, and shares
        ' their image alignment.
        Me.__ne52d9c508c502347344d8c07.Location = New System.Drawing.Point(658, 391)
        Me.__ne52d9c508c502347344d8c07.Name = "__ne52d9c508c502347344d8c07"
        Me.__ne52d9c508c502347344d8c07.Size = New System.Drawing.Size(100, 23)
        Me.__ne52d9c508c502347344d8c07.TabIndex = 26
        Me.__ne52d9c508c502347344d8c07.Text = "Close"
        Me.__ne52d9c508c502347344d8c07.UseVisualStyleBackColor = False
        '
        '__nab897fbdedfa502b2d839b6a
        '
        Me.__nab897fbdedfa502b2d839b6a.WorkerSupportsCancellation = True
        '
        'frm_Form32
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 17.0!)
        ' Font autoscaling compares the runtime font's measured size with the 8 by 17 design
        ' dimensions. A runtime measure of 10 by 21 would scale widths by 10/8 = 1.25, turning the
        ' 1016-wide client area into 1270.
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        ' ClientSize matches the docked panel's design size, so no scaling happens before
        ' autoscale runs.
        Me.ClientSize = New System.Drawing.Size(1016, 565)
        Me.Controls.Add(Me.__n4bf5122f344554c53bde2ebb)
        ' The icon is read from the resource file under the key "$this.Icon" and cast to Icon. The
        ' resource must hold an Icon object for the cast to succeed.
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frm_Form32"
        Me.Text = "Form 32 Definition"
        ' ResumeLayout(False) re-enables layout without running it immediately. The PerformLayout
        ' that follows runs it once, for each container in turn.
        Me.__n4bf5122f344554c53bde2ebb.ResumeLayout(False)
        Me.__n4bf5122f344554c53bde2ebb.PerformLayout()
        Me.__nca358758f6d27e6cf4527293.ResumeLayout(False)
        Me.__nca358758f6d27e6cf4527293.PerformLayout()
        ' EndInit closes the BeginInit calls made at the start, after all columns and styles are
        ' in place. Moving these lines above the column setup would make each grid handle the
        ' changes one at a time.
        CType(Me.__nf299791cddd3d6664f667084, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.__ndc0e9c3658a1a3ed1ec94274, System.ComponentModel.ISupportInitialize).EndInit()
        Me.__nbeead77994cf573341ec17b5.ResumeLayout(False)
        Me.__nbeead77994cf573341ec17b5.PerformLayout()
        ' The form's own layout resumes last, after every child container has been resumed,
        ' matching the order in which they were suspended.
        Me.dgv_F12A2 = New System.Windows.Forms.DataGridView()
        Me.Controls.Add(Me.dgv_F12A2)
        Me.rdb_F12A1 = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdb_F12A1)
        Me.rdb_F12A2 = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdb_F12A2)
        Me.btn_F12A1 = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_F12A1)
        Me.btn_F12A2 = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_F12A2)
        Me.bgw1 = New System.ComponentModel.BackgroundWorker()
        Me.btnChkToolDir = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnChkToolDir)
        Me.btnGib = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnGib)
        Me.validatingText = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.validatingText)
        Me.GradientPanel1 = New UIComponents.GradientPanel()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.Button1)
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.Button2)
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox2)
        Me.rdoSoftcopy = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdoSoftcopy)
        Me.rdoOriginal = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdoOriginal)
        Me.dgvGrid1 = New GenericDataGridView.GenericDataGridView()
        Me.Controls.Add(Me.dgvGrid1)
        Me.dgvGrid2 = New GenericDataGridView.GenericDataGridView()
        Me.Controls.Add(Me.dgvGrid2)
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.Button3)
        Me.WebCombo1 = New WebControl.WebCombo()
        Me.Controls.Add(Me.WebCombo1)
        Me.WebCombo2 = New WebControl.WebCombo()
        Me.Controls.Add(Me.WebCombo2)
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.DateTimePicker1)
        Me.WebTextBox1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox1)
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label14)
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label15)
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label16)
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label17)
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label18)
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label19)
        Me.Column5 = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column9 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column12 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.Column13 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.Column14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column22 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column23 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column24 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column25 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column26 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column27 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column28 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column29 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column30 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label20)
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.Button4)
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.Button5)
        Me.result = New System.Windows.Forms.DialogResult()
        Me.REc_Successfully_Saved = New System.Windows.Forms.DialogResult()
        Me.pRow = New System.Windows.Forms.DataGridViewRow()
        Me.GradientPanel2 = New UIComponents.GradientPanel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label1)
        Me.btn_save = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_save)
        Me.btn_Close = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_Close)
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label2)
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label3)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox1)
        Me.grpBox_FormFor = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.grpBox_FormFor)
        Me.rdb_NewCmpny = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdb_NewCmpny)
        Me.rdb_ExistingCmpny = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdb_ExistingCmpny)
        Me.lbl_FormFor = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_FormFor)
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label4)
        Me.lbl_DtlsOfDirector = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_DtlsOfDirector)
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label6)
        Me.grd_NonDirDetails = New GenericDataGridView.GenericDataGridView()
        Me.Controls.Add(Me.grd_NonDirDetails)
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label7)
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label21)
        Me.grd_DirectorDetails = New GenericDataGridView.GenericDataGridView()
        Me.Controls.Add(Me.grd_DirectorDetails)
        Me.bkw_loaddata = New System.ComponentModel.BackgroundWorker()
        Me.btn_GeneratePDF = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_GeneratePDF)
        Me.cmb_CertifiedBy = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_CertifiedBy)
        Me.lbl_CertifiedBy = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_CertifiedBy)
        Me.cmb_DigiSignBy = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_DigiSignBy)
        Me.lbl_DigiSignBy = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_DigiSignBy)
        Me.dtp_Dated = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtp_Dated)
        Me.lbl_Dated = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Dated)
        Me.txt_ResoNo = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_ResoNo)
        Me.lbl_ResoNo = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_ResoNo)
        Me.lbl_Verification = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Verification)
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label12)
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label11)
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label9)
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label8)
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label5)
        Me.DataGridViewCheckBoxColumn1 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PAN = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AppOrCess = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Id_MainRcd = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DirMasterID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column7 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.AppCessChngInDesig = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DtAppOrChngInDesig = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Designation = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Category = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Chairman = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ExecDir = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NonExecDir = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AltDir_Name = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AltDir_DIN = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NomDir_Name = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EmailID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cess_DirOrMD = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cess_DateFrom = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cess_DateTo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Id_Main = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DirMasID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cess_DateFromm = New GenericDataGridView.GenericDataGridView.CalendarColumn()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label10)
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label13)
        Me.btn_attach = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_attach)
        Me.btn_UplTemp = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_UplTemp)
        Me.validatingText = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.validatingText)
        Me.pRow = New System.Windows.Forms.DataGridViewRow()
        Me.dgv_Dirsdetails = New GenericDataGridView.GenericDataGridView()
        Me.Controls.Add(Me.dgv_Dirsdetails)
        Me.dgv_AddDirsdetails = New GenericDataGridView.GenericDataGridView()
        Me.Controls.Add(Me.dgv_AddDirsdetails)
        Me.rbtn_ADWithDIN = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.rbtn_ADWithDIN)
        Me.rbtn_CDWithDIN = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.rbtn_CDWithDIN)
        Me.txt_ResoNum = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_ResoNum)
        Me.chk_DOF = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.chk_DOF)
        Me.cmb_DigiSignedBy = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_DigiSignedBy)
        Me.RBCMS_2 = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.RBCMS_2)
        Me.RBCMS_1 = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.RBCMS_1)
        Me.txtAppntmntOfMD_MenDir = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtAppntmntOfMD_MenDir)
        Me.DTPAppntmntOfMD_MenDir = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.DTPAppntmntOfMD_MenDir)
        Me.cmbQualificationMD_MenDir = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmbQualificationMD_MenDir)
        Me.cmbDesignationMD_MenDir = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmbDesignationMD_MenDir)
        Me.cmb_F12A031 = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_F12A031)
        Me.dgv_F12A1 = New GenericDataGridView.GenericDataGridView()
        Me.Controls.Add(Me.dgv_F12A1)
        Me.cmb_F12A021 = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_F12A021)
        Me.dgv_NonDirDtls = New GenericDataGridView.GenericDataGridView()
        Me.Controls.Add(Me.dgv_NonDirDtls)
        Me.dgv_OthrEntities = New GenericDataGridView.GenericDataGridView()
        Me.Controls.Add(Me.dgv_OthrEntities)
        Me.dgv_chklist = New GenericDataGridView.GenericDataGridView()
        Me.Controls.Add(Me.dgv_chklist)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents __nf299791cddd3d6664f667084 As GenericDataGridView.GenericDataGridView
    Friend WithEvents __ndc0e9c3658a1a3ed1ec94274 As GenericDataGridView.GenericDataGridView
    Friend WithEvents __n2b4c342f5433ebe591a1da77 As WebControl.WebRadioButton
    Friend WithEvents __n01ba4719c80b6fe911b091a7 As WebControl.WebRadioButton
    Friend WithEvents __n83891d7fe85c33e52c8b4e58 As System.Windows.Forms.Button
    Friend WithEvents dgv_F12A2 As System.Windows.Forms.DataGridView
    Friend WithEvents rdb_F12A1 As WebControl.WebRadioButton
    Friend WithEvents rdb_F12A2 As WebControl.WebRadioButton
    Friend WithEvents btn_F12A1 As System.Windows.Forms.Button
    Friend WithEvents btn_F12A2 As System.Windows.Forms.Button
    Friend WithEvents bgw1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents btnChkToolDir As System.Windows.Forms.Button
    Friend WithEvents btnGib As System.Windows.Forms.Button
    Friend WithEvents __n452ba1ddef80246c48be7690 As System.Windows.Forms.Label
    Friend WithEvents __n9d1e0e2d9459d06523ad13e2 As System.Windows.Forms.Label
    Friend WithEvents __n4d7b3ef7300acf70c892d832 As System.Windows.Forms.Label
    Friend WithEvents __n68aa2e2ee5dff96e3355e6c7 As System.Windows.Forms.DateTimePicker
    Friend WithEvents __nbeead77994cf573341ec17b5 As System.Windows.Forms.GroupBox
    Friend WithEvents __n58f7b0780592032e4d8602a3 As System.Windows.Forms.Label
    Friend WithEvents __n77adfc95029e73b173f60e55 As WebControl.WebTextBox
    Friend WithEvents __nbd4fc42a21f1f860a1030e6e As System.Windows.Forms.Label
    Friend WithEvents __n1f18d650d205d71d934c3646 As System.Windows.Forms.Label
    Friend WithEvents __ne7cf46a078fed4fafd0b5e3a As System.Windows.Forms.Label
    Friend WithEvents __nef6cbd2161eaea7943ce8693 As System.Windows.Forms.Label
    Friend WithEvents __nd4ea3fc5537ce615543ea44f As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents __nb7586d310e5efb1b7d10a917 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents __n7c2f2290b282a9630f38a244 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents __n67586e98fad27da0b9968bc0 As System.Windows.Forms.Label
    Friend WithEvents __nf94d7226f46fe9ddfec9f135 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents __ne77b9a9ae9e30b0dbdb6f510 As System.Windows.Forms.Label
    Friend WithEvents __n70e34c863b2cd26829ca7eaf As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents __ndbc1b4c900ffe48d575b5da5 As System.Windows.Forms.Label
    Friend WithEvents __n084fed08b978af4d7d196a74 As System.Windows.Forms.Button
    Friend WithEvents bdy As WebControlCS.GroupDataGridView.CalendarColumn
    Friend WithEvents __ne52d9c508c502347344d8c07 As System.Windows.Forms.Button
    Friend WithEvents __n7a53cc5deb60512f3dacacc7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents __nab897fbdedfa502b2d839b6a As System.ComponentModel.BackgroundWorker
    Friend WithEvents __nf9535535516e208e35e9c0e7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents __n4bf5122f344554c53bde2ebb As UIComponents.GradientPanel
    Friend WithEvents beb As WebControlCS.GroupDataGridView.CalendarColumn
    Friend WithEvents __nca358758f6d27e6cf4527293 As System.Windows.Forms.GroupBox
    Friend WithEvents __nad406961a6518e07ac4e4003 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents __nc555eab45d08845ae9f10d45 As System.Windows.Forms.Label
    Friend WithEvents __n4a64a107f0cb32536e5bce6c As System.Windows.Forms.Label
    Friend WithEvents validatingText As System.Windows.Forms.TextBox
    Friend WithEvents pRow As System.Windows.Forms.DataGridViewRow
    Friend WithEvents __n62c5e5f8411632eb7f39af42 As System.Windows.Forms.Button
    Friend WithEvents __n8655173af1ec080de2dae0c6 As System.Windows.Forms.Button
    Friend WithEvents __nee9040f65c341855e070ff43 As System.Windows.Forms.Label
    Friend WithEvents __nc79b932e1e1da3c0e098e5ad As System.Windows.Forms.Label
    Friend WithEvents __n9652595f37edd08c51dfa265 As System.Windows.Forms.Label
    Friend WithEvents __nffe679bb831c95b67dc17819 As System.Windows.Forms.Label
    Friend WithEvents __n36a9e7f1c95b82ffb99743e0 As System.Windows.Forms.Label
    Friend WithEvents __na12871fee210fb8619291eae As System.Windows.Forms.Label
    Friend WithEvents __n50cff72c8e550546d661ec23 As System.Windows.Forms.Label
    Friend WithEvents __n2f0fd1e89b8de1d57292742e As WebControl.WebCombo
    Friend WithEvents __n7cb7c4547cf2653590d7a9ac As System.Windows.Forms.Label
    Friend WithEvents __n8f11b05da785e43e713d0377 As WebControl.WebCombo
    Friend WithEvents __ne8546cc76760ca144478fd5a As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents __n988af319139bfea146ca2abd As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents __nd2b626dae0c97499d0cc2bdc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents __n76041893ded822cad95e7825 As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents __nd26b715881de3752c4e857a1 As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents __n5c6037e17112ad2502ced33a As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents __necabcf9456f655b8133caeb0 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents __na8b1b4fe0930de4baff9b552 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents __n75046585de3d1d05fdf793a3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents __n57a811f1ed181bb2fd2786c1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents __ndf5a59a3fc11519aaa5e9566 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents __n4e354948009000152409650b As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents __ndffc5883aeb580c84ea339b2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents __n8d7f7d4d96368539325e532f As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents __nbd6e29718aa3b7dd0d1df56c As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents __na352b1a99ea9f8e7a2db9014 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents __n730cf5cef8fe9097fe1f450c As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents __nddc33e37775dda87f02e504e As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents __n951a5261ad98036aba4de65a As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents __n4a095b18e3bbcbddb68389e0 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents __n34d9ef9208d1b26bc3c7c614 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents __n3da5c199770b6698291ece54 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents bez As GenericDataGridView.GenericDataGridView.CalendarColumn
    Friend WithEvents dgv_Dirsdetails As GenericDataGridView.GenericDataGridView
    Friend WithEvents dgv_AddDirsdetails As GenericDataGridView.GenericDataGridView
    Friend WithEvents rbtn_ADWithDIN As WebControl.WebCheckBox
    Friend WithEvents rbtn_CDWithDIN As WebControl.WebCheckBox
    Friend WithEvents txt_ResoNum As WebControl.WebTextBox
    Friend WithEvents chk_DOF As System.Windows.Forms.DateTimePicker
    Friend WithEvents cmb_DigiSignedBy As WebControl.WebCombo
    Friend WithEvents RBCMS_2 As WebControl.WebCheckBox
    Friend WithEvents RBCMS_1 As WebControl.WebCheckBox
    Friend WithEvents txtAppntmntOfMD_MenDir As WebControl.WebTextBox
    Friend WithEvents DTPAppntmntOfMD_MenDir As System.Windows.Forms.DateTimePicker
    Friend WithEvents cmbQualificationMD_MenDir As WebControl.WebCombo
    Friend WithEvents cmbDesignationMD_MenDir As WebControl.WebCombo
    Friend WithEvents fWait As frm_wait
    Friend WithEvents cmb_F12A031 As WebControl.WebCombo
    Friend WithEvents dgv_F12A1 As GenericDataGridView.GenericDataGridView
    Friend WithEvents cmb_F12A021 As WebControl.WebCombo
    Friend WithEvents dgv_NonDirDtls As GenericDataGridView.GenericDataGridView
    Friend WithEvents dgv_OthrEntities As GenericDataGridView.GenericDataGridView
    Friend WithEvents dgv_chklist As GenericDataGridView.GenericDataGridView
End Class
