Partial Class Frm_DirectorMas
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim CBalloonToolTip1 As WebControl.CBalloonToolTip = New WebControl.CBalloonToolTip
        Dim CBalloonToolTip2 As WebControl.CBalloonToolTip = New WebControl.CBalloonToolTip
        Dim CBalloonToolTip3 As WebControl.CBalloonToolTip = New WebControl.CBalloonToolTip
        Dim CBalloonToolTip4 As WebControl.CBalloonToolTip = New WebControl.CBalloonToolTip
        Dim CBalloonToolTip5 As WebControl.CBalloonToolTip = New WebControl.CBalloonToolTip
        Dim CBalloonToolTip6 As WebControl.CBalloonToolTip = New WebControl.CBalloonToolTip
        Dim CBalloonToolTip7 As WebControl.CBalloonToolTip = New WebControl.CBalloonToolTip
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_DirectorMas))
        Me.gbp_head = New UIComponents.GradientPanel
        Me.BtnAddNew = New System.Windows.Forms.Button
        Me.tbc_PnlTbSales = New System.Windows.Forms.TabControl
        Me.Tab_Cont = New System.Windows.Forms.TabPage
        Me.btn_Edit = New System.Windows.Forms.Button
        Me.BtnXbrlAdd = New System.Windows.Forms.Button
        Me.btn_Excel = New System.Windows.Forms.Button
        Me.Label5 = New System.Windows.Forms.Label
        Me.BtnExport = New System.Windows.Forms.Button
        Me.LblAddremarks = New System.Windows.Forms.Button
        Me.Btngenerate = New System.Windows.Forms.Button
        Me.grp_Directnotshow = New System.Windows.Forms.GroupBox
        Me.Lbl_director = New System.Windows.Forms.Label
        Me.txt_Adddirector = New WebControl.WebTextBox
        Me.Lvw_ShowDetails = New System.Windows.Forms.ListView
        Me.ColumnHeader32 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader33 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader34 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader35 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader36 = New System.Windows.Forms.ColumnHeader
        Me.MenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.btn_DirectDelete = New System.Windows.Forms.Button
        Me.lbl_DirectCount = New System.Windows.Forms.Label
        Me.Grp_Director = New System.Windows.Forms.GroupBox
        Me.txt_Address2 = New WebControl.WebTextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.txt_Address1 = New WebControl.WebTextBox
        Me.txt_Code = New WebControl.WebTextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.txt_CDpinno = New WebControl.WebTextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.txt_SerialNo = New WebControl.WebTextBox
        Me.txt_DirectorvoterNo = New WebControl.WebTextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Grp_Dec = New System.Windows.Forms.GroupBox
        Me.dptDeclarationDate = New System.Windows.Forms.DateTimePicker
        Me.Label19 = New System.Windows.Forms.Label
        Me.wct_DinSPan = New WebControl.WebCombo
        Me.lbl_Declarationname = New System.Windows.Forms.Label
        Me.wct_DeclarationSPan = New WebControl.WebCombo
        Me.txt_Pan = New WebControl.WebTextBox
        Me.txt_PanofFather = New WebControl.WebTextBox
        Me.txt_DeclarationLstName = New WebControl.WebTextBox
        Me.txt_DsalutionName = New WebControl.WebTextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txt_DFirstName = New WebControl.WebTextBox
        Me.txt_DMiddleName = New WebControl.WebTextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.txt_Designation = New WebControl.WebTextBox
        Me.Lbl_Declaration = New System.Windows.Forms.Label
        Me.txt_FathersName = New WebControl.WebTextBox
        Me.Lbl_Designation = New System.Windows.Forms.Label
        Me.ComboBox1 = New WebControl.WebCombo
        Me.Label14 = New System.Windows.Forms.Label
        Me.txt_Adddirectorvoterno = New WebControl.WebTextBox
        Me.txt_SageData = New WebControl.WebTextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Lbl_Sagedata = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.ComboBox3 = New WebControl.WebCombo
        Me.Label30 = New System.Windows.Forms.Label
        Me.ComboBox4 = New WebControl.WebCombo
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.rbtn_Male = New WebControl.WebRadioButton
        Me.rbtn_Transgen = New WebControl.WebRadioButton
        Me.rbtn_Female = New WebControl.WebRadioButton
        Me.lbl_Maile = New System.Windows.Forms.Label
        Me.Lbl_Transgender = New System.Windows.Forms.Label
        Me.Lbl_Female = New System.Windows.Forms.Label
        Me.wct_Din = New WebControl.WebCombo
        Me.txt_DirectorDVC = New WebControl.WebTextBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.txt_IssueTo = New WebControl.WebTextBox
        Me.dptNoticedate = New System.Windows.Forms.DateTimePicker
        Me.wct_Nationality = New WebControl.WebCombo
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.txt_DirectorNamedin = New WebControl.WebTextBox
        Me.ComboBox2 = New System.Windows.Forms.ComboBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.dptNoticeidentitydate = New System.Windows.Forms.DateTimePicker
        Me.Label8 = New System.Windows.Forms.Label
        Me.txt_DirectorPassportno = New WebControl.WebTextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.txt_DirectorDrevingno = New WebControl.WebTextBox
        Me.lbl_addremark = New System.Windows.Forms.Label
        Me.txt_edited = New WebControl.WebTextBox
        Me.Btnshowdetails = New System.Windows.Forms.Button
        Me.lbl_Waterlbl = New System.Windows.Forms.Label
        Me.txt_Search = New WebControl.WebTextBox
        Me.lbl_2LastupdatedDate = New System.Windows.Forms.Label
        Me.BckGrndwrk_ExportFile = New System.ComponentModel.BackgroundWorker
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.gbp_head.SuspendLayout()
        Me.tbc_PnlTbSales.SuspendLayout()
        Me.Tab_Cont.SuspendLayout()
        Me.grp_Directnotshow.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.Grp_Director.SuspendLayout()
        Me.Grp_Dec.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'gbp_head
        '
        Me.gbp_head.BackColor = System.Drawing.Color.Transparent
        Me.gbp_head.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.gbp_head.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gbp_head.Controls.Add(Me.BtnAddNew)
        Me.gbp_head.Controls.Add(Me.tbc_PnlTbSales)
        Me.gbp_head.Controls.Add(Me.lbl_Waterlbl)
        Me.gbp_head.Controls.Add(Me.txt_Search)
        Me.gbp_head.Controls.Add(Me.lbl_2LastupdatedDate)
        Me.gbp_head.CornerType = UIComponents.CornerType.RectangleType
        Me.gbp_head.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbp_head.Gradient.End = System.Drawing.SystemColors.Control
        Me.gbp_head.Gradient.Start = System.Drawing.SystemColors.Control
        Me.gbp_head.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.gbp_head.Location = New System.Drawing.Point(0, 0)
        Me.gbp_head.Name = "gbp_head"
        Me.gbp_head.Size = New System.Drawing.Size(812, 741)
        Me.gbp_head.TabIndex = 0
        '
        'BtnAddNew
        '
        Me.BtnAddNew.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAddNew.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnAddNew.Location = New System.Drawing.Point(680, 35)
        Me.BtnAddNew.Name = "BtnAddNew"
        Me.BtnAddNew.Size = New System.Drawing.Size(124, 52)
        Me.BtnAddNew.TabIndex = 27
        Me.BtnAddNew.Text = "New Director"
        Me.BtnAddNew.UseVisualStyleBackColor = True
        '
        'tbc_PnlTbSales
        '
        Me.tbc_PnlTbSales.Controls.Add(Me.Tab_Cont)
        Me.tbc_PnlTbSales.Location = New System.Drawing.Point(9, 159)
        Me.tbc_PnlTbSales.Name = "tbc_PnlTbSales"
        Me.tbc_PnlTbSales.SelectedIndex = 0
        Me.tbc_PnlTbSales.Size = New System.Drawing.Size(795, 576)
        Me.tbc_PnlTbSales.TabIndex = 3
        '
        'Tab_Cont
        '
        Me.Tab_Cont.Controls.Add(Me.GroupBox2)
        Me.Tab_Cont.Controls.Add(Me.BtnXbrlAdd)
        Me.Tab_Cont.Controls.Add(Me.Label5)
        Me.Tab_Cont.Controls.Add(Me.grp_Directnotshow)
        Me.Tab_Cont.Controls.Add(Me.Grp_Director)
        Me.Tab_Cont.Controls.Add(Me.Grp_Dec)
        Me.Tab_Cont.Controls.Add(Me.Lbl_Sagedata)
        Me.Tab_Cont.Controls.Add(Me.Label12)
        Me.Tab_Cont.Controls.Add(Me.Label1)
        Me.Tab_Cont.Controls.Add(Me.GroupBox1)
        Me.Tab_Cont.Controls.Add(Me.lbl_addremark)
        Me.Tab_Cont.Controls.Add(Me.txt_edited)
        Me.Tab_Cont.Controls.Add(Me.Btnshowdetails)
        Me.Tab_Cont.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tab_Cont.Location = New System.Drawing.Point(4, 24)
        Me.Tab_Cont.Name = "Tab_Cont"
        Me.Tab_Cont.Padding = New System.Windows.Forms.Padding(3)
        Me.Tab_Cont.Size = New System.Drawing.Size(787, 548)
        Me.Tab_Cont.TabIndex = 0
        Me.Tab_Cont.Text = "Directors Master"
        Me.Tab_Cont.UseVisualStyleBackColor = True
        '
        'btn_Edit
        '
        Me.btn_Edit.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Edit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Edit.Location = New System.Drawing.Point(3, 330)
        Me.btn_Edit.Name = "btn_Edit"
        Me.btn_Edit.Size = New System.Drawing.Size(1, 1)
        Me.btn_Edit.TabIndex = 40
        Me.btn_Edit.Text = "Edit"
        Me.btn_Edit.UseVisualStyleBackColor = True
        '
        'BtnXbrlAdd
        '
        Me.BtnXbrlAdd.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnXbrlAdd.Image = Global.NORROTIA.My.Resources.Resources.Import
        Me.BtnXbrlAdd.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnXbrlAdd.Location = New System.Drawing.Point(425, 9)
        Me.BtnXbrlAdd.Name = "BtnXbrlAdd"
        Me.BtnXbrlAdd.Size = New System.Drawing.Size(128, 25)
        Me.BtnXbrlAdd.TabIndex = 27
        Me.BtnXbrlAdd.Text = "Add Directors"
        Me.BtnXbrlAdd.UseVisualStyleBackColor = True
        '
        'btn_Excel
        '
        Me.btn_Excel.BackColor = System.Drawing.Color.Transparent
        Me.btn_Excel.Font = New System.Drawing.Font("Verdana", 7.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Excel.Image = Global.NORROTIA.My.Resources.Resources.movie_file
        Me.btn_Excel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Excel.Location = New System.Drawing.Point(288, 10)
        Me.btn_Excel.Name = "btn_Excel"
        Me.btn_Excel.Size = New System.Drawing.Size(128, 24)
        Me.btn_Excel.TabIndex = 26
        Me.btn_Excel.Text = "Excel Format"
        Me.btn_Excel.UseVisualStyleBackColor = True
        Me.btn_Excel.Visible = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.Red
        Me.Label5.Location = New System.Drawing.Point(6, 225)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(4, 14)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = " "
        Me.Label5.Visible = False
        '
        'BtnExport
        '
        Me.BtnExport.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnExport.Image = Global.NORROTIA.My.Resources.Resources.close
        Me.BtnExport.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnExport.Location = New System.Drawing.Point(790, 375)
        Me.BtnExport.Name = "BtnExport"
        Me.BtnExport.Size = New System.Drawing.Size(1, 1)
        Me.BtnExport.TabIndex = 25
        Me.BtnExport.Text = "Delete"
        Me.BtnExport.UseVisualStyleBackColor = True
        '
        'LblAddremarks
        '
        Me.LblAddremarks.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAddremarks.Image = Global.NORROTIA.My.Resources.Resources.NewDoc
        Me.LblAddremarks.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LblAddremarks.Location = New System.Drawing.Point(680, 8)
        Me.LblAddremarks.Name = "LblAddremarks"
        Me.LblAddremarks.Size = New System.Drawing.Size(91, 27)
        Me.LblAddremarks.TabIndex = 23
        Me.LblAddremarks.Text = "New File"
        Me.LblAddremarks.UseVisualStyleBackColor = True
        '
        'Btngenerate
        '
        Me.Btngenerate.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btngenerate.Image = Global.NORROTIA.My.Resources.Resources.save
        Me.Btngenerate.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Btngenerate.Location = New System.Drawing.Point(38, 18)
        Me.Btngenerate.Name = "Btngenerate"
        Me.Btngenerate.Size = New System.Drawing.Size(80, 30)
        Me.Btngenerate.TabIndex = 22
        Me.Btngenerate.Text = "Save"
        Me.Btngenerate.UseVisualStyleBackColor = True
        '
        'grp_Directnotshow
        '
        Me.grp_Directnotshow.Controls.Add(Me.Lbl_director)
        Me.grp_Directnotshow.Controls.Add(Me.txt_Adddirector)
        Me.grp_Directnotshow.Controls.Add(Me.Lvw_ShowDetails)
        Me.grp_Directnotshow.Controls.Add(Me.btn_DirectDelete)
        Me.grp_Directnotshow.Controls.Add(Me.lbl_DirectCount)
        Me.grp_Directnotshow.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grp_Directnotshow.Location = New System.Drawing.Point(16, 16)
        Me.grp_Directnotshow.Name = "grp_Directnotshow"
        Me.grp_Directnotshow.Size = New System.Drawing.Size(556, 218)
        Me.grp_Directnotshow.TabIndex = 15
        Me.grp_Directnotshow.TabStop = False
        Me.grp_Directnotshow.Text = "Director Details not yet bought on record"
        '
        'Lbl_director
        '
        Me.Lbl_director.AutoSize = True
        Me.Lbl_director.Font = New System.Drawing.Font("Verdana", 7.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_director.ForeColor = System.Drawing.Color.Maroon
        Me.Lbl_director.Location = New System.Drawing.Point(15, 20)
        Me.Lbl_director.Name = "Lbl_director"
        Me.Lbl_director.Size = New System.Drawing.Size(70, 14)
        Me.Lbl_director.TabIndex = 13
        Me.Lbl_director.Text = "Director Name"
        '
        'txt_Adddirector
        '
        Me.txt_Adddirector.AutoFormat = CType(0, WebControl.WebTextBox.AUTOFORMAT_SETTINGS)
        Me.txt_Adddirector.BackColor = System.Drawing.Color.White
        Me.txt_Adddirector.Backcolor1 = System.Drawing.Color.White
        Me.txt_Adddirector.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_Adddirector.ConnectToListView = False
        Me.txt_Adddirector.CustomInputTypeString = Nothing
        Me.txt_Adddirector.EnterColor = System.Drawing.Color.White
        Me.txt_Adddirector.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_Adddirector.EnterForeColor = System.Drawing.Color.Black
        Me.txt_Adddirector.ForeColor = System.Drawing.Color.Black
        Me.txt_Adddirector.HelpString = ""
        Me.txt_Adddirector.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.DecimalInput
        Me.txt_Adddirector.IsValidated = False
        Me.txt_Adddirector.LeaveColor = System.Drawing.Color.White
        Me.txt_Adddirector.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_Adddirector.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_Adddirector.ListView = Me.Lvw_ShowDetails
        Me.txt_Adddirector.Location = New System.Drawing.Point(25, 36)
        Me.txt_Adddirector.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_Adddirector.MandatoryField = False
        Me.txt_Adddirector.Max = CType(0, Long)
        Me.txt_Adddirector.MaxLength = 100
        Me.txt_Adddirector.Min = CType(0, Long)
        Me.txt_Adddirector.Name = "txt_Adddirector"
        Me.txt_Adddirector.OnEnterBackMoveFocus = False
        Me.txt_Adddirector.OnLeftRightMoveFocus = False
        Me.txt_Adddirector.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.TWO
        Me.txt_Adddirector.RegularExpression = Nothing
        Me.txt_Adddirector.RegularExpressionErrorMessage = Nothing
        Me.txt_Adddirector.SearchColumnIndex = 0
        Me.txt_Adddirector.ShowHelp = False
        Me.txt_Adddirector.ShowMessage = False
        Me.txt_Adddirector.Size = New System.Drawing.Size(235, 22)
        Me.txt_Adddirector.TabIndex = 16
        '
        'Lvw_ShowDetails
        '
        Me.Lvw_ShowDetails.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader32, Me.ColumnHeader33, Me.ColumnHeader34, Me.ColumnHeader35, Me.ColumnHeader36})
        Me.Lvw_ShowDetails.ContextMenuStrip = Me.MenuStrip1
        Me.Lvw_ShowDetails.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lvw_ShowDetails.FullRowSelect = True
        Me.Lvw_ShowDetails.HideSelection = False
        Me.Lvw_ShowDetails.Location = New System.Drawing.Point(18, 41)
        Me.Lvw_ShowDetails.Name = "Lvw_ShowDetails"
        Me.Lvw_ShowDetails.Size = New System.Drawing.Size(518, 143)
        Me.Lvw_ShowDetails.TabIndex = 11
        Me.Lvw_ShowDetails.UseCompatibleStateImageBehavior = False
        Me.Lvw_ShowDetails.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader32
        '
        Me.ColumnHeader32.Text = "Serial no"
        Me.ColumnHeader32.Width = 64
        '
        'ColumnHeader33
        '
        Me.ColumnHeader33.Text = "Full Name"
        Me.ColumnHeader33.Width = 236
        '
        'ColumnHeader34
        '
        Me.ColumnHeader34.Text = "Code"
        Me.ColumnHeader34.Width = 50
        '
        'ColumnHeader35
        '
        Me.ColumnHeader35.Text = "Designation"
        Me.ColumnHeader35.Width = 117
        '
        'ColumnHeader36
        '
        Me.ColumnHeader36.Width = 31
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1})
        Me.MenuStrip1.Name = "GridMnuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(120, 26)
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Image = Global.NORROTIA.My.Resources.Resources.delete
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(119, 22)
        Me.ToolStripMenuItem1.Text = "Remove"
        '
        'btn_DirectDelete
        '
        Me.btn_DirectDelete.BackColor = System.Drawing.Color.Transparent
        Me.btn_DirectDelete.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_DirectDelete.Image = Global.NORROTIA.My.Resources.Resources.delete
        Me.btn_DirectDelete.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_DirectDelete.Location = New System.Drawing.Point(481, 187)
        Me.btn_DirectDelete.Name = "btn_DirectDelete"
        Me.btn_DirectDelete.Size = New System.Drawing.Size(58, 23)
        Me.btn_DirectDelete.TabIndex = 5
        Me.btn_DirectDelete.Text = "Delete"
        Me.btn_DirectDelete.UseVisualStyleBackColor = True
        '
        'lbl_DirectCount
        '
        Me.lbl_DirectCount.AutoSize = True
        Me.lbl_DirectCount.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_DirectCount.Location = New System.Drawing.Point(75, 197)
        Me.lbl_DirectCount.Name = "lbl_DirectCount"
        Me.lbl_DirectCount.Size = New System.Drawing.Size(13, 14)
        Me.lbl_DirectCount.TabIndex = 4
        Me.lbl_DirectCount.Text = "- "
        '
        'Grp_Director
        '
        Me.Grp_Director.Controls.Add(Me.txt_Address2)
        Me.Grp_Director.Controls.Add(Me.Label18)
        Me.Grp_Director.Controls.Add(Me.txt_Address1)
        Me.Grp_Director.Controls.Add(Me.txt_Code)
        Me.Grp_Director.Controls.Add(Me.Label17)
        Me.Grp_Director.Controls.Add(Me.Label22)
        Me.Grp_Director.Controls.Add(Me.txt_CDpinno)
        Me.Grp_Director.Controls.Add(Me.Label16)
        Me.Grp_Director.Controls.Add(Me.Label13)
        Me.Grp_Director.Controls.Add(Me.txt_SerialNo)
        Me.Grp_Director.Controls.Add(Me.txt_DirectorvoterNo)
        Me.Grp_Director.Controls.Add(Me.Label15)
        Me.Grp_Director.Controls.Add(Me.Label6)
        Me.Grp_Director.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Grp_Director.Location = New System.Drawing.Point(19, 34)
        Me.Grp_Director.Name = "Grp_Director"
        Me.Grp_Director.Size = New System.Drawing.Size(753, 246)
        Me.Grp_Director.TabIndex = 0
        Me.Grp_Director.TabStop = False
        Me.Grp_Director.Text = "Director Details"
        '
        'txt_Address2
        '
        Me.txt_Address2.AutoFormat = CType(0, WebControl.WebTextBox.AUTOFORMAT_SETTINGS)
        Me.txt_Address2.BackColor = System.Drawing.Color.White
        Me.txt_Address2.Backcolor1 = System.Drawing.Color.White
        Me.txt_Address2.ConnectToListView = False
        Me.txt_Address2.CustomInputTypeString = Nothing
        Me.txt_Address2.EnterColor = System.Drawing.Color.White
        Me.txt_Address2.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_Address2.EnterForeColor = System.Drawing.Color.Black
        Me.txt_Address2.ForeColor = System.Drawing.Color.Black
        Me.txt_Address2.HelpString = ""
        Me.txt_Address2.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.DecimalInput
        Me.txt_Address2.IsValidated = False
        Me.txt_Address2.LeaveColor = System.Drawing.Color.White
        Me.txt_Address2.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_Address2.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_Address2.ListView = Nothing
        Me.txt_Address2.Location = New System.Drawing.Point(154, 72)
        Me.txt_Address2.MandatoryColor = System.Drawing.Color.LightGray
        Me.txt_Address2.MandatoryField = False
        Me.txt_Address2.Max = CType(0, Long)
        Me.txt_Address2.Min = CType(0, Long)
        Me.txt_Address2.Name = "txt_Address2"
        Me.txt_Address2.OnEnterBackMoveFocus = False
        Me.txt_Address2.OnLeftRightMoveFocus = False
        Me.txt_Address2.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.TWO
        Me.txt_Address2.RegularExpression = Nothing
        Me.txt_Address2.RegularExpressionErrorMessage = Nothing
        Me.txt_Address2.SearchColumnIndex = 0
        Me.txt_Address2.ShowHelp = False
        Me.txt_Address2.ShowMessage = False
        Me.txt_Address2.Size = New System.Drawing.Size(259, 20)
        Me.txt_Address2.TabIndex = 20
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(22, 109)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(56, 13)
        Me.Label18.TabIndex = 4
        Me.Label18.Text = "Address1"
        '
        'txt_Address1
        '
        Me.txt_Address1.AutoFormat = CType(0, WebControl.WebTextBox.AUTOFORMAT_SETTINGS)
        Me.txt_Address1.BackColor = System.Drawing.Color.White
        Me.txt_Address1.Backcolor1 = System.Drawing.Color.White
        Me.txt_Address1.ConnectToListView = False
        Me.txt_Address1.CustomInputTypeString = Nothing
        Me.txt_Address1.EnterColor = System.Drawing.Color.White
        Me.txt_Address1.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_Address1.EnterForeColor = System.Drawing.Color.Black
        Me.txt_Address1.ForeColor = System.Drawing.Color.Black
        Me.txt_Address1.HelpString = ""
        Me.txt_Address1.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.DecimalInput
        Me.txt_Address1.IsValidated = False
        Me.txt_Address1.LeaveColor = System.Drawing.Color.White
        Me.txt_Address1.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_Address1.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_Address1.ListView = Nothing
        Me.txt_Address1.Location = New System.Drawing.Point(154, 104)
        Me.txt_Address1.MandatoryColor = System.Drawing.Color.LightGray
        Me.txt_Address1.MandatoryField = False
        Me.txt_Address1.Max = CType(0, Long)
        Me.txt_Address1.MaxLength = 100
        Me.txt_Address1.Min = CType(0, Long)
        Me.txt_Address1.Name = "txt_Address1"
        Me.txt_Address1.OnEnterBackMoveFocus = False
        Me.txt_Address1.OnLeftRightMoveFocus = False
        Me.txt_Address1.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.TWO
        Me.txt_Address1.RegularExpression = Nothing
        Me.txt_Address1.RegularExpressionErrorMessage = Nothing
        Me.txt_Address1.SearchColumnIndex = 0
        Me.txt_Address1.ShowHelp = False
        Me.txt_Address1.ShowMessage = False
        Me.txt_Address1.Size = New System.Drawing.Size(259, 23)
        Me.txt_Address1.TabIndex = 23
        Me.txt_Address1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_Code
        '
        Me.txt_Code.AutoFormat = CType(0, WebControl.WebTextBox.AUTOFORMAT_SETTINGS)
        Me.txt_Code.BackColor = System.Drawing.Color.White
        Me.txt_Code.Backcolor1 = System.Drawing.Color.White
        Me.txt_Code.ConnectToListView = False
        Me.txt_Code.CustomInputTypeString = Nothing
        Me.txt_Code.EnterColor = System.Drawing.Color.White
        Me.txt_Code.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_Code.EnterForeColor = System.Drawing.Color.Black
        Me.txt_Code.ForeColor = System.Drawing.Color.Black
        Me.txt_Code.HelpString = ""
        Me.txt_Code.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.DecimalInput
        Me.txt_Code.IsValidated = False
        Me.txt_Code.LeaveColor = System.Drawing.Color.White
        Me.txt_Code.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_Code.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_Code.ListView = Nothing
        Me.txt_Code.Location = New System.Drawing.Point(529, 72)
        Me.txt_Code.MandatoryColor = System.Drawing.Color.LightGray
        Me.txt_Code.MandatoryField = False
        Me.txt_Code.Max = CType(0, Long)
        Me.txt_Code.Min = CType(0, Long)
        Me.txt_Code.Name = "txt_Code"
        Me.txt_Code.OnEnterBackMoveFocus = False
        Me.txt_Code.OnLeftRightMoveFocus = False
        Me.txt_Code.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.TWO
        Me.txt_Code.RegularExpression = Nothing
        Me.txt_Code.RegularExpressionErrorMessage = Nothing
        Me.txt_Code.SearchColumnIndex = 0
        Me.txt_Code.ShowHelp = False
        Me.txt_Code.ShowMessage = False
        Me.txt_Code.Size = New System.Drawing.Size(109, 20)
        Me.txt_Code.TabIndex = 20
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(22, 16)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(39, 14)
        Me.Label17.TabIndex = 2
        Me.Label17.Text = "Serial No"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(198, 16)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(37, 14)
        Me.Label22.TabIndex = 0
        Me.Label22.Text = "CD/PIN"
        '
        'txt_CDpinno
        '
        Me.txt_CDpinno.AutoFormat = CType(0, WebControl.WebTextBox.AUTOFORMAT_SETTINGS)
        Me.txt_CDpinno.BackColor = System.Drawing.Color.White
        Me.txt_CDpinno.Backcolor1 = System.Drawing.Color.White
        Me.txt_CDpinno.ConnectToListView = False
        Me.txt_CDpinno.CustomInputTypeString = Nothing
        Me.txt_CDpinno.EnterColor = System.Drawing.Color.White
        Me.txt_CDpinno.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_CDpinno.EnterForeColor = System.Drawing.Color.Black
        Me.txt_CDpinno.ForeColor = System.Drawing.Color.Black
        Me.txt_CDpinno.HelpString = ""
        Me.txt_CDpinno.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.NameInput
        Me.txt_CDpinno.IsValidated = False
        Me.txt_CDpinno.LeaveColor = System.Drawing.Color.White
        Me.txt_CDpinno.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_CDpinno.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_CDpinno.ListView = Nothing
        Me.txt_CDpinno.Location = New System.Drawing.Point(273, 12)
        Me.txt_CDpinno.MandatoryColor = System.Drawing.Color.LightGray
        Me.txt_CDpinno.MandatoryField = False
        Me.txt_CDpinno.Max = CType(0, Long)
        Me.txt_CDpinno.Min = CType(0, Long)
        Me.txt_CDpinno.Name = "txt_CDpinno"
        Me.txt_CDpinno.OnEnterBackMoveFocus = False
        Me.txt_CDpinno.OnLeftRightMoveFocus = False
        Me.txt_CDpinno.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.TWO
        Me.txt_CDpinno.RegularExpression = Nothing
        Me.txt_CDpinno.RegularExpressionErrorMessage = Nothing
        Me.txt_CDpinno.SearchColumnIndex = 0
        Me.txt_CDpinno.ShowHelp = False
        Me.txt_CDpinno.ShowMessage = False
        Me.txt_CDpinno.Size = New System.Drawing.Size(140, 22)
        Me.txt_CDpinno.TabIndex = 2
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.ForeColor = System.Drawing.Color.Red
        Me.Label16.Location = New System.Drawing.Point(472, 74)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(4, 14)
        Me.Label16.TabIndex = 1
        Me.Label16.Text = " "
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(137, 14)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(53, 14)
        Me.Label13.TabIndex = 4
        Me.Label13.Text = "DirectorCD"
        '
        'txt_SerialNo
        '
        Me.txt_SerialNo.AutoFormat = CType(0, WebControl.WebTextBox.AUTOFORMAT_SETTINGS)
        Me.txt_SerialNo.BackColor = System.Drawing.Color.White
        Me.txt_SerialNo.Backcolor1 = System.Drawing.Color.White
        Me.txt_SerialNo.ConnectToListView = False
        Me.txt_SerialNo.CustomInputTypeString = Nothing
        Me.txt_SerialNo.EnterColor = System.Drawing.Color.White
        Me.txt_SerialNo.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_SerialNo.EnterForeColor = System.Drawing.Color.Black
        Me.txt_SerialNo.ForeColor = System.Drawing.Color.Black
        Me.txt_SerialNo.HelpString = ""
        Me.txt_SerialNo.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.DecimalInput
        Me.txt_SerialNo.IsValidated = False
        Me.txt_SerialNo.LeaveColor = System.Drawing.Color.White
        Me.txt_SerialNo.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_SerialNo.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_SerialNo.ListView = Nothing
        Me.txt_SerialNo.Location = New System.Drawing.Point(78, 10)
        Me.txt_SerialNo.MandatoryColor = System.Drawing.Color.LightGray
        Me.txt_SerialNo.MandatoryField = False
        Me.txt_SerialNo.Max = CType(0, Long)
        Me.txt_SerialNo.MaxLength = 5
        Me.txt_SerialNo.Min = CType(0, Long)
        Me.txt_SerialNo.Name = "txt_SerialNo"
        Me.txt_SerialNo.OnEnterBackMoveFocus = False
        Me.txt_SerialNo.OnLeftRightMoveFocus = False
        Me.txt_SerialNo.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.TWO
        Me.txt_SerialNo.RegularExpression = Nothing
        Me.txt_SerialNo.RegularExpressionErrorMessage = Nothing
        Me.txt_SerialNo.SearchColumnIndex = 0
        Me.txt_SerialNo.ShowHelp = False
        Me.txt_SerialNo.ShowMessage = False
        Me.txt_SerialNo.Size = New System.Drawing.Size(54, 20)
        Me.txt_SerialNo.TabIndex = 19
        Me.txt_SerialNo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_DirectorvoterNo
        '
        Me.txt_DirectorvoterNo.AutoFormat = CType(0, WebControl.WebTextBox.AUTOFORMAT_SETTINGS)
        Me.txt_DirectorvoterNo.BackColor = System.Drawing.Color.White
        Me.txt_DirectorvoterNo.Backcolor1 = System.Drawing.Color.White
        Me.txt_DirectorvoterNo.ConnectToListView = False
        Me.txt_DirectorvoterNo.CustomInputTypeString = Nothing
        Me.txt_DirectorvoterNo.EnterColor = System.Drawing.Color.White
        Me.txt_DirectorvoterNo.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_DirectorvoterNo.EnterForeColor = System.Drawing.Color.Black
        Me.txt_DirectorvoterNo.ForeColor = System.Drawing.Color.Black
        Me.txt_DirectorvoterNo.HelpString = ""
        Me.txt_DirectorvoterNo.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.DecimalInput
        Me.txt_DirectorvoterNo.IsValidated = False
        Me.txt_DirectorvoterNo.LeaveColor = System.Drawing.Color.White
        Me.txt_DirectorvoterNo.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_DirectorvoterNo.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_DirectorvoterNo.ListView = Nothing
        Me.txt_DirectorvoterNo.Location = New System.Drawing.Point(121, 104)
        Me.txt_DirectorvoterNo.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_DirectorvoterNo.MandatoryField = False
        Me.txt_DirectorvoterNo.Max = CType(0, Long)
        Me.txt_DirectorvoterNo.Min = CType(0, Long)
        Me.txt_DirectorvoterNo.Name = "txt_DirectorvoterNo"
        Me.txt_DirectorvoterNo.OnEnterBackMoveFocus = False
        Me.txt_DirectorvoterNo.OnLeftRightMoveFocus = False
        Me.txt_DirectorvoterNo.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.TWO
        Me.txt_DirectorvoterNo.RegularExpression = Nothing
        Me.txt_DirectorvoterNo.RegularExpressionErrorMessage = Nothing
        Me.txt_DirectorvoterNo.SearchColumnIndex = 0
        Me.txt_DirectorvoterNo.ShowHelp = False
        Me.txt_DirectorvoterNo.ShowMessage = False
        Me.txt_DirectorvoterNo.Size = New System.Drawing.Size(227, 20)
        Me.txt_DirectorvoterNo.TabIndex = 14
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(22, 76)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(56, 13)
        Me.Label15.TabIndex = 1
        Me.Label15.Text = "Address2"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(21, 127)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(10, 13)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "*"
        '
        'Grp_Dec
        '
        Me.Grp_Dec.Controls.Add(Me.dptDeclarationDate)
        Me.Grp_Dec.Controls.Add(Me.Label19)
        Me.Grp_Dec.Controls.Add(Me.wct_DinSPan)
        Me.Grp_Dec.Controls.Add(Me.lbl_Declarationname)
        Me.Grp_Dec.Controls.Add(Me.wct_DeclarationSPan)
        Me.Grp_Dec.Controls.Add(Me.txt_Pan)
        Me.Grp_Dec.Controls.Add(Me.txt_PanofFather)
        Me.Grp_Dec.Controls.Add(Me.txt_DeclarationLstName)
        Me.Grp_Dec.Controls.Add(Me.txt_DsalutionName)
        Me.Grp_Dec.Controls.Add(Me.Label4)
        Me.Grp_Dec.Controls.Add(Me.txt_DFirstName)
        Me.Grp_Dec.Controls.Add(Me.txt_DMiddleName)
        Me.Grp_Dec.Controls.Add(Me.Label7)
        Me.Grp_Dec.Controls.Add(Me.txt_Designation)
        Me.Grp_Dec.Controls.Add(Me.Lbl_Declaration)
        Me.Grp_Dec.Controls.Add(Me.txt_FathersName)
        Me.Grp_Dec.Controls.Add(Me.Lbl_Designation)
        Me.Grp_Dec.Controls.Add(Me.ComboBox1)
        Me.Grp_Dec.Controls.Add(Me.Label14)
        Me.Grp_Dec.Controls.Add(Me.txt_Adddirectorvoterno)
        Me.Grp_Dec.Controls.Add(Me.txt_SageData)
        Me.Grp_Dec.Controls.Add(Me.Label9)
        Me.Grp_Dec.Controls.Add(Me.Label11)
        Me.Grp_Dec.Controls.Add(Me.Label26)
        Me.Grp_Dec.Controls.Add(Me.Label27)
        Me.Grp_Dec.Controls.Add(Me.Label28)
        Me.Grp_Dec.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Grp_Dec.Location = New System.Drawing.Point(18, 279)
        Me.Grp_Dec.Name = "Grp_Dec"
        Me.Grp_Dec.Size = New System.Drawing.Size(754, 271)
        Me.Grp_Dec.TabIndex = 0
        Me.Grp_Dec.TabStop = False
        Me.Grp_Dec.Text = "Declaration details"
        '
        'dptDeclarationDate
        '
        Me.dptDeclarationDate.Checked = False
        Me.dptDeclarationDate.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dptDeclarationDate.Location = New System.Drawing.Point(104, 135)
        Me.dptDeclarationDate.Name = "dptDeclarationDate"
        Me.dptDeclarationDate.ShowCheckBox = True
        Me.dptDeclarationDate.Size = New System.Drawing.Size(84, 20)
        Me.dptDeclarationDate.TabIndex = 27
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(22, 113)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(81, 14)
        Me.Label19.TabIndex = 0
        Me.Label19.Tag = ""
        Me.Label19.Text = "Date of birth"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'wct_DinSPan
        '
        Me.wct_DinSPan.BackColor = System.Drawing.Color.White
        CBalloonToolTip1.BackColor = CType(0, Long)
        CBalloonToolTip1.Centered = False
        CBalloonToolTip1.DelayTime = 500
        CBalloonToolTip1.ForeColor = CType(0, Long)
        CBalloonToolTip1.Icon = WebControl.CBalloonToolTip.ttIconType.TTNoIcon
        CBalloonToolTip1.PopupOnDemand = False
        CBalloonToolTip1.Style = WebControl.CBalloonToolTip.ttStyleEnum.TTBalloon
        CBalloonToolTip1.TipFont = Nothing
        CBalloonToolTip1.TipText = Nothing
        CBalloonToolTip1.Title = Nothing
        CBalloonToolTip1.VisibleTime = 5000
        Me.wct_DinSPan.BaloonToolTip = CBalloonToolTip1
        Me.wct_DinSPan.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.wct_DinSPan.EnterColor = System.Drawing.Color.Lavender
        Me.wct_DinSPan.EnterForeColor = System.Drawing.Color.Black
        Me.wct_DinSPan.ForeColor = System.Drawing.Color.Black
        Me.wct_DinSPan.FormattingEnabled = True
        Me.wct_DinSPan.LeaveColor = System.Drawing.Color.White
        Me.wct_DinSPan.LeaveForeColor = System.Drawing.Color.Black
        Me.wct_DinSPan.Location = New System.Drawing.Point(600, 59)
        Me.wct_DinSPan.Name = "wct_DinSPan"
        Me.wct_DinSPan.Size = New System.Drawing.Size(137, 22)
        Me.wct_DinSPan.TabIndex = 5
        '
        'lbl_Declarationname
        '
        Me.lbl_Declarationname.AutoSize = True
        Me.lbl_Declarationname.Location = New System.Drawing.Point(11, 14)
        Me.lbl_Declarationname.Name = "lbl_Declarationname"
        Me.lbl_Declarationname.Size = New System.Drawing.Size(49, 14)
        Me.lbl_Declarationname.TabIndex = 2
        Me.lbl_Declarationname.Text = "Prefix"
        '
        'wct_DeclarationSPan
        '
        Me.wct_DeclarationSPan.BackColor = System.Drawing.Color.White
        CBalloonToolTip2.BackColor = CType(0, Long)
        CBalloonToolTip2.Centered = False
        CBalloonToolTip2.DelayTime = 500
        CBalloonToolTip2.ForeColor = CType(0, Long)
        CBalloonToolTip2.Icon = WebControl.CBalloonToolTip.ttIconType.TTNoIcon
        CBalloonToolTip2.PopupOnDemand = False
        CBalloonToolTip2.Style = WebControl.CBalloonToolTip.ttStyleEnum.TTBalloon
        CBalloonToolTip2.TipFont = Nothing
        CBalloonToolTip2.TipText = Nothing
        CBalloonToolTip2.Title = Nothing
        CBalloonToolTip2.VisibleTime = 5000
        Me.wct_DeclarationSPan.BaloonToolTip = CBalloonToolTip2
        Me.wct_DeclarationSPan.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.wct_DeclarationSPan.EnterColor = System.Drawing.Color.Lavender
        Me.wct_DeclarationSPan.EnterForeColor = System.Drawing.Color.Black
        Me.wct_DeclarationSPan.ForeColor = System.Drawing.Color.Black
        Me.wct_DeclarationSPan.FormattingEnabled = True
        Me.wct_DeclarationSPan.LeaveColor = System.Drawing.Color.White
        Me.wct_DeclarationSPan.LeaveForeColor = System.Drawing.Color.Black
        Me.wct_DeclarationSPan.Location = New System.Drawing.Point(237, 58)
        Me.wct_DeclarationSPan.Name = "wct_DeclarationSPan"
        Me.wct_DeclarationSPan.Size = New System.Drawing.Size(344, 22)
        Me.wct_DeclarationSPan.TabIndex = 4
        '
        'txt_Pan
        '
        Me.txt_Pan.AutoFormat = CType(0, WebControl.WebTextBox.AUTOFORMAT_SETTINGS)
        Me.txt_Pan.BackColor = System.Drawing.Color.White
        Me.txt_Pan.Backcolor1 = System.Drawing.Color.White
        Me.txt_Pan.ConnectToListView = False
        Me.txt_Pan.CustomInputTypeString = Nothing
        Me.txt_Pan.EnterColor = System.Drawing.Color.White
        Me.txt_Pan.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_Pan.EnterForeColor = System.Drawing.Color.Black
        Me.txt_Pan.ForeColor = System.Drawing.Color.Black
        Me.txt_Pan.HelpString = ""
        Me.txt_Pan.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.DecimalInput
        Me.txt_Pan.IsValidated = False
        Me.txt_Pan.LeaveColor = System.Drawing.Color.White
        Me.txt_Pan.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_Pan.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_Pan.ListView = Nothing
        Me.txt_Pan.Location = New System.Drawing.Point(516, 97)
        Me.txt_Pan.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_Pan.MandatoryField = False
        Me.txt_Pan.Max = CType(0, Long)
        Me.txt_Pan.MaxLength = 10
        Me.txt_Pan.Min = CType(0, Long)
        Me.txt_Pan.Name = "txt_Pan"
        Me.txt_Pan.OnEnterBackMoveFocus = False
        Me.txt_Pan.OnLeftRightMoveFocus = False
        Me.txt_Pan.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.TWO
        Me.txt_Pan.RegularExpression = Nothing
        Me.txt_Pan.RegularExpressionErrorMessage = Nothing
        Me.txt_Pan.SearchColumnIndex = 0
        Me.txt_Pan.ShowHelp = False
        Me.txt_Pan.ShowMessage = False
        Me.txt_Pan.Size = New System.Drawing.Size(185, 20)
        Me.txt_Pan.TabIndex = 15
        Me.txt_Pan.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_PanofFather
        '
        Me.txt_PanofFather.AutoFormat = CType(0, WebControl.WebTextBox.AUTOFORMAT_SETTINGS)
        Me.txt_PanofFather.BackColor = System.Drawing.Color.White
        Me.txt_PanofFather.Backcolor1 = System.Drawing.Color.White
        Me.txt_PanofFather.ConnectToListView = False
        Me.txt_PanofFather.CustomInputTypeString = Nothing
        Me.txt_PanofFather.EnterColor = System.Drawing.Color.White
        Me.txt_PanofFather.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_PanofFather.EnterForeColor = System.Drawing.Color.Black
        Me.txt_PanofFather.ForeColor = System.Drawing.Color.Black
        Me.txt_PanofFather.HelpString = ""
        Me.txt_PanofFather.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.DecimalInput
        Me.txt_PanofFather.IsValidated = False
        Me.txt_PanofFather.LeaveColor = System.Drawing.Color.White
        Me.txt_PanofFather.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_PanofFather.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_PanofFather.ListView = Nothing
        Me.txt_PanofFather.Location = New System.Drawing.Point(11, 97)
        Me.txt_PanofFather.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_PanofFather.MandatoryField = False
        Me.txt_PanofFather.Max = CType(0, Long)
        Me.txt_PanofFather.Min = CType(0, Long)
        Me.txt_PanofFather.Name = "txt_PanofFather"
        Me.txt_PanofFather.OnEnterBackMoveFocus = False
        Me.txt_PanofFather.OnLeftRightMoveFocus = False
        Me.txt_PanofFather.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.TWO
        Me.txt_PanofFather.RegularExpression = Nothing
        Me.txt_PanofFather.RegularExpressionErrorMessage = Nothing
        Me.txt_PanofFather.SearchColumnIndex = 0
        Me.txt_PanofFather.ShowHelp = False
        Me.txt_PanofFather.ShowMessage = False
        Me.txt_PanofFather.Size = New System.Drawing.Size(151, 20)
        Me.txt_PanofFather.TabIndex = 14
        '
        'txt_DeclarationLstName
        '
        Me.txt_DeclarationLstName.AutoFormat = CType(0, WebControl.WebTextBox.AUTOFORMAT_SETTINGS)
        Me.txt_DeclarationLstName.BackColor = System.Drawing.Color.White
        Me.txt_DeclarationLstName.Backcolor1 = System.Drawing.Color.White
        Me.txt_DeclarationLstName.ConnectToListView = False
        Me.txt_DeclarationLstName.CustomInputTypeString = Nothing
        Me.txt_DeclarationLstName.EnterColor = System.Drawing.Color.White
        Me.txt_DeclarationLstName.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_DeclarationLstName.EnterForeColor = System.Drawing.Color.Black
        Me.txt_DeclarationLstName.ForeColor = System.Drawing.Color.Black
        Me.txt_DeclarationLstName.HelpString = ""
        Me.txt_DeclarationLstName.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.DecimalInput
        Me.txt_DeclarationLstName.IsValidated = False
        Me.txt_DeclarationLstName.LeaveColor = System.Drawing.Color.White
        Me.txt_DeclarationLstName.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_DeclarationLstName.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_DeclarationLstName.ListView = Nothing
        Me.txt_DeclarationLstName.Location = New System.Drawing.Point(388, 34)
        Me.txt_DeclarationLstName.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_DeclarationLstName.MandatoryField = False
        Me.txt_DeclarationLstName.Max = CType(0, Long)
        Me.txt_DeclarationLstName.Min = CType(0, Long)
        Me.txt_DeclarationLstName.Name = "txt_DeclarationLstName"
        Me.txt_DeclarationLstName.OnEnterBackMoveFocus = False
        Me.txt_DeclarationLstName.OnLeftRightMoveFocus = False
        Me.txt_DeclarationLstName.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.TWO
        Me.txt_DeclarationLstName.RegularExpression = Nothing
        Me.txt_DeclarationLstName.RegularExpressionErrorMessage = Nothing
        Me.txt_DeclarationLstName.SearchColumnIndex = 0
        Me.txt_DeclarationLstName.ShowHelp = False
        Me.txt_DeclarationLstName.ShowMessage = False
        Me.txt_DeclarationLstName.Size = New System.Drawing.Size(180, 20)
        Me.txt_DeclarationLstName.TabIndex = 1
        '
        'txt_DsalutionName
        '
        Me.txt_DsalutionName.AutoFormat = CType(0, WebControl.WebTextBox.AUTOFORMAT_SETTINGS)
        Me.txt_DsalutionName.BackColor = System.Drawing.Color.White
        Me.txt_DsalutionName.Backcolor1 = System.Drawing.Color.White
        Me.txt_DsalutionName.ConnectToListView = False
        Me.txt_DsalutionName.CustomInputTypeString = Nothing
        Me.txt_DsalutionName.EnterColor = System.Drawing.Color.White
        Me.txt_DsalutionName.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_DsalutionName.EnterForeColor = System.Drawing.Color.Black
        Me.txt_DsalutionName.ForeColor = System.Drawing.Color.Black
        Me.txt_DsalutionName.HelpString = ""
        Me.txt_DsalutionName.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.DecimalInput
        Me.txt_DsalutionName.IsValidated = False
        Me.txt_DsalutionName.LeaveColor = System.Drawing.Color.White
        Me.txt_DsalutionName.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_DsalutionName.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_DsalutionName.ListView = Nothing
        Me.txt_DsalutionName.Location = New System.Drawing.Point(11, 33)
        Me.txt_DsalutionName.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_DsalutionName.MandatoryField = False
        Me.txt_DsalutionName.Max = CType(0, Long)
        Me.txt_DsalutionName.MaxLength = 10
        Me.txt_DsalutionName.Min = CType(0, Long)
        Me.txt_DsalutionName.Name = "txt_DsalutionName"
        Me.txt_DsalutionName.OnEnterBackMoveFocus = False
        Me.txt_DsalutionName.OnLeftRightMoveFocus = False
        Me.txt_DsalutionName.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.TWO
        Me.txt_DsalutionName.RegularExpression = Nothing
        Me.txt_DsalutionName.RegularExpressionErrorMessage = Nothing
        Me.txt_DsalutionName.SearchColumnIndex = 0
        Me.txt_DsalutionName.ShowHelp = False
        Me.txt_DsalutionName.ShowMessage = False
        Me.txt_DsalutionName.Size = New System.Drawing.Size(84, 20)
        Me.txt_DsalutionName.TabIndex = 1
        Me.txt_DsalutionName.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(392, 14)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(51, 14)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Surname"
        '
        'txt_DFirstName
        '
        Me.txt_DFirstName.AutoFormat = CType(0, WebControl.WebTextBox.AUTOFORMAT_SETTINGS)
        Me.txt_DFirstName.BackColor = System.Drawing.Color.White
        Me.txt_DFirstName.Backcolor1 = System.Drawing.Color.White
        Me.txt_DFirstName.ConnectToListView = False
        Me.txt_DFirstName.CustomInputTypeString = Nothing
        Me.txt_DFirstName.EnterColor = System.Drawing.Color.White
        Me.txt_DFirstName.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_DFirstName.EnterForeColor = System.Drawing.Color.Black
        Me.txt_DFirstName.ForeColor = System.Drawing.Color.Black
        Me.txt_DFirstName.HelpString = ""
        Me.txt_DFirstName.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.DecimalInput
        Me.txt_DFirstName.IsValidated = False
        Me.txt_DFirstName.LeaveColor = System.Drawing.Color.White
        Me.txt_DFirstName.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_DFirstName.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_DFirstName.ListView = Nothing
        Me.txt_DFirstName.Location = New System.Drawing.Point(102, 34)
        Me.txt_DFirstName.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_DFirstName.MandatoryField = False
        Me.txt_DFirstName.Max = CType(0, Long)
        Me.txt_DFirstName.Min = CType(0, Long)
        Me.txt_DFirstName.Name = "txt_DFirstName"
        Me.txt_DFirstName.OnEnterBackMoveFocus = False
        Me.txt_DFirstName.OnLeftRightMoveFocus = False
        Me.txt_DFirstName.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.TWO
        Me.txt_DFirstName.RegularExpression = Nothing
        Me.txt_DFirstName.RegularExpressionErrorMessage = Nothing
        Me.txt_DFirstName.SearchColumnIndex = 0
        Me.txt_DFirstName.ShowHelp = False
        Me.txt_DFirstName.ShowMessage = False
        Me.txt_DFirstName.Size = New System.Drawing.Size(130, 20)
        Me.txt_DFirstName.TabIndex = 1
        '
        'txt_DMiddleName
        '
        Me.txt_DMiddleName.AutoFormat = CType(0, WebControl.WebTextBox.AUTOFORMAT_SETTINGS)
        Me.txt_DMiddleName.BackColor = System.Drawing.Color.White
        Me.txt_DMiddleName.Backcolor1 = System.Drawing.Color.White
        Me.txt_DMiddleName.ConnectToListView = False
        Me.txt_DMiddleName.CustomInputTypeString = Nothing
        Me.txt_DMiddleName.EnterColor = System.Drawing.Color.White
        Me.txt_DMiddleName.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_DMiddleName.EnterForeColor = System.Drawing.Color.Black
        Me.txt_DMiddleName.ForeColor = System.Drawing.Color.Black
        Me.txt_DMiddleName.HelpString = ""
        Me.txt_DMiddleName.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.DecimalInput
        Me.txt_DMiddleName.IsValidated = False
        Me.txt_DMiddleName.LeaveColor = System.Drawing.Color.White
        Me.txt_DMiddleName.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_DMiddleName.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_DMiddleName.ListView = Nothing
        Me.txt_DMiddleName.Location = New System.Drawing.Point(237, 34)
        Me.txt_DMiddleName.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_DMiddleName.MandatoryField = False
        Me.txt_DMiddleName.Max = CType(0, Long)
        Me.txt_DMiddleName.MaxLength = 50
        Me.txt_DMiddleName.Min = CType(0, Long)
        Me.txt_DMiddleName.Name = "txt_DMiddleName"
        Me.txt_DMiddleName.OnEnterBackMoveFocus = False
        Me.txt_DMiddleName.OnLeftRightMoveFocus = False
        Me.txt_DMiddleName.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.TWO
        Me.txt_DMiddleName.RegularExpression = Nothing
        Me.txt_DMiddleName.RegularExpressionErrorMessage = Nothing
        Me.txt_DMiddleName.SearchColumnIndex = 0
        Me.txt_DMiddleName.ShowHelp = False
        Me.txt_DMiddleName.ShowMessage = False
        Me.txt_DMiddleName.Size = New System.Drawing.Size(147, 20)
        Me.txt_DMiddleName.TabIndex = 1
        Me.txt_DMiddleName.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(238, 75)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(58, 14)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Fathers Pan"
        '
        'txt_Designation
        '
        Me.txt_Designation.AutoFormat = CType(0, WebControl.WebTextBox.AUTOFORMAT_SETTINGS)
        Me.txt_Designation.BackColor = System.Drawing.Color.White
        Me.txt_Designation.Backcolor1 = System.Drawing.Color.White
        Me.txt_Designation.ConnectToListView = False
        Me.txt_Designation.CustomInputTypeString = Nothing
        Me.txt_Designation.EnterColor = System.Drawing.Color.White
        Me.txt_Designation.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_Designation.EnterForeColor = System.Drawing.Color.Black
        Me.txt_Designation.ForeColor = System.Drawing.Color.Black
        Me.txt_Designation.HelpString = ""
        Me.txt_Designation.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.DecimalInput
        Me.txt_Designation.IsValidated = False
        Me.txt_Designation.LeaveColor = System.Drawing.Color.White
        Me.txt_Designation.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_Designation.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_Designation.ListView = Nothing
        Me.txt_Designation.Location = New System.Drawing.Point(600, 32)
        Me.txt_Designation.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_Designation.MandatoryField = False
        Me.txt_Designation.Max = CType(0, Long)
        Me.txt_Designation.MaxLength = 50
        Me.txt_Designation.Min = CType(0, Long)
        Me.txt_Designation.Name = "txt_Designation"
        Me.txt_Designation.OnEnterBackMoveFocus = False
        Me.txt_Designation.OnLeftRightMoveFocus = False
        Me.txt_Designation.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.TWO
        Me.txt_Designation.RegularExpression = Nothing
        Me.txt_Designation.RegularExpressionErrorMessage = Nothing
        Me.txt_Designation.SearchColumnIndex = 0
        Me.txt_Designation.ShowHelp = False
        Me.txt_Designation.ShowMessage = False
        Me.txt_Designation.Size = New System.Drawing.Size(143, 20)
        Me.txt_Designation.TabIndex = 1
        Me.txt_Designation.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Lbl_Declaration
        '
        Me.Lbl_Declaration.AutoSize = True
        Me.Lbl_Declaration.Location = New System.Drawing.Point(104, 14)
        Me.Lbl_Declaration.Name = "Lbl_Declaration"
        Me.Lbl_Declaration.Size = New System.Drawing.Size(66, 14)
        Me.Lbl_Declaration.TabIndex = 1
        Me.Lbl_Declaration.Text = "First Name"
        '
        'txt_FathersName
        '
        Me.txt_FathersName.AutoFormat = CType(0, WebControl.WebTextBox.AUTOFORMAT_SETTINGS)
        Me.txt_FathersName.BackColor = System.Drawing.Color.White
        Me.txt_FathersName.Backcolor1 = System.Drawing.Color.White
        Me.txt_FathersName.ConnectToListView = False
        Me.txt_FathersName.CustomInputTypeString = Nothing
        Me.txt_FathersName.EnterColor = System.Drawing.Color.White
        Me.txt_FathersName.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_FathersName.EnterForeColor = System.Drawing.Color.Black
        Me.txt_FathersName.ForeColor = System.Drawing.Color.Black
        Me.txt_FathersName.HelpString = ""
        Me.txt_FathersName.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.DecimalInput
        Me.txt_FathersName.IsValidated = False
        Me.txt_FathersName.LeaveColor = System.Drawing.Color.White
        Me.txt_FathersName.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_FathersName.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_FathersName.ListView = Nothing
        Me.txt_FathersName.Location = New System.Drawing.Point(11, 58)
        Me.txt_FathersName.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_FathersName.MandatoryField = False
        Me.txt_FathersName.Max = CType(0, Long)
        Me.txt_FathersName.Min = CType(0, Long)
        Me.txt_FathersName.Name = "txt_FathersName"
        Me.txt_FathersName.OnEnterBackMoveFocus = False
        Me.txt_FathersName.OnLeftRightMoveFocus = False
        Me.txt_FathersName.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.TWO
        Me.txt_FathersName.RegularExpression = Nothing
        Me.txt_FathersName.RegularExpressionErrorMessage = Nothing
        Me.txt_FathersName.SearchColumnIndex = 0
        Me.txt_FathersName.ShowHelp = False
        Me.txt_FathersName.ShowMessage = False
        Me.txt_FathersName.Size = New System.Drawing.Size(486, 20)
        Me.txt_FathersName.TabIndex = 0
        '
        'Lbl_Designation
        '
        Me.Lbl_Designation.AutoSize = True
        Me.Lbl_Designation.Location = New System.Drawing.Point(600, 47)
        Me.Lbl_Designation.Name = "Lbl_Designation"
        Me.Lbl_Designation.Size = New System.Drawing.Size(111, 14)
        Me.Lbl_Designation.TabIndex = 4
        Me.Lbl_Designation.Text = "Designation of SPan"
        '
        'ComboBox1
        '
        Me.ComboBox1.BackColor = System.Drawing.Color.White
        CBalloonToolTip3.BackColor = CType(0, Long)
        CBalloonToolTip3.Centered = False
        CBalloonToolTip3.DelayTime = 500
        CBalloonToolTip3.ForeColor = CType(0, Long)
        CBalloonToolTip3.Icon = WebControl.CBalloonToolTip.ttIconType.TTNoIcon
        CBalloonToolTip3.PopupOnDemand = False
        CBalloonToolTip3.Style = WebControl.CBalloonToolTip.ttStyleEnum.TTBalloon
        CBalloonToolTip3.TipFont = Nothing
        CBalloonToolTip3.TipText = Nothing
        CBalloonToolTip3.Title = Nothing
        CBalloonToolTip3.VisibleTime = 5000
        Me.ComboBox1.BaloonToolTip = CBalloonToolTip3
        Me.ComboBox1.EnterColor = System.Drawing.Color.Lavender
        Me.ComboBox1.EnterForeColor = System.Drawing.Color.Black
        Me.ComboBox1.ForeColor = System.Drawing.Color.Black
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.LeaveColor = System.Drawing.Color.White
        Me.ComboBox1.LeaveForeColor = System.Drawing.Color.Black
        Me.ComboBox1.Location = New System.Drawing.Point(237, 97)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(121, 22)
        Me.ComboBox1.TabIndex = 16
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(522, 24)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(127, 14)
        Me.Label14.TabIndex = 1
        Me.Label14.Text = "FhrSurname/HUF Name"
        '
        'txt_Adddirectorvoterno
        '
        Me.txt_Adddirectorvoterno.AutoFormat = CType(0, WebControl.WebTextBox.AUTOFORMAT_SETTINGS)
        Me.txt_Adddirectorvoterno.BackColor = System.Drawing.Color.White
        Me.txt_Adddirectorvoterno.Backcolor1 = System.Drawing.Color.White
        Me.txt_Adddirectorvoterno.ConnectToListView = False
        Me.txt_Adddirectorvoterno.CustomInputTypeString = Nothing
        Me.txt_Adddirectorvoterno.EnterColor = System.Drawing.Color.White
        Me.txt_Adddirectorvoterno.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_Adddirectorvoterno.EnterForeColor = System.Drawing.Color.Black
        Me.txt_Adddirectorvoterno.ForeColor = System.Drawing.Color.Black
        Me.txt_Adddirectorvoterno.HelpString = ""
        Me.txt_Adddirectorvoterno.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.NameInput
        Me.txt_Adddirectorvoterno.IsValidated = False
        Me.txt_Adddirectorvoterno.LeaveColor = System.Drawing.Color.White
        Me.txt_Adddirectorvoterno.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_Adddirectorvoterno.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_Adddirectorvoterno.ListView = Nothing
        Me.txt_Adddirectorvoterno.Location = New System.Drawing.Point(105, 129)
        Me.txt_Adddirectorvoterno.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_Adddirectorvoterno.MandatoryField = False
        Me.txt_Adddirectorvoterno.Max = CType(0, Long)
        Me.txt_Adddirectorvoterno.Min = CType(0, Long)
        Me.txt_Adddirectorvoterno.Name = "txt_Adddirectorvoterno"
        Me.txt_Adddirectorvoterno.OnEnterBackMoveFocus = False
        Me.txt_Adddirectorvoterno.OnLeftRightMoveFocus = False
        Me.txt_Adddirectorvoterno.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.TWO
        Me.txt_Adddirectorvoterno.RegularExpression = Nothing
        Me.txt_Adddirectorvoterno.RegularExpressionErrorMessage = Nothing
        Me.txt_Adddirectorvoterno.SearchColumnIndex = 0
        Me.txt_Adddirectorvoterno.ShowHelp = False
        Me.txt_Adddirectorvoterno.ShowMessage = False
        Me.txt_Adddirectorvoterno.Size = New System.Drawing.Size(265, 20)
        Me.txt_Adddirectorvoterno.TabIndex = 44
        '
        'txt_SageData
        '
        Me.txt_SageData.AutoFormat = CType(0, WebControl.WebTextBox.AUTOFORMAT_SETTINGS)
        Me.txt_SageData.BackColor = System.Drawing.Color.White
        Me.txt_SageData.Backcolor1 = System.Drawing.Color.White
        Me.txt_SageData.ConnectToListView = False
        Me.txt_SageData.CustomInputTypeString = Nothing
        Me.txt_SageData.EnterColor = System.Drawing.Color.White
        Me.txt_SageData.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_SageData.EnterForeColor = System.Drawing.Color.Black
        Me.txt_SageData.ForeColor = System.Drawing.Color.Black
        Me.txt_SageData.HelpString = ""
        Me.txt_SageData.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.DecimalInput
        Me.txt_SageData.IsValidated = False
        Me.txt_SageData.LeaveColor = System.Drawing.Color.White
        Me.txt_SageData.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_SageData.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_SageData.ListView = Nothing
        Me.txt_SageData.Location = New System.Drawing.Point(107, 109)
        Me.txt_SageData.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_SageData.MandatoryField = False
        Me.txt_SageData.Max = CType(0, Long)
        Me.txt_SageData.MaxLength = 20
        Me.txt_SageData.Min = CType(0, Long)
        Me.txt_SageData.Name = "txt_SageData"
        Me.txt_SageData.OnEnterBackMoveFocus = False
        Me.txt_SageData.OnLeftRightMoveFocus = False
        Me.txt_SageData.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.TWO
        Me.txt_SageData.RegularExpression = Nothing
        Me.txt_SageData.RegularExpressionErrorMessage = Nothing
        Me.txt_SageData.SearchColumnIndex = 0
        Me.txt_SageData.ShowHelp = False
        Me.txt_SageData.ShowMessage = False
        Me.txt_SageData.Size = New System.Drawing.Size(107, 20)
        Me.txt_SageData.TabIndex = 13
        Me.txt_SageData.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(391, 77)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(111, 14)
        Me.Label9.TabIndex = 8
        Me.Label9.Text = "Identity Card Type"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(118, 92)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(10, 13)
        Me.Label11.TabIndex = 9
        Me.Label11.Text = "*"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(517, 172)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(46, 14)
        Me.Label26.TabIndex = 11
        Me.Label26.Text = "Address"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(392, 99)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(27, 14)
        Me.Label27.TabIndex = 19
        Me.Label27.Text = "Place"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(516, 80)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(26, 14)
        Me.Label28.TabIndex = 21
        Me.Label28.Text = "PAN"
        '
        'Lbl_Sagedata
        '
        Me.Lbl_Sagedata.AutoSize = True
        Me.Lbl_Sagedata.ForeColor = System.Drawing.Color.Maroon
        Me.Lbl_Sagedata.Location = New System.Drawing.Point(590, 16)
        Me.Lbl_Sagedata.Name = "Lbl_Sagedata"
        Me.Lbl_Sagedata.Size = New System.Drawing.Size(60, 14)
        Me.Lbl_Sagedata.TabIndex = 28
        Me.Lbl_Sagedata.Text = "Sage Data"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.ForeColor = System.Drawing.Color.Maroon
        Me.Label12.Location = New System.Drawing.Point(473, 20)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(83, 14)
        Me.Label12.TabIndex = 1
        Me.Label12.Text = "Last Updated on:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Maroon
        Me.Label1.Location = New System.Drawing.Point(16, 240)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(200, 14)
        Me.Label1.TabIndex = 30
        Me.Label1.Text = "Fields marked * are mandatory"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ComboBox3)
        Me.GroupBox1.Controls.Add(Me.Label30)
        Me.GroupBox1.Controls.Add(Me.ComboBox4)
        Me.GroupBox1.Controls.Add(Me.GroupBox4)
        Me.GroupBox1.Controls.Add(Me.lbl_Maile)
        Me.GroupBox1.Controls.Add(Me.Lbl_Transgender)
        Me.GroupBox1.Controls.Add(Me.Lbl_Female)
        Me.Grp_Dec.Controls.Add(Me.wct_Din)
        Me.GroupBox1.Controls.Add(Me.txt_DirectorDVC)
        Me.GroupBox1.Controls.Add(Me.Label23)
        Me.GroupBox1.Controls.Add(Me.Label29)
        Me.GroupBox1.Controls.Add(Me.txt_IssueTo)
        Me.GroupBox1.Controls.Add(Me.dptNoticedate)
        Me.GroupBox1.Controls.Add(Me.wct_Nationality)
        Me.GroupBox1.Controls.Add(Me.Label25)
        Me.GroupBox1.Controls.Add(Me.Label21)
        Me.GroupBox1.Controls.Add(Me.Label20)
        Me.GroupBox1.Controls.Add(Me.txt_DirectorNamedin)
        Me.GroupBox1.Controls.Add(Me.ComboBox2)
        Me.Grp_Dec.Controls.Add(Me.Label24)
        Me.GroupBox1.Controls.Add(Me.dptNoticeidentitydate)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.txt_DirectorPassportno)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txt_DirectorDrevingno)
        Me.GroupBox1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(286, 158)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(241, 46)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Other Details"
        '
        'ComboBox3
        '
        Me.ComboBox3.BackColor = System.Drawing.Color.White
        CBalloonToolTip4.BackColor = CType(0, Long)
        CBalloonToolTip4.Centered = False
        CBalloonToolTip4.DelayTime = 500
        CBalloonToolTip4.ForeColor = CType(0, Long)
        CBalloonToolTip4.Icon = WebControl.CBalloonToolTip.ttIconType.TTNoIcon
        CBalloonToolTip4.PopupOnDemand = False
        CBalloonToolTip4.Style = WebControl.CBalloonToolTip.ttStyleEnum.TTBalloon
        CBalloonToolTip4.TipFont = Nothing
        CBalloonToolTip4.TipText = Nothing
        CBalloonToolTip4.Title = Nothing
        CBalloonToolTip4.VisibleTime = 5000
        Me.ComboBox3.BaloonToolTip = CBalloonToolTip4
        Me.ComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.ComboBox3.EnterColor = System.Drawing.Color.Lavender
        Me.ComboBox3.EnterForeColor = System.Drawing.Color.Black
        Me.ComboBox3.ForeColor = System.Drawing.Color.Black
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.LeaveColor = System.Drawing.Color.White
        Me.ComboBox3.LeaveForeColor = System.Drawing.Color.Black
        Me.ComboBox3.Location = New System.Drawing.Point(99, 11)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(121, 22)
        Me.ComboBox3.TabIndex = 17
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(4, 17)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(80, 14)
        Me.Label30.TabIndex = 36
        Me.Label30.Text = "Document For"
        '
        'ComboBox4
        '
        Me.ComboBox4.BackColor = System.Drawing.Color.White
        CBalloonToolTip5.BackColor = CType(0, Long)
        CBalloonToolTip5.Centered = False
        CBalloonToolTip5.DelayTime = 500
        CBalloonToolTip5.ForeColor = CType(0, Long)
        CBalloonToolTip5.Icon = WebControl.CBalloonToolTip.ttIconType.TTNoIcon
        CBalloonToolTip5.PopupOnDemand = False
        CBalloonToolTip5.Style = WebControl.CBalloonToolTip.ttStyleEnum.TTBalloon
        CBalloonToolTip5.TipFont = Nothing
        CBalloonToolTip5.TipText = Nothing
        CBalloonToolTip5.Title = Nothing
        CBalloonToolTip5.VisibleTime = 5000
        Me.ComboBox4.BaloonToolTip = CBalloonToolTip5
        Me.ComboBox4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.ComboBox4.EnterColor = System.Drawing.Color.Lavender
        Me.ComboBox4.EnterForeColor = System.Drawing.Color.Black
        Me.ComboBox4.ForeColor = System.Drawing.Color.Black
        Me.ComboBox4.FormattingEnabled = True
        Me.ComboBox4.LeaveColor = System.Drawing.Color.White
        Me.ComboBox4.LeaveForeColor = System.Drawing.Color.Black
        Me.ComboBox4.Location = New System.Drawing.Point(510, 410)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(242, 22)
        Me.ComboBox4.TabIndex = 37
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.rbtn_Male)
        Me.GroupBox4.Controls.Add(Me.rbtn_Transgen)
        Me.GroupBox4.Controls.Add(Me.rbtn_Female)
        Me.GroupBox4.Location = New System.Drawing.Point(257, 230)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(239, 37)
        Me.GroupBox4.TabIndex = 10
        Me.GroupBox4.TabStop = False
        '
        'rbtn_Male
        '
        Me.rbtn_Male.AutoSize = True
        Me.rbtn_Male.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtn_Male.Location = New System.Drawing.Point(10, 12)
        Me.rbtn_Male.Name = "rbtn_Male"
        Me.rbtn_Male.Size = New System.Drawing.Size(14, 13)
        Me.rbtn_Male.TabIndex = 0
        Me.rbtn_Male.Tag = ""
        Me.rbtn_Male.Text = " "
        Me.rbtn_Male.UseVisualStyleBackColor = True
        '
        'rbtn_Transgen
        '
        Me.rbtn_Transgen.AutoSize = True
        Me.rbtn_Transgen.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtn_Transgen.Location = New System.Drawing.Point(174, 12)
        Me.rbtn_Transgen.Name = "rbtn_Transgen"
        Me.rbtn_Transgen.Size = New System.Drawing.Size(14, 13)
        Me.rbtn_Transgen.TabIndex = 2
        Me.rbtn_Transgen.Tag = ""
        Me.rbtn_Transgen.Text = " "
        Me.rbtn_Transgen.UseVisualStyleBackColor = True
        '
        'rbtn_Female
        '
        Me.rbtn_Female.AutoSize = True
        Me.rbtn_Female.Checked = True
        Me.rbtn_Female.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtn_Female.Location = New System.Drawing.Point(92, 12)
        Me.rbtn_Female.Name = "rbtn_Female"
        Me.rbtn_Female.Size = New System.Drawing.Size(14, 13)
        Me.rbtn_Female.TabIndex = 1
        Me.rbtn_Female.TabStop = True
        Me.rbtn_Female.Tag = ""
        Me.rbtn_Female.Text = " "
        Me.rbtn_Female.UseVisualStyleBackColor = True
        '
        'lbl_Maile
        '
        Me.lbl_Maile.AutoSize = True
        Me.lbl_Maile.ForeColor = System.Drawing.Color.Red
        Me.lbl_Maile.Location = New System.Drawing.Point(3, 569)
        Me.lbl_Maile.Name = "lbl_Maile"
        Me.lbl_Maile.Size = New System.Drawing.Size(4, 14)
        Me.lbl_Maile.TabIndex = 0
        Me.lbl_Maile.Text = " "
        '
        'Lbl_Transgender
        '
        Me.Lbl_Transgender.AutoSize = True
        Me.Lbl_Transgender.ForeColor = System.Drawing.Color.Red
        Me.Lbl_Transgender.Location = New System.Drawing.Point(3, 586)
        Me.Lbl_Transgender.Name = "Lbl_Transgender"
        Me.Lbl_Transgender.Size = New System.Drawing.Size(4, 14)
        Me.Lbl_Transgender.TabIndex = 0
        Me.Lbl_Transgender.Text = " "
        '
        'Lbl_Female
        '
        Me.Lbl_Female.AutoSize = True
        Me.Lbl_Female.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Female.Location = New System.Drawing.Point(712, 240)
        Me.Lbl_Female.Name = "Lbl_Female"
        Me.Lbl_Female.Size = New System.Drawing.Size(4, 14)
        Me.Lbl_Female.TabIndex = 0
        Me.Lbl_Female.Text = " "
        '
        'wct_Din
        '
        Me.wct_Din.BackColor = System.Drawing.Color.White
        CBalloonToolTip6.BackColor = CType(0, Long)
        CBalloonToolTip6.Centered = False
        CBalloonToolTip6.DelayTime = 500
        CBalloonToolTip6.ForeColor = CType(0, Long)
        CBalloonToolTip6.Icon = WebControl.CBalloonToolTip.ttIconType.TTNoIcon
        CBalloonToolTip6.PopupOnDemand = False
        CBalloonToolTip6.Style = WebControl.CBalloonToolTip.ttStyleEnum.TTBalloon
        CBalloonToolTip6.TipFont = Nothing
        CBalloonToolTip6.TipText = Nothing
        CBalloonToolTip6.Title = Nothing
        CBalloonToolTip6.VisibleTime = 5000
        Me.wct_Din.BaloonToolTip = CBalloonToolTip6
        Me.wct_Din.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.wct_Din.EnterColor = System.Drawing.Color.Lavender
        Me.wct_Din.EnterForeColor = System.Drawing.Color.Black
        Me.wct_Din.ForeColor = System.Drawing.Color.Black
        Me.wct_Din.FormattingEnabled = True
        Me.wct_Din.LeaveColor = System.Drawing.Color.White
        Me.wct_Din.LeaveForeColor = System.Drawing.Color.Black
        Me.wct_Din.Location = New System.Drawing.Point(11, 212)
        Me.wct_Din.Name = "wct_Din"
        Me.wct_Din.Size = New System.Drawing.Size(164, 22)
        Me.wct_Din.TabIndex = 10
        '
        'txt_DirectorDVC
        '
        Me.txt_DirectorDVC.AutoFormat = CType(0, WebControl.WebTextBox.AUTOFORMAT_SETTINGS)
        Me.txt_DirectorDVC.BackColor = System.Drawing.Color.White
        Me.txt_DirectorDVC.Backcolor1 = System.Drawing.Color.White
        Me.txt_DirectorDVC.ConnectToListView = False
        Me.txt_DirectorDVC.CustomInputTypeString = Nothing
        Me.txt_DirectorDVC.EnterColor = System.Drawing.Color.White
        Me.txt_DirectorDVC.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_DirectorDVC.EnterForeColor = System.Drawing.Color.Black
        Me.txt_DirectorDVC.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_DirectorDVC.ForeColor = System.Drawing.Color.Black
        Me.txt_DirectorDVC.HelpString = ""
        Me.txt_DirectorDVC.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.DecimalInput
        Me.txt_DirectorDVC.IsValidated = False
        Me.txt_DirectorDVC.LeaveColor = System.Drawing.Color.White
        Me.txt_DirectorDVC.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_DirectorDVC.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_DirectorDVC.ListView = Nothing
        Me.txt_DirectorDVC.Location = New System.Drawing.Point(379, 192)
        Me.txt_DirectorDVC.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_DirectorDVC.MandatoryField = False
        Me.txt_DirectorDVC.Max = CType(0, Long)
        Me.txt_DirectorDVC.Min = CType(0, Long)
        Me.txt_DirectorDVC.Name = "txt_DirectorDVC"
        Me.txt_DirectorDVC.OnEnterBackMoveFocus = False
        Me.txt_DirectorDVC.OnLeftRightMoveFocus = False
        Me.txt_DirectorDVC.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.TWO
        Me.txt_DirectorDVC.RegularExpression = Nothing
        Me.txt_DirectorDVC.RegularExpressionErrorMessage = Nothing
        Me.txt_DirectorDVC.SearchColumnIndex = 0
        Me.txt_DirectorDVC.ShowHelp = False
        Me.txt_DirectorDVC.ShowMessage = False
        Me.txt_DirectorDVC.Size = New System.Drawing.Size(357, 20)
        Me.txt_DirectorDVC.TabIndex = 14
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(19, 15)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(40, 14)
        Me.Label23.TabIndex = 4
        Me.Label23.Text = "Gender"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Verdana", 7.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(342, 14)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(58, 14)
        Me.Label29.TabIndex = 34
        Me.Label29.Text = "DIR-2 DVC"
        '
        'txt_IssueTo
        '
        Me.txt_IssueTo.AutoFormat = CType(0, WebControl.WebTextBox.AUTOFORMAT_SETTINGS)
        Me.txt_IssueTo.BackColor = System.Drawing.Color.White
        Me.txt_IssueTo.Backcolor1 = System.Drawing.Color.White
        Me.txt_IssueTo.ConnectToListView = False
        Me.txt_IssueTo.CustomInputTypeString = Nothing
        Me.txt_IssueTo.EnterColor = System.Drawing.Color.White
        Me.txt_IssueTo.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_IssueTo.EnterForeColor = System.Drawing.Color.Black
        Me.txt_IssueTo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_IssueTo.ForeColor = System.Drawing.Color.Black
        Me.txt_IssueTo.HelpString = ""
        Me.txt_IssueTo.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.NameInput
        Me.txt_IssueTo.IsValidated = False
        Me.txt_IssueTo.LeaveColor = System.Drawing.Color.White
        Me.txt_IssueTo.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_IssueTo.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_IssueTo.ListView = Nothing
        Me.txt_IssueTo.Location = New System.Drawing.Point(388, 62)
        Me.txt_IssueTo.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_IssueTo.MandatoryField = False
        Me.txt_IssueTo.Max = CType(0, Long)
        Me.txt_IssueTo.Min = CType(0, Long)
        Me.txt_IssueTo.Name = "txt_IssueTo"
        Me.txt_IssueTo.OnEnterBackMoveFocus = False
        Me.txt_IssueTo.OnLeftRightMoveFocus = False
        Me.txt_IssueTo.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.TWO
        Me.txt_IssueTo.RegularExpression = Nothing
        Me.txt_IssueTo.RegularExpressionErrorMessage = Nothing
        Me.txt_IssueTo.SearchColumnIndex = 0
        Me.txt_IssueTo.ShowHelp = False
        Me.txt_IssueTo.ShowMessage = False
        Me.txt_IssueTo.Size = New System.Drawing.Size(117, 20)
        Me.txt_IssueTo.TabIndex = 8
        '
        'dptNoticedate
        '
        Me.dptNoticedate.Checked = False
        Me.dptNoticedate.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dptNoticedate.Location = New System.Drawing.Point(86, 72)
        Me.dptNoticedate.Name = "dptNoticedate"
        Me.dptNoticedate.ShowCheckBox = True
        Me.dptNoticedate.Size = New System.Drawing.Size(86, 20)
        Me.dptNoticedate.TabIndex = 27
        '
        'wct_Nationality
        '
        Me.wct_Nationality.BackColor = System.Drawing.Color.White
        CBalloonToolTip7.BackColor = CType(0, Long)
        CBalloonToolTip7.Centered = False
        CBalloonToolTip7.DelayTime = 500
        CBalloonToolTip7.ForeColor = CType(0, Long)
        CBalloonToolTip7.Icon = WebControl.CBalloonToolTip.ttIconType.TTNoIcon
        CBalloonToolTip7.PopupOnDemand = False
        CBalloonToolTip7.Style = WebControl.CBalloonToolTip.ttStyleEnum.TTBalloon
        CBalloonToolTip7.TipFont = Nothing
        CBalloonToolTip7.TipText = Nothing
        CBalloonToolTip7.Title = Nothing
        CBalloonToolTip7.VisibleTime = 5000
        Me.wct_Nationality.BaloonToolTip = CBalloonToolTip7
        Me.wct_Nationality.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.wct_Nationality.EnterColor = System.Drawing.Color.Lavender
        Me.wct_Nationality.EnterForeColor = System.Drawing.Color.Black
        Me.wct_Nationality.ForeColor = System.Drawing.Color.Black
        Me.wct_Nationality.FormattingEnabled = True
        Me.wct_Nationality.LeaveColor = System.Drawing.Color.White
        Me.wct_Nationality.LeaveForeColor = System.Drawing.Color.Black
        Me.wct_Nationality.Location = New System.Drawing.Point(294, 176)
        Me.wct_Nationality.Name = "wct_Nationality"
        Me.wct_Nationality.OnLeftRightMoveFocus = False
        Me.wct_Nationality.Size = New System.Drawing.Size(184, 22)
        Me.wct_Nationality.TabIndex = 11
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(20, 77)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(72, 14)
        Me.Label25.TabIndex = 32
        Me.Label25.Text = "Notice Date"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(391, 47)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(61, 14)
        Me.Label21.TabIndex = 30
        Me.Label21.Text = "Notice Date"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(294, 160)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(72, 14)
        Me.Label20.TabIndex = 38
        Me.Label20.Text = "Nationality"
        '
        'txt_DirectorNamedin
        '
        Me.txt_DirectorNamedin.AutoFormat = CType(0, WebControl.WebTextBox.AUTOFORMAT_SETTINGS)
        Me.txt_DirectorNamedin.BackColor = System.Drawing.Color.White
        Me.txt_DirectorNamedin.Backcolor1 = System.Drawing.Color.White
        Me.txt_DirectorNamedin.ConnectToListView = False
        Me.txt_DirectorNamedin.CustomInputTypeString = Nothing
        Me.txt_DirectorNamedin.EnterColor = System.Drawing.Color.White
        Me.txt_DirectorNamedin.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_DirectorNamedin.EnterForeColor = System.Drawing.Color.Black
        Me.txt_DirectorNamedin.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_DirectorNamedin.ForeColor = System.Drawing.Color.Black
        Me.txt_DirectorNamedin.HelpString = ""
        Me.txt_DirectorNamedin.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.NameInput
        Me.txt_DirectorNamedin.IsValidated = False
        Me.txt_DirectorNamedin.LeaveColor = System.Drawing.Color.White
        Me.txt_DirectorNamedin.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_DirectorNamedin.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_DirectorNamedin.ListView = Nothing
        Me.txt_DirectorNamedin.Location = New System.Drawing.Point(10, 137)
        Me.txt_DirectorNamedin.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_DirectorNamedin.MandatoryField = False
        Me.txt_DirectorNamedin.Max = CType(0, Long)
        Me.txt_DirectorNamedin.Min = CType(0, Long)
        Me.txt_DirectorNamedin.Name = "txt_DirectorNamedin"
        Me.txt_DirectorNamedin.OnEnterBackMoveFocus = False
        Me.txt_DirectorNamedin.OnLeftRightMoveFocus = False
        Me.txt_DirectorNamedin.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.TWO
        Me.txt_DirectorNamedin.RegularExpression = Nothing
        Me.txt_DirectorNamedin.RegularExpressionErrorMessage = Nothing
        Me.txt_DirectorNamedin.SearchColumnIndex = 0
        Me.txt_DirectorNamedin.ShowHelp = False
        Me.txt_DirectorNamedin.ShowMessage = False
        Me.txt_DirectorNamedin.Size = New System.Drawing.Size(270, 20)
        Me.txt_DirectorNamedin.TabIndex = 12
        '
        'ComboBox2
        '
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Items.AddRange(New Object() {"DIN", "PAN", "Passport", "Other"})
        Me.ComboBox2.Location = New System.Drawing.Point(274, 151)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(82, 22)
        Me.ComboBox2.TabIndex = 15
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(11, 196)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(54, 14)
        Me.Label24.TabIndex = 7
        Me.Label24.Text = "DIN/PAN"
        '
        'dptNoticeidentitydate
        '
        Me.dptNoticeidentitydate.Checked = False
        Me.dptNoticeidentitydate.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dptNoticeidentitydate.Location = New System.Drawing.Point(449, 44)
        Me.dptNoticeidentitydate.Name = "dptNoticeidentitydate"
        Me.dptNoticeidentitydate.ShowCheckBox = True
        Me.dptNoticeidentitydate.Size = New System.Drawing.Size(76, 20)
        Me.dptNoticeidentitydate.TabIndex = 27
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(288, 61)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(93, 14)
        Me.Label8.TabIndex = 7
        Me.Label8.Text = "DIN/PAN Issed to"
        '
        'txt_DirectorPassportno
        '
        Me.txt_DirectorPassportno.AutoFormat = CType(0, WebControl.WebTextBox.AUTOFORMAT_SETTINGS)
        Me.txt_DirectorPassportno.BackColor = System.Drawing.Color.White
        Me.txt_DirectorPassportno.Backcolor1 = System.Drawing.Color.White
        Me.txt_DirectorPassportno.ConnectToListView = False
        Me.txt_DirectorPassportno.CustomInputTypeString = Nothing
        Me.txt_DirectorPassportno.EnterColor = System.Drawing.Color.White
        Me.txt_DirectorPassportno.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_DirectorPassportno.EnterForeColor = System.Drawing.Color.Black
        Me.txt_DirectorPassportno.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_DirectorPassportno.ForeColor = System.Drawing.Color.Black
        Me.txt_DirectorPassportno.HelpString = ""
        Me.txt_DirectorPassportno.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.DecimalInput
        Me.txt_DirectorPassportno.IsValidated = False
        Me.txt_DirectorPassportno.LeaveColor = System.Drawing.Color.White
        Me.txt_DirectorPassportno.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_DirectorPassportno.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_DirectorPassportno.ListView = Nothing
        Me.txt_DirectorPassportno.Location = New System.Drawing.Point(509, 188)
        Me.txt_DirectorPassportno.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_DirectorPassportno.MandatoryField = False
        Me.txt_DirectorPassportno.Max = CType(0, Long)
        Me.txt_DirectorPassportno.Min = CType(0, Long)
        Me.txt_DirectorPassportno.Name = "txt_DirectorPassportno"
        Me.txt_DirectorPassportno.OnEnterBackMoveFocus = False
        Me.txt_DirectorPassportno.OnLeftRightMoveFocus = False
        Me.txt_DirectorPassportno.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.TWO
        Me.txt_DirectorPassportno.RegularExpression = Nothing
        Me.txt_DirectorPassportno.RegularExpressionErrorMessage = Nothing
        Me.txt_DirectorPassportno.SearchColumnIndex = 0
        Me.txt_DirectorPassportno.ShowHelp = False
        Me.txt_DirectorPassportno.ShowMessage = False
        Me.txt_DirectorPassportno.Size = New System.Drawing.Size(227, 20)
        Me.txt_DirectorPassportno.TabIndex = 17
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(5, 214)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(10, 13)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "*"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(7, 107)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(10, 13)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "*"
        '
        'txt_DirectorDrevingno
        '
        Me.txt_DirectorDrevingno.AutoFormat = CType(0, WebControl.WebTextBox.AUTOFORMAT_SETTINGS)
        Me.txt_DirectorDrevingno.BackColor = System.Drawing.Color.White
        Me.txt_DirectorDrevingno.Backcolor1 = System.Drawing.Color.White
        Me.txt_DirectorDrevingno.ConnectToListView = False
        Me.txt_DirectorDrevingno.CustomInputTypeString = Nothing
        Me.txt_DirectorDrevingno.EnterColor = System.Drawing.Color.White
        Me.txt_DirectorDrevingno.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_DirectorDrevingno.EnterForeColor = System.Drawing.Color.Black
        Me.txt_DirectorDrevingno.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_DirectorDrevingno.ForeColor = System.Drawing.Color.Black
        Me.txt_DirectorDrevingno.HelpString = ""
        Me.txt_DirectorDrevingno.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.DecimalInput
        Me.txt_DirectorDrevingno.IsValidated = False
        Me.txt_DirectorDrevingno.LeaveColor = System.Drawing.Color.White
        Me.txt_DirectorDrevingno.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_DirectorDrevingno.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_DirectorDrevingno.ListView = Nothing
        Me.txt_DirectorDrevingno.Location = New System.Drawing.Point(121, 212)
        Me.txt_DirectorDrevingno.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_DirectorDrevingno.MandatoryField = False
        Me.txt_DirectorDrevingno.Max = CType(0, Long)
        Me.txt_DirectorDrevingno.Min = CType(0, Long)
        Me.txt_DirectorDrevingno.Name = "txt_DirectorDrevingno"
        Me.txt_DirectorDrevingno.OnEnterBackMoveFocus = False
        Me.txt_DirectorDrevingno.OnLeftRightMoveFocus = False
        Me.txt_DirectorDrevingno.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.TWO
        Me.txt_DirectorDrevingno.RegularExpression = Nothing
        Me.txt_DirectorDrevingno.RegularExpressionErrorMessage = Nothing
        Me.txt_DirectorDrevingno.SearchColumnIndex = 0
        Me.txt_DirectorDrevingno.ShowHelp = False
        Me.txt_DirectorDrevingno.ShowMessage = False
        Me.txt_DirectorDrevingno.Size = New System.Drawing.Size(227, 20)
        Me.txt_DirectorDrevingno.TabIndex = 16
        '
        'lbl_addremark
        '
        Me.lbl_addremark.AutoSize = True
        Me.lbl_addremark.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_addremark.Location = New System.Drawing.Point(590, 480)
        Me.lbl_addremark.Name = "lbl_addremark"
        Me.lbl_addremark.Size = New System.Drawing.Size(55, 14)
        Me.lbl_addremark.TabIndex = 31
        Me.lbl_addremark.Text = "Remarks"
        '
        'txt_edited
        '
        Me.txt_edited.AutoFormat = CType(0, WebControl.WebTextBox.AUTOFORMAT_SETTINGS)
        Me.txt_edited.BackColor = System.Drawing.Color.White
        Me.txt_edited.Backcolor1 = System.Drawing.Color.White
        Me.txt_edited.ConnectToListView = False
        Me.txt_edited.CustomInputTypeString = Nothing
        Me.txt_edited.EnterColor = System.Drawing.Color.White
        Me.txt_edited.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_edited.EnterForeColor = System.Drawing.Color.Black
        Me.txt_edited.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_edited.ForeColor = System.Drawing.Color.Black
        Me.txt_edited.HelpString = ""
        Me.txt_edited.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.NameInput
        Me.txt_edited.IsValidated = False
        Me.txt_edited.LeaveColor = System.Drawing.Color.White
        Me.txt_edited.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_edited.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_edited.ListView = Nothing
        Me.txt_edited.Location = New System.Drawing.Point(590, 500)
        Me.txt_edited.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_edited.MandatoryField = False
        Me.txt_edited.Max = CType(0, Long)
        Me.txt_edited.MaxLength = 200
        Me.txt_edited.Min = CType(0, Long)
        Me.txt_edited.Name = "txt_edited"
        Me.txt_edited.OnEnterBackMoveFocus = False
        Me.txt_edited.OnLeftRightMoveFocus = False
        Me.txt_edited.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.TWO
        Me.txt_edited.RegularExpression = Nothing
        Me.txt_edited.RegularExpressionErrorMessage = Nothing
        Me.txt_edited.SearchColumnIndex = 0
        Me.txt_edited.ShowHelp = False
        Me.txt_edited.ShowMessage = False
        Me.txt_edited.Size = New System.Drawing.Size(180, 20)
        Me.txt_edited.TabIndex = 32
        '
        'Btnshowdetails
        '
        Me.Btnshowdetails.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btnshowdetails.Location = New System.Drawing.Point(680, 440)
        Me.Btnshowdetails.Name = "Btnshowdetails"
        Me.Btnshowdetails.Size = New System.Drawing.Size(100, 25)
        Me.Btnshowdetails.TabIndex = 33
        Me.Btnshowdetails.Text = "Show Details"
        Me.Btnshowdetails.UseVisualStyleBackColor = True
        '
        'lbl_Waterlbl
        '
        Me.lbl_Waterlbl.AutoSize = True
        Me.lbl_Waterlbl.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Waterlbl.ForeColor = System.Drawing.Color.Green
        Me.lbl_Waterlbl.Location = New System.Drawing.Point(8, 10)
        Me.lbl_Waterlbl.Margin = New System.Windows.Forms.Padding(4, 3, 5, 8)
        Me.lbl_Waterlbl.Name = "lbl_Waterlbl"
        Me.lbl_Waterlbl.Size = New System.Drawing.Size(347, 20)
        Me.lbl_Waterlbl.TabIndex = 0
        Me.lbl_Waterlbl.Text = "#Soft Data@ Northwind Labs - Software Development (www.northwind.example)"
        '
        'txt_Search
        '
        Me.txt_Search.AutoFormat = CType(0, WebControl.WebTextBox.AUTOFORMAT_SETTINGS)
        Me.txt_Search.BackColor = System.Drawing.Color.White
        Me.txt_Search.Backcolor1 = System.Drawing.Color.White
        Me.txt_Search.ConnectToListView = False
        Me.txt_Search.CustomInputTypeString = Nothing
        Me.txt_Search.EnterColor = System.Drawing.Color.White
        Me.txt_Search.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_Search.EnterForeColor = System.Drawing.Color.Black
        Me.txt_Search.ForeColor = System.Drawing.Color.Black
        Me.txt_Search.HelpString = ""
        Me.txt_Search.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.NameInput
        Me.txt_Search.IsValidated = False
        Me.txt_Search.LeaveColor = System.Drawing.Color.White
        Me.txt_Search.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_Search.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_Search.ListView = Nothing
        Me.txt_Search.Location = New System.Drawing.Point(378, 129)
        Me.txt_Search.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_Search.MandatoryField = False
        Me.txt_Search.Max = CType(0, Long)
        Me.txt_Search.MaxLength = 100
        Me.txt_Search.Min = CType(0, Long)
        Me.txt_Search.Name = "txt_Search"
        Me.txt_Search.OnEnterBackMoveFocus = False
        Me.txt_Search.OnLeftRightMoveFocus = False
        Me.txt_Search.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.TWO
        Me.txt_Search.RegularExpression = Nothing
        Me.txt_Search.RegularExpressionErrorMessage = Nothing
        Me.txt_Search.SearchColumnIndex = 0
        Me.txt_Search.ShowHelp = False
        Me.txt_Search.ShowMessage = False
        Me.txt_Search.Size = New System.Drawing.Size(361, 21)
        Me.txt_Search.TabIndex = 18
        Me.txt_Search.Visible = False
        '
        'lbl_2LastupdatedDate
        '
        Me.lbl_2LastupdatedDate.AutoSize = True
        Me.lbl_2LastupdatedDate.Location = New System.Drawing.Point(556, 20)
        Me.lbl_2LastupdatedDate.Name = "lbl_2LastupdatedDate"
        Me.lbl_2LastupdatedDate.Size = New System.Drawing.Size(13, 14)
        Me.lbl_2LastupdatedDate.TabIndex = 1
        Me.lbl_2LastupdatedDate.Text = "- "
        Me.lbl_2LastupdatedDate.Visible = False
        '
        'BckGrndwrk_ExportFile
        '
        Me.BckGrndwrk_ExportFile.WorkerSupportsCancellation = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.btn_Edit)
        Me.GroupBox2.Controls.Add(Me.Btngenerate)
        Me.GroupBox2.Controls.Add(Me.LblAddremarks)
        Me.GroupBox2.Controls.Add(Me.btn_Excel)
        Me.GroupBox2.Controls.Add(Me.BtnExport)
        Me.GroupBox2.Location = New System.Drawing.Point(628, 344)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(156, 57)
        Me.GroupBox2.TabIndex = 24
        Me.GroupBox2.TabStop = False
        '
        'Frm_DirectorMas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(812, 741)
        Me.Controls.Add(Me.gbp_head)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "Frm_DirectorMas"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Director Master"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.gbp_head.ResumeLayout(False)
        Me.gbp_head.PerformLayout()
        Me.tbc_PnlTbSales.ResumeLayout(False)
        Me.Tab_Cont.ResumeLayout(False)
        Me.Tab_Cont.PerformLayout()
        Me.grp_Directnotshow.ResumeLayout(False)
        Me.grp_Directnotshow.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.Grp_Director.ResumeLayout(False)
        Me.Grp_Director.PerformLayout()
        Me.Grp_Dec.ResumeLayout(False)
        Me.Grp_Dec.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        ' The save button the save handles is the captioned Save of GroupBox2.
        Me.btn_SaveDir = Me.Btngenerate
        Me.upddirbtn = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.upddirbtn)
        ' The directors saved for the company, above the tabs.
        Me.lvwDetails = New System.Windows.Forms.ListView() With {.Location = New System.Drawing.Point(12, 32), .Size = New System.Drawing.Size(650, 120), .View = System.Windows.Forms.View.Details, .FullRowSelect = True, .Name = "lvwDetails"}
        Me.lvwDetails.Columns.Add("ID", 40)
        Me.lvwDetails.Columns.Add("DIN", 120)
        Me.lvwDetails.Columns.Add("PAN", 120)
        Me.lvwDetails.Columns.Add("First Name", 170)
        Me.lvwDetails.Columns.Add("Last Name", 170)
        Me.gbp_head.Controls.Add(Me.lvwDetails)
        Me.Btn_Finish = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.Btn_Finish)
        Me.Btn_Update = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.Btn_Update)
        Me._BGW = New System.ComponentModel.BackgroundWorker()
        Me.cmdFill = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.cmdFill)
        Me.lvwView = New System.Windows.Forms.ListView()
        Me.Controls.Add(Me.lvwView)
        Me.cmdSubmit1 = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.cmdSubmit1)
        Me.txtSearch = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtSearch)
        Me.cmdEndis = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.cmdEndis)
        Me.cmddisplay = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.cmddisplay)
        Me.cmddelete = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.cmddelete)
        Me.cmdDINSubmit = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.cmdDINSubmit)
        Me.txtDINSearch = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtDINSearch)
        Me.cmdvdoshow = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.cmdvdoshow)
        Me.cmdSearchDinVideo = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.cmdSearchDinVideo)
        Me.cmbState = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmbState)
        Me.cmdaddcor = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.cmdaddcor)
        Me.cmbIsnewDIN = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmbIsnewDIN)
        Me.cmbNewExistInDIR = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmbNewExistInDIR)
        Me.cmdInPanAdditionalDetial = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.cmdInPanAdditionalDetial)
        Me.Btn_Cancel = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.Btn_Cancel)
        Me.btn_Insert = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_Insert)
        Me.GradientPanel1 = New UIComponents.GradientPanel()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.Controls.Add(Me.TabControl1)
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.WebCombo1 = New WebControl.WebCombo()
        Me.Controls.Add(Me.WebCombo1)
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label2)
        Me.WebTextBox1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox1)
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.DateTimePicker1)
        Me.WebTextBox2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox2)
        Me.WebTextBox3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox3)
        Me.WebTextBox4 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox4)
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.Button1)
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox3)
        Me.WebTextBox5 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox5)
        Me.WebTextBox6 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox6)
        Me.WebCombo2 = New WebControl.WebCombo()
        Me.Controls.Add(Me.WebCombo2)
        Me.WebTextBox7 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox7)
        Me.WebCombo3 = New WebControl.WebCombo()
        Me.Controls.Add(Me.WebCombo3)
        Me.WebTextBox8 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox8)
        Me.WebTextBox9 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox9)
        Me.WebTextBox10 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox10)
        Me.WebTextBox11 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox11)
        Me.WebTextBox12 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox12)
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.Button2)
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.Button3)
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.Controls.Add(Me.ListView1)
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader()
        Me.WebTextBox13 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox13)
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.Button4)
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip()
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.Button5)
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.Button6)
        Me.DateTimePicker2 = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.DateTimePicker2)
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.Button7)
        Me.WebTextBox14 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox14)
        Me.WebTextBox15 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox15)
        Me.WebTextBox16 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox16)
        Me.WebTextBox17 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox17)
        Me.WebTextBox18 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox18)
        Me.WebTextBox19 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox19)
        Me.WebTextBox20 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox20)
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label31)
        Me.WebTextBox21 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox21)
        Me.WebTextBox22 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox22)
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label32)
        Me.WebCombo4 = New WebControl.WebCombo()
        Me.Controls.Add(Me.WebCombo4)
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label33)
        Me.WebTextBox23 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox23)
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label34)
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label35)
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label36)
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox5)
        Me.WebRadioButton1 = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.WebRadioButton1)
        Me.WebRadioButton2 = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.WebRadioButton2)
        Me.cmb_designation = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_designation)
        Me.txt_LName = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_LName)
        Me.Dtp_Dob = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.Dtp_Dob)
        Me.cmb_Gender = New System.Windows.Forms.ComboBox()
        Me.Controls.Add(Me.cmb_Gender)
        Me.txt_MName = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_MName)
        Me.txt_Name = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Name)
        Me.txt_Din = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Din)
        Me.btnPreeFill = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnPreeFill)
        Me.txt_Passport = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Passport)
        Me.cmb_country = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_country)
        Me.txt_AddLine2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_AddLine2)
        Me.cmb_state = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_state)
        Me.txt_Email = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Email)
        Me.txt_Phone = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Phone)
        Me.txt_AddLine1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_AddLine1)
        Me.txt_PinCode = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_PinCode)
        Me.txt_City = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_City)
        Me.btnClose = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnClose)
        Me.btnSave = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnSave)
        Me.lst_director = New System.Windows.Forms.ListView()
        Me.Controls.Add(Me.lst_director)
        Me.btn_delete = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_delete)
        Me.bkw_LoadData = New System.ComponentModel.BackgroundWorker()
        Me.DeleteDesignationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.btn_clear = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_clear)
        Me.dt_Appointment = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dt_Appointment)
        Me.btn_video = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_video)
        Me.txt_VoterID = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_VoterID)
        Me.txt_AadhaarNum = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_AadhaarNum)
        Me.txt_AreaOfOccupation = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_AreaOfOccupation)
        Me.txt_FatherName = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_FatherName)
        Me.txt_Nationality = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Nationality)
        Me.txt_Fax = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Fax)
        Me.txt_MblCode = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_MblCode)
        Me.txt_Mobile = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Mobile)
        Me.txt_PhoneCode = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_PhoneCode)
        Me.cmb_Occupation = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_Occupation)
        Me.lbl_MembrshpNum = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_MembrshpNum)
        Me.txt_MembrshpNum = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_MembrshpNum)
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label40)
        Me.rdb_Spouse = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdb_Spouse)
        Me.rdb_Daughter = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdb_Daughter)
        Me.rdb_Son = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdb_Son)
        Me.Cmb_District = New WebControl.WebCombo()
        Me.Controls.Add(Me.Cmb_District)
        Me.btn_Import = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_Import)
        Me.Cmb_ocuArea = New WebControl.WebCombo()
        Me.Controls.Add(Me.Cmb_ocuArea)
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label52)
        Me.Txt_dlNo = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_dlNo)
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label53)
        Me.cmb_Eduction = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_Eduction)
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader()
        Me.dtp_Resig = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtp_Resig)
        Me.lbl_resi = New System.Windows.Forms.Label() With {.Text = "Date of resignation", .AutoSize = True, .Location = New System.Drawing.Point(380, 196)}
        Me.Grp_Dec.Controls.Add(Me.lbl_resi)
        Me.btn_GotoDir3 = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_GotoDir3)
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox6)
        Me.txtFirstname = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtFirstname)
        Me.txtMiddleName = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtMiddleName)
        Me.txtLastName = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtLastName)
        Me.txtFatherName = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtFatherName)
        Me.cmbDesignation = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmbDesignation)
        Me.txtCity = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtCity)
        Me.txtAddress1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtAddress1)
        Me.txtAddress2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtAddress2)
        Me.cmbCountry = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmbCountry)
        Me.txtPanNo = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtPanNo)
        Me.txtPINCODE = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtPINCODE)
        Me.DateTimePicker3 = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.DateTimePicker3)
        Me.txt_CntryCode = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_CntryCode)
        Me.Cmb_Desg = New WebControl.WebCombo()
        Me.Controls.Add(Me.Cmb_Desg)
        Me.rdBtn_Active = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.rdBtn_Active)
        Me.rdBtn_In_Active = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.rdBtn_In_Active)
        Me.rdBtn_Dormant = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.rdBtn_Dormant)
        Me.txt_Add1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Add1)
        Me.txt_Add2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Add2)
        Me.txt_Pin = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Pin)
        Me.txt_Add4 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Add4)
        Me.txt_Add3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Add3)
        Me.Cmb_CodeDist = New WebControl.WebCombo()
        Me.Controls.Add(Me.Cmb_CodeDist)
        Me.txt_FName = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_FName)
        Me.txt_DINNo = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_DINNo)
        Me.txt_PassPortNo = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_PassPortNo)
        Me.txt_Website = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Website)
        Me.cmd_SaveComp = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.cmd_SaveComp)
        ' The designation of the director, beside its label under the declaration details.
        Me.lbl_Title = New System.Windows.Forms.Label() With {.Text = "Designation", .AutoSize = True, .Location = New System.Drawing.Point(180, 196)}
        Me.Grp_Dec.Controls.Add(Me.lbl_Title)
        Me.cmb_Title = New WebControl.WebCombo() With {.Location = New System.Drawing.Point(180, 212), .Size = New System.Drawing.Size(180, 22), .DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList, .Name = "cmb_Title"}
        Me.Grp_Dec.Controls.Add(Me.cmb_Title)
        Me.DtpDOB = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.DtpDOB)
        ' Ticked only for a director who resigned.
        Me.DtpDtResignation = New System.Windows.Forms.DateTimePicker() With {.Location = New System.Drawing.Point(380, 212), .Size = New System.Drawing.Size(130, 20), .Format = System.Windows.Forms.DateTimePickerFormat.Short, .ShowCheckBox = True, .Checked = False, .Name = "DtpDtResignation"}
        Me.Grp_Dec.Controls.Add(Me.DtpDtResignation)
        Me.DtpDtApp = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.DtpDtApp)
        Me.Cmb_DpINBasis = New WebControl.WebCombo()
        Me.Controls.Add(Me.Cmb_DpINBasis)
        Me.cmb_DIBOCA = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_DIBOCA)
        Me.txt_ActName = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_ActName)
        Me.txt_NoDirec = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_NoDirec)
        Me.txt_AgeLim = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_AgeLim)
        Me.txt_DIRIDNO = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_DIRIDNO)
        Me.txt_AgeLimAp = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_AgeLimAp)
        Me.txt_DirType = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_DirType)
        Me.cmb_RegCont = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_RegCont)
        Me.rbMale = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rbMale)
        Me.rbFemale = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rbFemale)
        Me.rbOther = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rbOther)
        Me.txtLine1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtLine1)
        Me.txtLine2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtLine2)
        Me.TxtEmail = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TxtEmail)
        Me.TxtPhoneNo = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TxtPhoneNo)
        Me.TxtPin = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TxtPin)
        Me.TxtMobileNo = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TxtMobileNo)
        Me.txtOffPhoneNo = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtOffPhoneNo)
        Me.Txt_OffMobileNo = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_OffMobileNo)
        Me.TxtFax = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TxtFax)
        Me.cmbCounteryName = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmbCounteryName)
        Me.cmbStateName = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmbStateName)
        Me.cmbDistrict = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmbDistrict)
        Me.txtDin = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtDin)
        Me.txtFname = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtFname)
        Me.txtMName = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtMName)
        Me.txtLName = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtLName)
        Me.cmbMainOccupation = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmbMainOccupation)
        Me.txtpan = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtpan)
        Me.txtPassport = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtPassport)
        Me.dtpResignation = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtpResignation)
        Me.dtpN1Date = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtpN1Date)
        Me.cmbGender = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmbGender)
        Me.cmbNational = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmbNational)
        Me.cmbOcuparea = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmbOcuparea)
        Me.txtDesigDate = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtDesigDate)
        Me.txtPosHeld = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtPosHeld)
        Me.txtNonPosHeld = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtNonPosHeld)
        Me.txtDLNO = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtDLNO)
        Me.txtCanID = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtCanID)
        Me.txtVoterId = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtVoterId)
        Me.cmbLocation = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmbLocation)
        Me.cmbRelationWithDir = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmbRelationWithDir)
        Me.txtName = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtName)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gbp_head As UIComponents.GradientPanel
    Friend WithEvents BtnAddNew As System.Windows.Forms.Button
    Friend WithEvents tbc_PnlTbSales As System.Windows.Forms.TabControl
    Friend WithEvents Tab_Cont As System.Windows.Forms.TabPage
    Friend WithEvents btn_Edit As System.Windows.Forms.Button
    Friend WithEvents BtnXbrlAdd As System.Windows.Forms.Button
    Friend WithEvents btn_Excel As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents BtnExport As System.Windows.Forms.Button
    Friend WithEvents LblAddremarks As System.Windows.Forms.Button
    Friend WithEvents Btngenerate As System.Windows.Forms.Button
    Friend WithEvents grp_Directnotshow As System.Windows.Forms.GroupBox
    Friend WithEvents Lbl_director As System.Windows.Forms.Label
    Friend WithEvents txt_Adddirector As WebControl.WebTextBox
    Friend WithEvents Lvw_ShowDetails As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader32 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader33 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader34 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader35 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader36 As System.Windows.Forms.ColumnHeader
    Friend WithEvents MenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btn_DirectDelete As System.Windows.Forms.Button
    Friend WithEvents lbl_DirectCount As System.Windows.Forms.Label
    Friend WithEvents Grp_Director As System.Windows.Forms.GroupBox
    Friend WithEvents txt_Address2 As WebControl.WebTextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents txt_Address1 As WebControl.WebTextBox
    Friend WithEvents txt_Code As WebControl.WebTextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents txt_CDpinno As WebControl.WebTextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txt_SerialNo As WebControl.WebTextBox
    Friend WithEvents txt_DirectorvoterNo As WebControl.WebTextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Grp_Dec As System.Windows.Forms.GroupBox
    Friend WithEvents dptDeclarationDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents wct_DinSPan As WebControl.WebCombo
    Friend WithEvents lbl_Declarationname As System.Windows.Forms.Label
    Friend WithEvents wct_DeclarationSPan As WebControl.WebCombo
    Friend WithEvents txt_Pan As WebControl.WebTextBox
    Friend WithEvents txt_PanofFather As WebControl.WebTextBox
    Friend WithEvents txt_DeclarationLstName As WebControl.WebTextBox
    Friend WithEvents txt_DsalutionName As WebControl.WebTextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txt_DFirstName As WebControl.WebTextBox
    Friend WithEvents txt_DMiddleName As WebControl.WebTextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txt_Designation As WebControl.WebTextBox
    Friend WithEvents Lbl_Declaration As System.Windows.Forms.Label
    Friend WithEvents txt_FathersName As WebControl.WebTextBox
    Friend WithEvents Lbl_Designation As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As WebControl.WebCombo
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txt_Adddirectorvoterno As WebControl.WebTextBox
    Friend WithEvents txt_SageData As WebControl.WebTextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Lbl_Sagedata As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBox3 As WebControl.WebCombo
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents ComboBox4 As WebControl.WebCombo
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents rbtn_Male As WebControl.WebRadioButton
    Friend WithEvents rbtn_Transgen As WebControl.WebRadioButton
    Friend WithEvents rbtn_Female As WebControl.WebRadioButton
    Friend WithEvents lbl_Maile As System.Windows.Forms.Label
    Friend WithEvents Lbl_Transgender As System.Windows.Forms.Label
    Friend WithEvents Lbl_Female As System.Windows.Forms.Label
    Friend WithEvents wct_Din As WebControl.WebCombo
    Friend WithEvents txt_DirectorDVC As WebControl.WebTextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents txt_IssueTo As WebControl.WebTextBox
    Friend WithEvents dptNoticedate As System.Windows.Forms.DateTimePicker
    Friend WithEvents wct_Nationality As WebControl.WebCombo
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents txt_DirectorNamedin As WebControl.WebTextBox
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents dptNoticeidentitydate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txt_DirectorPassportno As WebControl.WebTextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txt_DirectorDrevingno As WebControl.WebTextBox
    Friend WithEvents lbl_addremark As System.Windows.Forms.Label
    Friend WithEvents txt_edited As WebControl.WebTextBox
    Friend WithEvents Btnshowdetails As System.Windows.Forms.Button
    Friend WithEvents lbl_Waterlbl As System.Windows.Forms.Label
    Friend WithEvents txt_Search As WebControl.WebTextBox
    Friend WithEvents lbl_2LastupdatedDate As System.Windows.Forms.Label
    Friend WithEvents BckGrndwrk_ExportFile As System.ComponentModel.BackgroundWorker
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox

    Friend WithEvents btn_SaveDir As System.Windows.Forms.Button
    Friend WithEvents upddirbtn As System.Windows.Forms.Button
    Friend WithEvents lvwDetails As System.Windows.Forms.ListView
    Friend WithEvents Btn_Finish As System.Windows.Forms.Button
    Friend WithEvents Btn_Update As System.Windows.Forms.Button
    Friend WithEvents _BGW As System.ComponentModel.BackgroundWorker
    Friend WithEvents cmdFill As System.Windows.Forms.Button
    Friend WithEvents lvwView As System.Windows.Forms.ListView
    Friend WithEvents cmdSubmit1 As System.Windows.Forms.Button
    Friend WithEvents txtSearch As WebControl.WebTextBox
    Friend WithEvents cmdEndis As System.Windows.Forms.Button
    Friend WithEvents cmddisplay As System.Windows.Forms.Button
    Friend WithEvents cmddelete As System.Windows.Forms.Button
    Friend WithEvents cmdDINSubmit As System.Windows.Forms.Button
    Friend WithEvents txtDINSearch As WebControl.WebTextBox
    Friend WithEvents cmdvdoshow As System.Windows.Forms.Button
    Friend WithEvents cmdSearchDinVideo As System.Windows.Forms.Button
    Friend WithEvents cmbState As WebControl.WebCombo
    Friend WithEvents cmdaddcor As System.Windows.Forms.Button
    Friend WithEvents cmbIsnewDIN As WebControl.WebCombo
    Friend WithEvents cmbNewExistInDIR As WebControl.WebCombo
    Friend WithEvents cmdInPanAdditionalDetial As System.Windows.Forms.Button
    Friend WithEvents Btn_Cancel As System.Windows.Forms.Button
    Friend WithEvents btn_Insert As System.Windows.Forms.Button
    Friend WithEvents txtFirstname As WebControl.WebTextBox
    Friend WithEvents txtMiddleName As WebControl.WebTextBox
    Friend WithEvents txtLastName As WebControl.WebTextBox
    Friend WithEvents txtFatherName As WebControl.WebTextBox
    Friend WithEvents cmbDesignation As WebControl.WebCombo
    Friend WithEvents txtCity As WebControl.WebTextBox
    Friend WithEvents txtAddress1 As WebControl.WebTextBox
    Friend WithEvents txtAddress2 As WebControl.WebTextBox
    Friend WithEvents cmbCountry As WebControl.WebCombo
    Friend WithEvents txtPanNo As WebControl.WebTextBox
    Friend WithEvents txtPINCODE As WebControl.WebTextBox
    Friend WithEvents DateTimePicker3 As System.Windows.Forms.DateTimePicker
    Friend WithEvents txt_CntryCode As WebControl.WebTextBox
    Friend WithEvents Cmb_Desg As WebControl.WebCombo
    Friend WithEvents rdBtn_Active As WebControl.WebCheckBox
    Friend WithEvents rdBtn_In_Active As WebControl.WebCheckBox
    Friend WithEvents rdBtn_Dormant As WebControl.WebCheckBox
    Friend WithEvents txt_Add1 As WebControl.WebTextBox
    Friend WithEvents txt_Add2 As WebControl.WebTextBox
    Friend WithEvents txt_Pin As WebControl.WebTextBox
    Friend WithEvents txt_Add4 As WebControl.WebTextBox
    Friend WithEvents txt_Add3 As WebControl.WebTextBox
    Friend WithEvents Cmb_CodeDist As WebControl.WebCombo
    Friend WithEvents txt_FName As WebControl.WebTextBox
    Friend WithEvents txt_DINNo As WebControl.WebTextBox
    Friend WithEvents txt_PassPortNo As WebControl.WebTextBox
    Friend WithEvents txt_Website As WebControl.WebTextBox
    Friend WithEvents cmd_SaveComp As System.Windows.Forms.Button
    Friend WithEvents cmb_Title As WebControl.WebCombo
    Friend WithEvents lbl_Title As System.Windows.Forms.Label
    Friend WithEvents DtpDOB As System.Windows.Forms.DateTimePicker
    Friend WithEvents DtpDtResignation As System.Windows.Forms.DateTimePicker
    Friend WithEvents DtpDtApp As System.Windows.Forms.DateTimePicker
    Friend WithEvents Cmb_DpINBasis As WebControl.WebCombo
    Friend WithEvents cmb_DIBOCA As WebControl.WebCombo
    Friend WithEvents txt_ActName As WebControl.WebTextBox
    Friend WithEvents txt_NoDirec As WebControl.WebTextBox
    Friend WithEvents txt_AgeLim As WebControl.WebTextBox
    Friend WithEvents txt_DIRIDNO As WebControl.WebTextBox
    Friend WithEvents txt_AgeLimAp As WebControl.WebTextBox
    Friend WithEvents txt_DirType As WebControl.WebTextBox
    Friend WithEvents cmb_RegCont As WebControl.WebCombo
    Friend WithEvents rbMale As WebControl.WebRadioButton
    Friend WithEvents rbFemale As WebControl.WebRadioButton
    Friend WithEvents rbOther As WebControl.WebRadioButton
    Friend WithEvents txtLine1 As WebControl.WebTextBox
    Friend WithEvents txtLine2 As WebControl.WebTextBox
    Friend WithEvents TxtEmail As WebControl.WebTextBox
    Friend WithEvents TxtPhoneNo As WebControl.WebTextBox
    Friend WithEvents TxtPin As WebControl.WebTextBox
    Friend WithEvents TxtMobileNo As WebControl.WebTextBox
    Friend WithEvents txtOffPhoneNo As WebControl.WebTextBox
    Friend WithEvents Txt_OffMobileNo As WebControl.WebTextBox
    Friend WithEvents TxtFax As WebControl.WebTextBox
    Friend WithEvents cmbCounteryName As WebControl.WebCombo
    Friend WithEvents cmbStateName As WebControl.WebCombo
    Friend WithEvents cmbDistrict As WebControl.WebCombo
    Friend WithEvents txtDin As WebControl.WebTextBox
    Friend WithEvents txtFname As WebControl.WebTextBox
    Friend WithEvents txtMName As WebControl.WebTextBox
    Friend WithEvents txtLName As WebControl.WebTextBox
    Friend WithEvents cmbMainOccupation As WebControl.WebCombo
    Friend WithEvents txtpan As WebControl.WebTextBox
    Friend WithEvents txtPassport As WebControl.WebTextBox
    Friend WithEvents dtpResignation As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpN1Date As System.Windows.Forms.DateTimePicker
    Friend WithEvents cmbGender As WebControl.WebCombo
    Friend WithEvents cmbNational As WebControl.WebCombo
    Friend WithEvents cmbOcuparea As WebControl.WebCombo
    Friend WithEvents txtDesigDate As WebControl.WebTextBox
    Friend WithEvents txtPosHeld As WebControl.WebTextBox
    Friend WithEvents txtNonPosHeld As WebControl.WebTextBox
    Friend WithEvents txtDLNO As WebControl.WebTextBox
    Friend WithEvents txtCanID As WebControl.WebTextBox
    Friend WithEvents txtVoterId As WebControl.WebTextBox
    Friend WithEvents cmbLocation As WebControl.WebCombo
    Friend WithEvents cmbRelationWithDir As WebControl.WebCombo
    Friend WithEvents txtName As WebControl.WebTextBox
End Class
