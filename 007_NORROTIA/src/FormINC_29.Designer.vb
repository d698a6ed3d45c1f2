Imports W23ACEntity
Imports WebControl
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormINC_29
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
        Me.components = New System.ComponentModel.Container()
        Dim BaloonToolTip1 As WebControl.CBalloonToolTip = New WebControl.CBalloonToolTip()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle6 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle9 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle10 = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.lbl_suchArti = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.rub_NoArte = New System.Windows.Forms.RadioButton()
        Me.rubWethatri = New System.Windows.Forms.RadioButton()
        Me.lbl_wethart = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.rub_wethN = New System.Windows.Forms.RadioButton()
        Me.rub_wethY = New System.Windows.Forms.RadioButton()
        Me.lbl_wetstan = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.rub_No = New System.Windows.Forms.RadioButton()
        Me.rub_yes = New System.Windows.Forms.RadioButton()
        Me.lbl_wethwrt = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.cmbmaindiv = New WebControl.WebCombo()
        Me.lbl_disc = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.grd_detailsArti = New GenericDataGridView.GenericDataGridView(Me.components)
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btn_save = New System.Windows.Forms.Button()
        Me.btn_Close = New System.Windows.Forms.Button()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.DeleteRowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CmbAuditorName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Repayableafter = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        CType(Me.grd_detailsArti, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label28.Location = New System.Drawing.Point(5, 30)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(110, 13)
        Me.Label28.TabIndex = 238
        Me.Label28.Tag = ""
        Me.Label28.Text = "Παρακολούθηση - "
        '
        'lbl_suchArti
        '
        Me.lbl_suchArti.AutoSize = True
        Me.lbl_suchArti.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lbl_suchArti.Location = New System.Drawing.Point(122, 30)
        Me.lbl_suchArti.Name = "lbl_suchArti"
        Me.lbl_suchArti.Size = New System.Drawing.Size(103, 13)
        Me.lbl_suchArti.TabIndex = 237
        Me.lbl_suchArti.Tag = "IncSV_A_BH_Sp8_3_Sp8_1"
        Me.lbl_suchArti.Text = "A2 Η Μελέτη Ελέγχου"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label27.Location = New System.Drawing.Point(8, 58)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(17, 13)
        Me.Label27.TabIndex = 236
        Me.Label27.Tag = ""
        Me.Label27.Text = "7."
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label25.Location = New System.Drawing.Point(35, 58)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(480, 13)
        Me.Label25.TabIndex = 228
        Me.Label25.Tag = ""
        Me.Label25.Text = "Για το κέντρο κόστους απαιτήθηκε από τις Αρμόδιες Αρχές παροχή διευκρινίσεων ή/κα" & _
            "ι τεκμηρίωσης από την Αυτοψία ή την Μελέτη Ελέγχου. "
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.rub_NoArte)
        Me.GroupBox4.Controls.Add(Me.rubWethatri)
        Me.GroupBox4.Enabled = False
        Me.GroupBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.GroupBox4.ForeColor = System.Drawing.Color.Black
        Me.GroupBox4.Location = New System.Drawing.Point(583, 22)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(369, 55)
        Me.GroupBox4.TabIndex = 227
        Me.GroupBox4.TabStop = False
        '
        'rub_NoArte
        '
        Me.rub_NoArte.AutoSize = True
        Me.rub_NoArte.Location = New System.Drawing.Point(258, 10)
        Me.rub_NoArte.Name = "rub_NoArte"
        Me.rub_NoArte.Size = New System.Drawing.Size(44, 17)
        Me.rub_NoArte.TabIndex = 2
        Me.rub_NoArte.Tag = "Όχι"
        Me.rub_NoArte.Text = "Όχι"
        Me.rub_NoArte.UseVisualStyleBackColor = True
        '
        'rubWethatri
        '
        Me.rubWethatri.AutoSize = True
        Me.rubWethatri.Location = New System.Drawing.Point(129, 10)
        Me.rubWethatri.Name = "rubWethatri"
        Me.rubWethatri.Size = New System.Drawing.Size(40, 17)
        Me.rubWethatri.TabIndex = 1
        Me.rubWethatri.Tag = "Ναι"
        Me.rubWethatri.Text = "Ναι"
        Me.rubWethatri.UseVisualStyleBackColor = True
        '
        'lbl_wethart
        '
        Me.lbl_wethart.AutoSize = True
        Me.lbl_wethart.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lbl_wethart.Location = New System.Drawing.Point(460, 25)
        Me.lbl_wethart.Name = "lbl_wethart"
        Me.lbl_wethart.Size = New System.Drawing.Size(117, 13)
        Me.lbl_wethart.TabIndex = 8
        Me.lbl_wethart.Tag = "IncSV_A_Sp8_3_8_HH"
        Me.lbl_wethart.Text = "Α7. Οργανογράμμα"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.rub_wethN)
        Me.GroupBox3.Controls.Add(Me.rub_wethY)
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.Color.Black
        Me.GroupBox3.Location = New System.Drawing.Point(583, 11)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(369, 55)
        Me.GroupBox3.TabIndex = 9
        Me.GroupBox3.TabStop = False
        '
        'rub_wethN
        '
        Me.rub_wethN.AutoSize = True
        Me.rub_wethN.Location = New System.Drawing.Point(258, 12)
        Me.rub_wethN.Name = "rub_wethN"
        Me.rub_wethN.Size = New System.Drawing.Size(44, 17)
        Me.rub_wethN.TabIndex = 1
        Me.rub_wethN.Tag = "Όχι"
        Me.rub_wethN.Text = "Όχι"
        Me.rub_wethN.UseVisualStyleBackColor = True
        '
        'rub_wethY
        '
        Me.rub_wethY.AutoSize = True
        Me.rub_wethY.Location = New System.Drawing.Point(129, 12)
        Me.rub_wethY.Name = "rub_wethY"
        Me.rub_wethY.Size = New System.Drawing.Size(40, 17)
        Me.rub_wethY.TabIndex = 0
        Me.rub_wethY.Tag = "Ναι"
        Me.rub_wethY.Text = "Ναι"
        Me.rub_wethY.UseVisualStyleBackColor = True
        '
        'lbl_wetstan
        '
        Me.lbl_wetstan.AutoSize = True
        Me.lbl_wetstan.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lbl_wetstan.Location = New System.Drawing.Point(461, 15)
        Me.lbl_wetstan.Name = "lbl_wetstan"
        Me.lbl_wetstan.Size = New System.Drawing.Size(116, 13)
        Me.lbl_wetstan.TabIndex = 6
        Me.lbl_wetstan.Tag = "IncSV_A_Sp8_3_8_GG"
        Me.lbl_wetstan.Text = "A6. Συμβ. & Λοιπ. Κεφ."
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Red
        Me.Label21.Location = New System.Drawing.Point(5, 15)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(135, 13)
        Me.Label21.TabIndex = 4
        Me.Label21.Text = "(ΕΤ) *"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label22.Location = New System.Drawing.Point(146, 15)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(86, 13)
        Me.Label22.TabIndex = 5
        Me.Label22.Tag = ""
        Me.Label22.Text = "A1 Η Αυτοψία"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.rub_No)
        Me.GroupBox2.Controls.Add(Me.rub_yes)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.Black
        Me.GroupBox2.Location = New System.Drawing.Point(8, 55)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(321, 55)
        Me.GroupBox2.TabIndex = 3
        Me.GroupBox2.TabStop = False
        '
        'rub_No
        '
        Me.rub_No.AutoSize = True
        Me.rub_No.Location = New System.Drawing.Point(198, 13)
        Me.rub_No.Name = "rub_No"
        Me.rub_No.Size = New System.Drawing.Size(44, 17)
        Me.rub_No.TabIndex = 1
        Me.rub_No.Tag = "Όχι"
        Me.rub_No.Text = "Όχι"
        Me.rub_No.UseVisualStyleBackColor = True
        '
        'rub_yes
        '
        Me.rub_yes.AutoSize = True
        Me.rub_yes.Location = New System.Drawing.Point(69, 13)
        Me.rub_yes.Name = "rub_yes"
        Me.rub_yes.Size = New System.Drawing.Size(40, 17)
        Me.rub_yes.TabIndex = 0
        Me.rub_yes.Tag = "Ναι"
        Me.rub_yes.Text = "Ναι"
        Me.rub_yes.UseVisualStyleBackColor = True
        '
        'lbl_wethwrt
        '
        Me.lbl_wethwrt.AutoSize = True
        Me.lbl_wethwrt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lbl_wethwrt.Location = New System.Drawing.Point(331, 63)
        Me.lbl_wethwrt.Name = "lbl_wethwrt"
        Me.lbl_wethwrt.Size = New System.Drawing.Size(254, 13)
        Me.lbl_wethwrt.TabIndex = 0
        Me.lbl_wethwrt.Tag = "IncSV_A_Sp8_3_6_ET"
        Me.lbl_wethwrt.Text = "2 Αποτύπωση Συμβάντος, Έναρξη Διαδικασίας"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Red
        Me.Label18.Location = New System.Drawing.Point(5, 105)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(135, 13)
        Me.Label18.TabIndex = 20
        Me.Label18.Text = "(ΕΤ) *"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label17.Location = New System.Drawing.Point(5, 86)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(135, 13)
        Me.Label17.TabIndex = 19
        Me.Label17.Tag = ""
        Me.Label17.Text = "Παρακολούθηση - "
        '
        'cmbmaindiv
        '
        Me.cmbmaindiv.BackColor = System.Drawing.Color.White
        BaloonToolTip1.BackColor = CType(&H80FFFF, Long)
        BaloonToolTip1.Centered = False
        BaloonToolTip1.DelayTime = 1
        BaloonToolTip1.ForeColor = CType(&H8000000C, Long)
        BaloonToolTip1.Icon = WebControl.CBalloonToolTip.ttIconType.None
        BaloonToolTip1.PopupOnDemand = False
        BaloonToolTip1.Style = WebControl.CBalloonToolTip.ttStyleEnum.Balloon
        BaloonToolTip1.TipFont = Nothing
        BaloonToolTip1.TipText = Nothing
        BaloonToolTip1.Title = Nothing
        BaloonToolTip1.VisibleTime = CType(10000, Long)
        Me.cmbmaindiv.BaloonToolTip = BaloonToolTip1
        Me.cmbmaindiv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbmaindiv.EnterColor = System.Drawing.Color.Lavender
        Me.cmbmaindiv.EnterForeColor = System.Drawing.Color.Black
        Me.cmbmaindiv.ForeColor = System.Drawing.Color.Black
        Me.cmbmaindiv.FormattingEnabled = True
        Me.cmbmaindiv.LeaveColor = System.Drawing.Color.White
        Me.cmbmaindiv.LeaveForeColor = System.Drawing.Color.Black
        Me.cmbmaindiv.Location = New System.Drawing.Point(149, 27)
        Me.cmbmaindiv.Name = "cmbmaindiv"
        Me.cmbmaindiv.Size = New System.Drawing.Size(306, 22)
        Me.cmbmaindiv.TabIndex = 1
        '
        'lbl_disc
        '
        Me.lbl_disc.AutoSize = True
        Me.lbl_disc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lbl_disc.Location = New System.Drawing.Point(6, 32)
        Me.lbl_disc.Name = "lbl_disc"
        Me.lbl_disc.Size = New System.Drawing.Size(138, 13)
        Me.lbl_disc.TabIndex = 0
        Me.lbl_disc.Tag = "IncSV_A_Sp8_3_6_KK"
        Me.lbl_disc.Text = "Κέντρο κόστους / Έργο"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Red
        Me.Label13.Location = New System.Drawing.Point(451, 63)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(48, 13)
        Me.Label13.TabIndex = 12
        Me.Label13.Text = "(ΕΤ) *"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label15.Location = New System.Drawing.Point(7, 128)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(241, 13)
        Me.Label15.TabIndex = 1
        Me.Label15.Tag = ""
        Me.Label15.Text = "Frequent Transactions or State level Transactions"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.GroupBox6)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.Label28)
        Me.GroupBox1.Controls.Add(Me.lbl_suchArti)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.Label27)
        Me.GroupBox1.Controls.Add(Me.lbl_disc)
        Me.GroupBox1.Controls.Add(Me.Label25)
        Me.GroupBox1.Controls.Add(Me.cmbmaindiv)
        Me.GroupBox1.Controls.Add(Me.GroupBox4)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.lbl_wethart)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.GroupBox3)
        Me.GroupBox1.Controls.Add(Me.lbl_wethwrt)
        Me.GroupBox1.Controls.Add(Me.lbl_wetstan)
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Controls.Add(Me.Label21)
        Me.GroupBox1.Controls.Add(Me.Label22)
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(988, 564)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.grd_detailsArti)
        Me.GroupBox6.Location = New System.Drawing.Point(3, 83)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(982, 478)
        Me.GroupBox6.TabIndex = 238
        Me.GroupBox6.TabStop = False
        '
        'grd_detailsArti
        '
        Me.grd_detailsArti.AllowUserToDeleteRows = False
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.Black
        Me.grd_detailsArti.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle4
        Me.grd_detailsArti.ChangeEscape = False
        Me.grd_detailsArti.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grd_detailsArti.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.grd_detailsArti.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grd_detailsArti.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column2, Me.CmbAuditorName, Me.Repayableafter, Me.Column1})
        Me.grd_detailsArti.DataColumns = Nothing
        Me.grd_detailsArti.DataColumnsTable = Nothing
        Me.grd_detailsArti.DataConnection = Nothing
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Blue
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grd_detailsArti.DefaultCellStyle = DataGridViewCellStyle1
        Me.grd_detailsArti.Enabled = False
        Me.grd_detailsArti.Location = New System.Drawing.Point(3, 16)
        Me.grd_detailsArti.Name = "grd_detailsArti"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grd_detailsArti.RowHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.grd_detailsArti.RowHeadersVisible = False
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        DataGridViewCellStyle3.NullValue = Nothing
        Me.grd_detailsArti.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.grd_detailsArti.RowTemplate.Height = 24
        Me.grd_detailsArti.Size = New System.Drawing.Size(976, 459)
        Me.grd_detailsArti.TabIndex = 0
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Green
        Me.Label4.Location = New System.Drawing.Point(6, 15)
        Me.Label4.Margin = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(157, 13)
        Me.Label4.TabIndex = 29
        Me.Label4.Text = "INC029_1---ARTICAL-INPUT"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Green
        Me.Label1.Location = New System.Drawing.Point(6, 0)
        Me.Label1.Margin = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(69, 13)
        Me.Label1.TabIndex = 28
        Me.Label1.Text = "INC029_1"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btn_save
        '
        Me.btn_save.BackColor = System.Drawing.Color.Transparent
        Me.btn_save.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btn_save.Image = Global.NORROTIA.My.Resources.Resources.save
        Me.btn_save.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_save.Location = New System.Drawing.Point(94, 569)
        Me.btn_save.Name = "btn_save"
        Me.btn_save.Size = New System.Drawing.Size(80, 27)
        Me.btn_save.TabIndex = 5
        Me.btn_save.Text = "Αποθήκευση"
        Me.btn_save.UseVisualStyleBackColor = False
        '
        'btn_Close
        '
        Me.btn_Close.BackColor = System.Drawing.Color.Transparent
        Me.btn_Close.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btn_Close.Image = Global.NORROTIA.My.Resources.Resources.close
        Me.btn_Close.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Close.Location = New System.Drawing.Point(664, 569)
        Me.btn_Close.Name = "btn_Close"
        Me.btn_Close.Size = New System.Drawing.Size(76, 27)
        Me.btn_Close.TabIndex = 7
        Me.btn_Close.Text = "Κλείσιμο"
        Me.btn_Close.UseVisualStyleBackColor = False
        '
        'BackgroundWorker1
        '
        Me.BackgroundWorker1.WorkerSupportsCancellation = True
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DeleteRowToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(119, 26)
        '
        'DeleteRowToolStripMenuItem
        '
        Me.DeleteRowToolStripMenuItem.Image = Global.NORROTIA.My.Resources.Resources.delete
        Me.DeleteRowToolStripMenuItem.Name = "DeleteRowToolStripMenuItem"
        Me.DeleteRowToolStripMenuItem.Size = New System.Drawing.Size(118, 22)
        Me.DeleteRowToolStripMenuItem.Text = "Διαγραφή "
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Maroon
        Me.Label7.Location = New System.Drawing.Point(19, 578)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(62, 13)
        Me.Label7.TabIndex = 24
        Me.Label7.Tag = ""
        Me.Label7.Text = "( * ) Υγιής"
        '
        'Column2
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.Black
        Me.Column2.DefaultCellStyle = DataGridViewCellStyle6
        Me.Column2.HeaderText = "Κωδ. Ανάθεσης ΑΑΔΕ    "
        Me.Column2.Name = "Column3"
        Me.Column2.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Column2.Width = 130
        '
        'CmbAuditorName
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.Color.Black
        Me.CmbAuditorName.DefaultCellStyle = DataGridViewCellStyle9
        Me.CmbAuditorName.HeaderText = "Ον/μο Υπευθύνου Υπαλλήλου"
        Me.CmbAuditorName.Name = "CmbAuditorName"
        Me.CmbAuditorName.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.CmbAuditorName.Width = 260
        '
        'Repayableafter
        '
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.Color.Black
        Me.Repayableafter.DefaultCellStyle = DataGridViewCellStyle10
        Me.Repayableafter.HeaderText = "Για Εταιρική Επ. Ενοπ. ΦΠΑ Σωματείων Ινστ."
        Me.Repayableafter.Name = "Repayableafter"
        Me.Repayableafter.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Repayableafter.Width = 170
        '
        'Column1
        '
        Me.Column1.HeaderText = "Ημερομηνία Έκδοσης Εντολής Ελέγχου"
        Me.Column1.Name = "Column1"
        Me.Column1.Visible = False
        Me.Column1.Width = 180
        '
        'FormINC_29
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(988, 604)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.btn_save)
        Me.Controls.Add(Me.btn_Close)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.GroupBox1)
        Me.KeyPreview = True
        Me.Name = "FormINC_29"
        Me.Text = "Αποτύπωση Συμβάντος, Έναρξη Διαδικασίας"
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        CType(Me.grd_detailsArti, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents lbl_suchArti As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents rub_NoArte As System.Windows.Forms.RadioButton
    Friend WithEvents rubWethatri As System.Windows.Forms.RadioButton
    Friend WithEvents lbl_wethart As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents rub_wethN As System.Windows.Forms.RadioButton
    Friend WithEvents rub_wethY As System.Windows.Forms.RadioButton
    Friend WithEvents lbl_wetstan As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents rub_No As System.Windows.Forms.RadioButton
    Friend WithEvents rub_yes As System.Windows.Forms.RadioButton
    Friend WithEvents lbl_wethwrt As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents cmbmaindiv As WebControl.WebCombo
    Friend WithEvents lbl_disc As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents grd_detailsArti As GenericDataGridView.GenericDataGridView
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btn_save As System.Windows.Forms.Button
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents DeleteRowToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CmbAuditorName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Repayableafter As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
