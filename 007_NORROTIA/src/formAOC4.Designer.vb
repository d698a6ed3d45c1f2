Partial Class formAOC4
    Inherits System.Windows.Forms.Form


    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim BaloonToolTip1 As WebControl.CBalloonToolTip
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(formAOC4))
        BaloonToolTip1 = New WebControl.CBalloonToolTip()
        Me.lblAdjStatus = New System.Windows.Forms.Label()
        Me.lblAmendStatus = New System.Windows.Forms.Label()
        Me.lblWorkdoneStatus = New System.Windows.Forms.Label()
        Me.TabBalTot = New System.Windows.Forms.TabPage()
        Me.AxFramerControl1 = New AxDSOFramer.AxFramerControl()
        Me.TabCorpGov = New System.Windows.Forms.TabPage()
        Me.AxFramerControl10 = New AxDSOFramer.AxFramerControl()
        Me.TabDirectorPFY = New System.Windows.Forms.TabPage()
        Me.AxFramerControl20 = New AxDSOFramer.AxFramerControl()
        Me.TabCorpGovPFY = New System.Windows.Forms.TabPage()
        Me.AxFramerControl19 = New AxDSOFramer.AxFramerControl()
        Me.BackgroundWorker = New System.ComponentModel.BackgroundWorker()
        Me.TabDirectors = New System.Windows.Forms.TabPage()
        Me.btnExcel1 = New System.Windows.Forms.Button()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.gb_offtype = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.AxSpreadsheet1 = New AxMicrosoft.Office.Interop.Owc11.AxSpreadsheet()
        Me.BtnDelDir = New System.Windows.Forms.Button()
        Me.TabPDInfo = New System.Windows.Forms.TabPage()
        Me.BtnAddPrevDir = New System.Windows.Forms.Button()
        Me.lblPrevDirStatus = New System.Windows.Forms.Label()
        Me.lblPrevDateStatus = New System.Windows.Forms.Label()
        Me.gbCessation = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.AxSpreadsheet5 = New AxMicrosoft.Office.Interop.Owc11.AxSpreadsheet()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.BtnDeletePrevDir = New System.Windows.Forms.Button()
        Me.TabCurrPos = New System.Windows.Forms.TabPage()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.RBdatenext = New System.Windows.Forms.RadioButton()
        Me.RBdateprior = New System.Windows.Forms.RadioButton()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.BtnAddPrevSigner = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label0 = New System.Windows.Forms.Label()
        Me.txtAmendCapital = New WebControl.WebTextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.BtnDeleteSP = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.AxSpreadsheet2 = New AxMicrosoft.Office.Interop.Owc11.AxSpreadsheet()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cboPrincipalActvity = New WebControl.WebCombo()
        Me.txtCompanyName = New WebControl.WebTextBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txtBuildingNo = New WebControl.WebTextBox()
        Me.Label2128 = New System.Windows.Forms.Label()
        Me.Label21214 = New System.Windows.Forms.Label()
        Me.txtDetailNumber = New WebControl.WebTextBox()
        Me.Label21213 = New System.Windows.Forms.Label()
        Me.txtCityEng = New WebControl.WebTextBox()
        Me.txtStreet = New WebControl.WebTextBox()
        Me.Label21211 = New System.Windows.Forms.Label()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.GroupBox17 = New System.Windows.Forms.GroupBox()
        Me.GroupBox18 = New System.Windows.Forms.GroupBox()
        Me.lblCessationDate = New System.Windows.Forms.Label()
        Me.lblPrevDirPhoneOffice = New System.Windows.Forms.Label()
        Me.lblprevDirFullName = New System.Windows.Forms.Label()
        Me.txtCessationDate = New WebControl.WebTextBox()
        Me.txtPrevDirPhoneOffice = New WebControl.WebTextBox()
        Me.txtPrevDirOccupDesEng = New WebControl.WebTextBox()
        Me.lblPrevDirOccupDes = New System.Windows.Forms.Label()
        Me.txtPrevDirFullNameEng = New WebControl.WebTextBox()
        Me.lblDirDeptValueType = New System.Windows.Forms.Label()
        Me.txtDirDeptValueType = New WebControl.WebTextBox()
        Me.txtNIDValueType = New WebControl.WebTextBox()
        Me.lblNIDValueType = New System.Windows.Forms.Label()
        Me.lblIndAppointmentDate = New System.Windows.Forms.Label()
        Me.txtIndAppointmentDate = New WebControl.WebTextBox()
        Me.lblTypeDirAppAdjust = New System.Windows.Forms.Label()
        Me.txtCRN = New WebControl.WebTextBox()
        Me.gbDateChange = New System.Windows.Forms.GroupBox()
        Me.rbChangeDt = New System.Windows.Forms.RadioButton()
        Me.rbNoChangeDt = New System.Windows.Forms.RadioButton()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnNextSP = New System.Windows.Forms.Button()
        Me.btnPrevious = New System.Windows.Forms.Button()
        CType(Me.AxFramerControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AxFramerControl10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AxFramerControl20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AxFramerControl19, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabDirectors.SuspendLayout()
        Me.gb_offtype.SuspendLayout()
        CType(Me.AxSpreadsheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPDInfo.SuspendLayout()
        Me.gbCessation.SuspendLayout()
        CType(Me.AxSpreadsheet5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabCurrPos.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.AxSpreadsheet2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox17.SuspendLayout()
        Me.GroupBox18.SuspendLayout()
        Me.gbDateChange.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblAdjStatus
        '
        Me.lblAdjStatus.AutoSize = True
        Me.lblAdjStatus.Font = New System.Drawing.Font("Verdana", 14.0!, CType((System.Drawing.FontStyle.Italic Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAdjStatus.ForeColor = System.Drawing.Color.Green
        Me.lblAdjStatus.Location = New System.Drawing.Point(632, 12)
        Me.lblAdjStatus.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblAdjStatus.Name = "lblAdjStatus"
        Me.lblAdjStatus.Size = New System.Drawing.Size(88, 19)
        Me.lblAdjStatus.TabIndex = 486
        Me.lblAdjStatus.Text = "Adjustment"
        '
        'lblAmendStatus
        '
        Me.lblAmendStatus.AutoSize = True
        Me.lblAmendStatus.Font = New System.Drawing.Font("Verdana", 14.0!, CType((System.Drawing.FontStyle.Italic Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAmendStatus.ForeColor = System.Drawing.Color.Green
        Me.lblAmendStatus.Location = New System.Drawing.Point(572, 12)
        Me.lblAmendStatus.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblAmendStatus.Name = "lblAmendStatus"
        Me.lblAmendStatus.Size = New System.Drawing.Size(60, 19)
        Me.lblAmendStatus.TabIndex = 485
        Me.lblAmendStatus.Text = "Amend"
        '
        'lblWorkdoneStatus
        '
        Me.lblWorkdoneStatus.AutoSize = True
        Me.lblWorkdoneStatus.Font = New System.Drawing.Font("Verdana", 14.0!, CType((System.Drawing.FontStyle.Italic Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWorkdoneStatus.ForeColor = System.Drawing.Color.Green
        Me.lblWorkdoneStatus.Location = New System.Drawing.Point(372, 12)
        Me.lblWorkdoneStatus.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblWorkdoneStatus.Name = "lblWorkdoneStatus"
        Me.lblWorkdoneStatus.Size = New System.Drawing.Size(120, 19)
        Me.lblWorkdoneStatus.TabIndex = 484
        Me.lblWorkdoneStatus.Text = "Workdone"
        '
        'TabBalTot
        '
        Me.TabBalTot.Location = New System.Drawing.Point(4, 26)
        Me.TabBalTot.Name = "TabBalTot"
        Me.TabBalTot.Size = New System.Drawing.Size(837, 470)
        Me.TabBalTot.TabIndex = 6
        Me.TabBalTot.Tag = 0
        Me.TabBalTot.Text = "Other Information"
        '
        'AxFramerControl1
        '
        Me.AxFramerControl1.Enabled = True
        Me.AxFramerControl1.Location = New System.Drawing.Point(0, 0)
        Me.AxFramerControl1.Name = "AxFramerControl1"
        Me.AxFramerControl1.TabIndex = 0
        '
        'TabCorpGov
        '
        Me.TabCorpGov.Location = New System.Drawing.Point(4, 26)
        Me.TabCorpGov.Name = "TabCorpGov"
        Me.TabCorpGov.Size = New System.Drawing.Size(837, 470)
        Me.TabCorpGov.TabIndex = 14
        Me.TabCorpGov.Tag = 0
        Me.TabCorpGov.Text = "Corporate Governance"
        '
        'AxFramerControl10
        '
        Me.AxFramerControl10.Enabled = True
        Me.AxFramerControl10.Location = New System.Drawing.Point(0, 0)
        Me.AxFramerControl10.Name = "AxFramerControl10"
        Me.AxFramerControl10.TabIndex = 0
        '
        'TabDirectorPFY
        '
        Me.TabDirectorPFY.Location = New System.Drawing.Point(4, 26)
        Me.TabDirectorPFY.Name = "TabDirectorPFY"
        Me.TabDirectorPFY.Size = New System.Drawing.Size(837, 470)
        Me.TabDirectorPFY.TabIndex = 17
        Me.TabDirectorPFY.Tag = 0
        Me.TabDirectorPFY.Text = "Directors (PFY)"
        '
        'AxFramerControl20
        '
        Me.AxFramerControl20.Enabled = True
        Me.AxFramerControl20.Location = New System.Drawing.Point(0, 0)
        Me.AxFramerControl20.Name = "AxFramerControl20"
        Me.AxFramerControl20.TabIndex = 0
        '
        'TabCorpGovPFY
        '
        Me.TabCorpGovPFY.Location = New System.Drawing.Point(4, 26)
        Me.TabCorpGovPFY.Name = "TabCorpGovPFY"
        Me.TabCorpGovPFY.Size = New System.Drawing.Size(837, 470)
        Me.TabCorpGovPFY.TabIndex = 18
        Me.TabCorpGovPFY.Tag = 0
        Me.TabCorpGovPFY.Text = "Corporate Governance (PFY)"
        '
        'AxFramerControl19
        '
        Me.AxFramerControl19.Enabled = True
        Me.AxFramerControl19.Location = New System.Drawing.Point(0, 0)
        Me.AxFramerControl19.Name = "AxFramerControl19"
        Me.AxFramerControl19.TabIndex = 0
        '
        'BackgroundWorker
        '
        Me.BackgroundWorker.WorkerSupportsCancellation = True
        '
        'TabDirectors
        '
        Me.TabDirectors.Controls.Add(Me.btnExcel1)
        Me.TabDirectors.Controls.Add(Me.Label26)
        Me.TabDirectors.Controls.Add(Me.Label34)
        Me.TabDirectors.Controls.Add(Me.gb_offtype)
        Me.TabDirectors.Controls.Add(Me.BtnDelDir)
        Me.TabDirectors.Location = New System.Drawing.Point(4, 26)
        Me.TabDirectors.Name = "TabDirectors"
        Me.TabDirectors.Padding = New System.Windows.Forms.Padding(3)
        Me.TabDirectors.Size = New System.Drawing.Size(837, 470)
        Me.TabDirectors.TabIndex = 3
        Me.TabDirectors.Text = "Directors"
        Me.TabDirectors.UseVisualStyleBackColor = True
        '
        'btnExcel1
        '
        Me.btnExcel1.BackColor = System.Drawing.Color.Transparent
        Me.btnExcel1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExcel1.Image = My.Resources.Resources.xls1
        Me.btnExcel1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExcel1.Location = New System.Drawing.Point(8, 5)
        Me.btnExcel1.Name = "btnExcel1"
        Me.btnExcel1.Size = New System.Drawing.Size(160, 30)
        Me.btnExcel1.TabIndex = 31
        Me.btnExcel1.Text = "Download Excel"
        Me.btnExcel1.UseVisualStyleBackColor = False
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Maroon
        Me.Label26.Location = New System.Drawing.Point(629, 7)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(100, 29)
        Me.Label26.TabIndex = 23
        Me.Label26.Tag = ""
        Me.Label26.Text = "Delete Directors"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(188, 7)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(99, 29)
        Me.Label34.TabIndex = 22
        Me.Label34.Tag = ""
        Me.Label34.Text = "MBR FORM B"
        '
        'gb_offtype
        '
        Me.gb_offtype.Controls.Add(Me.Label1)
        Me.gb_offtype.Controls.Add(Me.AxSpreadsheet1)
        Me.gb_offtype.Location = New System.Drawing.Point(8, 40)
        Me.gb_offtype.Name = "gb_offtype"
        Me.gb_offtype.Size = New System.Drawing.Size(816, 424)
        Me.gb_offtype.TabIndex = 28
        Me.gb_offtype.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Maroon
        Me.Label1.Location = New System.Drawing.Point(5, 1)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(373, 16)
        Me.Label1.TabIndex = 22
        Me.Label1.Tag = ""
        Me.Label1.Text = "Membership Registration Form B"
        '
        'AxSpreadsheet1
        '
        Me.AxSpreadsheet1.AllowDrop = True
        Me.AxSpreadsheet1.DataSource = Nothing
        Me.AxSpreadsheet1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AxSpreadsheet1.Enabled = True
        Me.AxSpreadsheet1.Location = New System.Drawing.Point(3, 16)
        Me.AxSpreadsheet1.Name = "AxSpreadsheet1"
        Me.AxSpreadsheet1.OcxState = CType(resources.GetObject("AxSpreadsheet1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxSpreadsheet1.Size = New System.Drawing.Size(810, 405)
        Me.AxSpreadsheet1.TabIndex = 0
        '
        'BtnDelDir
        '
        Me.BtnDelDir.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnDelDir.Image = My.Resources.Resources.delete
        Me.BtnDelDir.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnDelDir.Location = New System.Drawing.Point(728, 4)
        Me.BtnDelDir.Name = "BtnDelDir"
        Me.BtnDelDir.Size = New System.Drawing.Size(88, 30)
        Me.BtnDelDir.TabIndex = 29
        Me.BtnDelDir.Text = "Delete"
        Me.BtnDelDir.UseVisualStyleBackColor = True
        '
        'TabPDInfo
        '
        Me.TabPDInfo.Controls.Add(Me.BtnAddPrevDir)
        Me.TabPDInfo.Controls.Add(Me.lblPrevDirStatus)
        Me.TabPDInfo.Controls.Add(Me.lblPrevDateStatus)
        Me.TabPDInfo.Controls.Add(Me.gbCessation)
        Me.TabPDInfo.Controls.Add(Me.Label8)
        Me.TabPDInfo.Controls.Add(Me.Label38)
        Me.TabPDInfo.Controls.Add(Me.BtnDeletePrevDir)
        Me.TabPDInfo.Location = New System.Drawing.Point(4, 26)
        Me.TabPDInfo.Name = "TabPDInfo"
        Me.TabPDInfo.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPDInfo.Size = New System.Drawing.Size(837, 470)
        Me.TabPDInfo.TabIndex = 4
        Me.TabPDInfo.Text = "Particulars of Previous Directors"
        Me.TabPDInfo.UseVisualStyleBackColor = True
        '
        'BtnAddPrevDir
        '
        Me.BtnAddPrevDir.BackColor = System.Drawing.Color.Transparent
        Me.BtnAddPrevDir.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAddPrevDir.Image = My.Resources.Resources.xls1
        Me.BtnAddPrevDir.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnAddPrevDir.Location = New System.Drawing.Point(7, 10)
        Me.BtnAddPrevDir.Name = "BtnAddPrevDir"
        Me.BtnAddPrevDir.Size = New System.Drawing.Size(160, 30)
        Me.BtnAddPrevDir.TabIndex = 30
        Me.BtnAddPrevDir.Text = "Download Excel"
        Me.BtnAddPrevDir.UseVisualStyleBackColor = False
        '
        'lblPrevDirStatus
        '
        Me.lblPrevDirStatus.AutoSize = True
        Me.lblPrevDirStatus.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPrevDirStatus.ForeColor = System.Drawing.Color.Maroon
        Me.lblPrevDirStatus.Location = New System.Drawing.Point(495, 19)
        Me.lblPrevDirStatus.Name = "lblPrevDirStatus"
        Me.lblPrevDirStatus.Size = New System.Drawing.Size(71, 19)
        Me.lblPrevDirStatus.TabIndex = 14
        Me.lblPrevDirStatus.Tag = ""
        Me.lblPrevDirStatus.Text = "Delete Directors"
        '
        'lblPrevDateStatus
        '
        Me.lblPrevDateStatus.AutoSize = True
        Me.lblPrevDateStatus.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPrevDateStatus.Location = New System.Drawing.Point(426, 19)
        Me.lblPrevDateStatus.Name = "lblPrevDateStatus"
        Me.lblPrevDateStatus.Size = New System.Drawing.Size(54, 19)
        Me.lblPrevDateStatus.TabIndex = 13
        Me.lblPrevDateStatus.Tag = ""
        Me.lblPrevDateStatus.Text = "ﺗﺎرﯾﺨﮫ"
        '
        'gbCessation
        '
        Me.gbCessation.Controls.Add(Me.Label3)
        Me.gbCessation.Controls.Add(Me.AxSpreadsheet5)
        Me.gbCessation.Location = New System.Drawing.Point(7, 43)
        Me.gbCessation.Name = "gbCessation"
        Me.gbCessation.Size = New System.Drawing.Size(820, 420)
        Me.gbCessation.TabIndex = 12
        Me.gbCessation.TabStop = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Maroon
        Me.Label3.Location = New System.Drawing.Point(5, 1)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(373, 16)
        Me.Label3.TabIndex = 22
        Me.Label3.Tag = ""
        Me.Label3.Text = "Membership Registration Form B"
        '
        'AxSpreadsheet5
        '
        Me.AxSpreadsheet5.AllowDrop = True
        Me.AxSpreadsheet5.DataSource = Nothing
        Me.AxSpreadsheet5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AxSpreadsheet5.Enabled = True
        Me.AxSpreadsheet5.Location = New System.Drawing.Point(3, 16)
        Me.AxSpreadsheet5.Name = "AxSpreadsheet5"
        Me.AxSpreadsheet5.OcxState = CType(resources.GetObject("AxSpreadsheet5.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxSpreadsheet5.Size = New System.Drawing.Size(814, 401)
        Me.AxSpreadsheet5.TabIndex = 0
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(476, 24)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(10, 13)
        Me.Label8.TabIndex = 21
        Me.Label8.Tag = "§ÎÌÇ ÏãÔÞ"
        Me.Label8.Text = "."
        '
        'Label38
        '
        Me.Label38.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(202, 9)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(99, 29)
        Me.Label38.TabIndex = 22
        Me.Label38.Tag = ""
        Me.Label38.Text = resources.GetString("Label38.Text")
        '
        'BtnDeletePrevDir
        '
        Me.BtnDeletePrevDir.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnDeletePrevDir.Image = My.Resources.Resources.delete
        Me.BtnDeletePrevDir.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnDeletePrevDir.Location = New System.Drawing.Point(739, 10)
        Me.BtnDeletePrevDir.Name = "BtnDeletePrevDir"
        Me.BtnDeletePrevDir.Size = New System.Drawing.Size(88, 30)
        Me.BtnDeletePrevDir.TabIndex = 31
        Me.BtnDeletePrevDir.Text = "Delete"
        Me.BtnDeletePrevDir.UseVisualStyleBackColor = True
        '
        'TabCurrPos
        '
        Me.TabCurrPos.Controls.Add(Me.GroupBox2)
        Me.TabCurrPos.Controls.Add(Me.Label21)
        Me.TabCurrPos.Controls.Add(Me.BtnAddPrevSigner)
        Me.TabCurrPos.Controls.Add(Me.Label9)
        Me.TabCurrPos.Controls.Add(Me.Label18)
        Me.TabCurrPos.Controls.Add(Me.Label0)
        Me.TabCurrPos.Controls.Add(Me.txtAmendCapital)
        Me.TabCurrPos.Controls.Add(Me.Label33)
        Me.TabCurrPos.Controls.Add(Me.Label22)
        Me.TabCurrPos.Controls.Add(Me.Label32)
        Me.TabCurrPos.Controls.Add(Me.Label10)
        Me.TabCurrPos.Controls.Add(Me.Label24)
        Me.TabCurrPos.Controls.Add(Me.Label25)
        Me.TabCurrPos.Controls.Add(Me.BtnDeleteSP)
        Me.TabCurrPos.Controls.Add(Me.GroupBox1)
        Me.TabCurrPos.Controls.Add(Me.Label2)
        Me.TabCurrPos.Location = New System.Drawing.Point(4, 26)
        Me.TabCurrPos.Name = "TabCurrPos"
        Me.TabCurrPos.Padding = New System.Windows.Forms.Padding(3)
        Me.TabCurrPos.Size = New System.Drawing.Size(837, 470)
        Me.TabCurrPos.TabIndex = 9
        Me.TabCurrPos.Text = "Particulars"
        Me.TabCurrPos.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.RBdatenext)
        Me.GroupBox2.Controls.Add(Me.RBdateprior)
        Me.GroupBox2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.Black
        Me.GroupBox2.Location = New System.Drawing.Point(2, 1)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(833, 439)
        Me.GroupBox2.TabIndex = 338
        Me.GroupBox2.TabStop = False
        '
        'RBdatenext
        '
        Me.RBdatenext.AutoSize = True
        Me.RBdatenext.Location = New System.Drawing.Point(634, 54)
        Me.RBdatenext.Name = "RBdatenext"
        Me.RBdatenext.Size = New System.Drawing.Size(15, 14)
        Me.RBdatenext.TabIndex = 346
        Me.RBdatenext.Text = "Yes"
        Me.RBdatenext.UseVisualStyleBackColor = True
        '
        'RBdateprior
        '
        Me.RBdateprior.AutoSize = True
        Me.RBdateprior.Location = New System.Drawing.Point(634, 40)
        Me.RBdateprior.Name = "RBdateprior"
        Me.RBdateprior.Size = New System.Drawing.Size(15, 14)
        Me.RBdateprior.TabIndex = 345
        Me.RBdateprior.Tag = "N"
        Me.RBdateprior.Text = "No"
        Me.RBdateprior.UseVisualStyleBackColor = True
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(657, 51)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(66, 16)
        Me.Label21.TabIndex = 201
        Me.Label21.Tag = "§ÎÌÇ ÏãÔÞ"
        Me.Label21.Text = "In  Words"
        '
        'BtnAddPrevSigner
        '
        Me.BtnAddPrevSigner.BackColor = System.Drawing.Color.Transparent
        Me.BtnAddPrevSigner.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAddPrevSigner.Image = My.Resources.Resources.xls1
        Me.BtnAddPrevSigner.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnAddPrevSigner.Location = New System.Drawing.Point(11, 20)
        Me.BtnAddPrevSigner.Name = "BtnAddPrevSigner"
        Me.BtnAddPrevSigner.Size = New System.Drawing.Size(160, 30)
        Me.BtnAddPrevSigner.TabIndex = 31
        Me.BtnAddPrevSigner.Text = "Download Excel"
        Me.BtnAddPrevSigner.UseVisualStyleBackColor = False
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(623, 37)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(206, 96)
        Me.Label9.TabIndex = 327
        Me.Label9.Tag = ""
        Me.Label9.Text = "Form B shall not be produced as fees have only changed"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(623, 19)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(134, 16)
        Me.Label18.TabIndex = 326
        Me.Label18.Tag = ""
        Me.Label18.Text = "Amendment Made "
        '
        'Label0
        '
        Me.Label0.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label0.Location = New System.Drawing.Point(793, 302)
        Me.Label0.Name = "Label0"
        Me.Label0.Size = New System.Drawing.Size(10, 13)
        Me.Label0.TabIndex = 325
        Me.Label0.Tag = ""
        Me.Label0.Text = "."
        '
        'txtAmendCapital
        '
        Me.txtAmendCapital.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.Alphabets_And_Numbers
        Me.txtAmendCapital.BackColor = System.Drawing.Color.White
        Me.txtAmendCapital.Backcolor1 = System.Drawing.Color.White
        Me.txtAmendCapital.ConnectToListView = False
        Me.txtAmendCapital.CustomInputTypeString = Nothing
        Me.txtAmendCapital.EnterColor = System.Drawing.Color.White
        Me.txtAmendCapital.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txtAmendCapital.EnterForeColor = System.Drawing.Color.Black
        Me.txtAmendCapital.ForeColor = System.Drawing.Color.Black
        Me.txtAmendCapital.HelpString = ""
        Me.txtAmendCapital.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.Textbox
        Me.txtAmendCapital.IsValidated = False
        Me.txtAmendCapital.LeaveColor = System.Drawing.Color.White
        Me.txtAmendCapital.LeaveFocusColor = System.Drawing.Color.White
        Me.txtAmendCapital.LeaveForeColor = System.Drawing.Color.Black
        Me.txtAmendCapital.ListView = Nothing
        Me.txtAmendCapital.Location = New System.Drawing.Point(463, 36)
        Me.txtAmendCapital.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtAmendCapital.MandatoryField = False
        Me.txtAmendCapital.Max = CType(0, Long)
        Me.txtAmendCapital.MaxLength = 20
        Me.txtAmendCapital.Min = CType(0, Long)
        Me.txtAmendCapital.Multiline = False
        Me.txtAmendCapital.Name = "txtAmendCapital"
        Me.txtAmendCapital.OnEnterBackMoveFocus = False
        Me.txtAmendCapital.OnLeftRightMoveFocus = False
        Me.txtAmendCapital.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.No_Limit
        Me.txtAmendCapital.RegularExpression = Nothing
        Me.txtAmendCapital.RegularExpressionErrorMessage = Nothing
        Me.txtAmendCapital.SearchColumnIndex = 0
        Me.txtAmendCapital.ShowHelp = False
        Me.txtAmendCapital.ShowMessage = False
        Me.txtAmendCapital.Size = New System.Drawing.Size(150, 24)
        Me.txtAmendCapital.TabIndex = 203
        '
        'Label33
        '
        Me.Label33.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(349, 51)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(88, 16)
        Me.Label33.TabIndex = 200
        Me.Label33.Tag = ""
        Me.Label33.Text = "As Proposed"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(399, 21)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(40, 19)
        Me.Label22.TabIndex = 321
        Me.Label22.Tag = ""
        Me.Label22.Text = "ﺟﻼل"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(441, 21)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(34, 19)
        Me.Label32.TabIndex = 320
        Me.Label32.Tag = ""
        Me.Label32.Text = "ﻧﻮﺋﯿﻠﯽ"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(6, 141)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(140, 16)
        Me.Label10.TabIndex = 226
        Me.Label10.Tag = "§ÎÌÇ ÚÏÏ"
        Me.Label10.Text = "Company Name"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(475, 21)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(39, 19)
        Me.Label24.TabIndex = 319
        Me.Label24.Tag = ""
        Me.Label24.Text = "Amendment Made "
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Maroon
        Me.Label25.Location = New System.Drawing.Point(515, 21)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(50, 19)
        Me.Label25.TabIndex = 318
        Me.Label25.Tag = ""
        Me.Label25.Text = "Delete Directors"
        '
        'BtnDeleteSP
        '
        Me.BtnDeleteSP.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnDeleteSP.Image = My.Resources.Resources.delete
        Me.BtnDeleteSP.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnDeleteSP.Location = New System.Drawing.Point(731, 6)
        Me.BtnDeleteSP.Name = "BtnDeleteSP"
        Me.BtnDeleteSP.Size = New System.Drawing.Size(88, 30)
        Me.BtnDeleteSP.TabIndex = 28
        Me.BtnDeleteSP.Text = "Delete"
        Me.BtnDeleteSP.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.AxSpreadsheet2)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 273)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(818, 42)
        Me.GroupBox1.TabIndex = 329
        Me.GroupBox1.TabStop = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Maroon
        Me.Label7.Location = New System.Drawing.Point(5, 1)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(373, 16)
        Me.Label7.TabIndex = 458
        Me.Label7.Tag = ""
        Me.Label7.Text = "Membership Registration Form B"
        '
        'AxSpreadsheet2
        '
        Me.AxSpreadsheet2.AllowDrop = True
        Me.AxSpreadsheet2.DataSource = Nothing
        Me.AxSpreadsheet2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AxSpreadsheet2.Enabled = True
        Me.AxSpreadsheet2.Location = New System.Drawing.Point(2, 15)
        Me.AxSpreadsheet2.Name = "AxSpreadsheet2"
        Me.AxSpreadsheet2.OcxState = CType(resources.GetObject("AxSpreadsheet2.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxSpreadsheet2.Size = New System.Drawing.Size(814, 25)
        Me.AxSpreadsheet2.TabIndex = 332
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(4, 1)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(140, 16)
        Me.Label2.TabIndex = 333
        Me.Label2.Tag = ""
        Me.Label2.Text = "Principal Activity"
        '
        'cboPrincipalActvity
        '
        Me.cboPrincipalActvity.BackColor = System.Drawing.Color.White
        BaloonToolTip1.BackColor = CType(0, Long)
        BaloonToolTip1.Centered = False
        BaloonToolTip1.DelayTime = 500
        BaloonToolTip1.ForeColor = CType(0, Long)
        BaloonToolTip1.Icon = WebControl.CBalloonToolTip.ttIconType.TTNoIcon
        BaloonToolTip1.PopupOnDemand = False
        BaloonToolTip1.Style = WebControl.CBalloonToolTip.ttStyleEnum.TTBalloon
        BaloonToolTip1.TipFont = Nothing
        BaloonToolTip1.TipText = Nothing
        BaloonToolTip1.Title = Nothing
        BaloonToolTip1.VisibleTime = 2000
        Me.cboPrincipalActvity.BaloonToolTip = BaloonToolTip1
        Me.cboPrincipalActvity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPrincipalActvity.EnterColor = System.Drawing.Color.Lavender
        Me.cboPrincipalActvity.EnterForeColor = System.Drawing.Color.Black
        Me.cboPrincipalActvity.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.cboPrincipalActvity.ForeColor = System.Drawing.Color.Black
        Me.cboPrincipalActvity.FormattingEnabled = True
        Me.cboPrincipalActvity.LeaveColor = System.Drawing.Color.White
        Me.cboPrincipalActvity.LeaveForeColor = System.Drawing.Color.Black
        Me.cboPrincipalActvity.Location = New System.Drawing.Point(148, 0)
        Me.cboPrincipalActvity.Name = "cboPrincipalActvity"
        Me.cboPrincipalActvity.OnLeftRightMoveFocus = False
        Me.cboPrincipalActvity.Size = New System.Drawing.Size(414, 21)
        Me.cboPrincipalActvity.TabIndex = 334
        '
        'txtCompanyName
        '
        Me.txtCompanyName.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.Alphabets_And_Numbers
        Me.txtCompanyName.BackColor = System.Drawing.Color.White
        Me.txtCompanyName.Backcolor1 = System.Drawing.Color.White
        Me.txtCompanyName.ConnectToListView = False
        Me.txtCompanyName.CustomInputTypeString = Nothing
        Me.txtCompanyName.EnterColor = System.Drawing.Color.White
        Me.txtCompanyName.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txtCompanyName.EnterForeColor = System.Drawing.Color.Black
        Me.txtCompanyName.ForeColor = System.Drawing.Color.Black
        Me.txtCompanyName.HelpString = ""
        Me.txtCompanyName.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.Textbox
        Me.txtCompanyName.IsValidated = False
        Me.txtCompanyName.LeaveColor = System.Drawing.Color.White
        Me.txtCompanyName.LeaveFocusColor = System.Drawing.Color.White
        Me.txtCompanyName.LeaveForeColor = System.Drawing.Color.Black
        Me.txtCompanyName.ListView = Nothing
        Me.txtCompanyName.Location = New System.Drawing.Point(149, 140)
        Me.txtCompanyName.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtCompanyName.MandatoryField = False
        Me.txtCompanyName.Max = CType(0, Long)
        Me.txtCompanyName.MaxLength = 255
        Me.txtCompanyName.Min = CType(0, Long)
        Me.txtCompanyName.Multiline = True
        Me.txtCompanyName.Name = "txtCompanyName"
        Me.txtCompanyName.OnEnterBackMoveFocus = False
        Me.txtCompanyName.OnLeftRightMoveFocus = False
        Me.txtCompanyName.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.No_Limit
        Me.txtCompanyName.RegularExpression = Nothing
        Me.txtCompanyName.RegularExpressionErrorMessage = Nothing
        Me.txtCompanyName.SearchColumnIndex = 0
        Me.txtCompanyName.ShowHelp = False
        Me.txtCompanyName.ShowMessage = False
        Me.txtCompanyName.Size = New System.Drawing.Size(490, 63)
        Me.txtCompanyName.TabIndex = 220
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.Location = New System.Drawing.Point(5, 73)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(90, 16)
        Me.Label46.TabIndex = 470
        Me.Label46.Tag = "§ÎÌÇ ÚÏÏ"
        Me.Label46.Text = "Nominal Value"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.Location = New System.Drawing.Point(5, 95)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(118, 16)
        Me.Label49.TabIndex = 472
        Me.Label49.Tag = "§ÎÌÇ ÏãÔÞ"
        Me.Label49.Text = "Number of Shares "
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label13)
        Me.GroupBox5.Controls.Add(Me.Label12)
        Me.GroupBox5.Controls.Add(Me.Label11)
        Me.GroupBox5.Controls.Add(Me.Label19)
        Me.GroupBox5.Controls.Add(Me.txtBuildingNo)
        Me.GroupBox5.Controls.Add(Me.Label2128)
        Me.GroupBox5.Controls.Add(Me.Label21214)
        Me.GroupBox5.Controls.Add(Me.txtDetailNumber)
        Me.GroupBox5.Controls.Add(Me.Label21213)
        Me.GroupBox5.Controls.Add(Me.txtCityEng)
        Me.GroupBox5.Controls.Add(Me.txtStreet)
        Me.GroupBox5.Controls.Add(Me.Label21211)
        Me.GroupBox5.Location = New System.Drawing.Point(8, 20)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(818, 116)
        Me.GroupBox5.TabIndex = 538
        Me.GroupBox5.TabStop = False
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(4, 31)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(84, 13)
        Me.Label13.TabIndex = 455
        Me.Label13.Tag = "§ÎÌÇ ÚÏÏ"
        Me.Label13.Text = "Building Name"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(4, 87)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(61, 13)
        Me.Label12.TabIndex = 457
        Me.Label12.Tag = "§ÎÌÇ ÚÏÏ"
        Me.Label12.Text = "Building Name"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(4, 60)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(88, 13)
        Me.Label11.TabIndex = 456
        Me.Label11.Tag = "§ÎÌÇ ÚÏÏ"
        Me.Label11.Text = "Building Name"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(303, 14)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(111, 13)
        Me.Label19.TabIndex = 452
        Me.Label19.Tag = "§ÎÌÇ ÚÏÏ"
        Me.Label19.Text = "Building Name"
        '
        'txtBuildingNo
        '
        Me.txtBuildingNo.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.Alphabets_And_Numbers
        Me.txtBuildingNo.BackColor = System.Drawing.Color.LightGray
        Me.txtBuildingNo.Backcolor1 = System.Drawing.Color.LightGray
        Me.txtBuildingNo.ConnectToListView = False
        Me.txtBuildingNo.CustomInputTypeString = Nothing
        Me.txtBuildingNo.EnterColor = System.Drawing.Color.White
        Me.txtBuildingNo.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txtBuildingNo.EnterForeColor = System.Drawing.Color.Black
        Me.txtBuildingNo.ForeColor = System.Drawing.Color.Black
        Me.txtBuildingNo.HelpString = ""
        Me.txtBuildingNo.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.Textbox
        Me.txtBuildingNo.IsValidated = False
        Me.txtBuildingNo.LeaveColor = System.Drawing.Color.White
        Me.txtBuildingNo.LeaveFocusColor = System.Drawing.Color.White
        Me.txtBuildingNo.LeaveForeColor = System.Drawing.Color.Black
        Me.txtBuildingNo.ListView = Nothing
        Me.txtBuildingNo.Location = New System.Drawing.Point(147, 26)
        Me.txtBuildingNo.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtBuildingNo.MandatoryField = False
        Me.txtBuildingNo.Max = CType(0, Long)
        Me.txtBuildingNo.Min = CType(0, Long)
        Me.txtBuildingNo.Name = "txtBuildingNo"
        Me.txtBuildingNo.OnEnterBackMoveFocus = False
        Me.txtBuildingNo.OnLeftRightMoveFocus = False
        Me.txtBuildingNo.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.No_Limit
        Me.txtBuildingNo.RegularExpression = Nothing
        Me.txtBuildingNo.RegularExpressionErrorMessage = Nothing
        Me.txtBuildingNo.SearchColumnIndex = 0
        Me.txtBuildingNo.ShowHelp = False
        Me.txtBuildingNo.ShowMessage = False
        Me.txtBuildingNo.Size = New System.Drawing.Size(150, 24)
        Me.txtBuildingNo.TabIndex = 472
        Me.txtBuildingNo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2128
        '
        Me.Label2128.AutoSize = True
        Me.Label2128.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2128.Location = New System.Drawing.Point(4, 59)
        Me.Label2128.Name = "Label2128"
        Me.Label2128.Size = New System.Drawing.Size(38, 13)
        Me.Label2128.TabIndex = 460
        Me.Label2128.Tag = "§ÎÌÇ ÚÏÏ"
        Me.Label2128.Text = "Address"
        '
        'Label21214
        '
        Me.Label21214.AutoSize = True
        Me.Label21214.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21214.Location = New System.Drawing.Point(304, 30)
        Me.Label21214.Name = "Label21214"
        Me.Label21214.Size = New System.Drawing.Size(77, 13)
        Me.Label21214.TabIndex = 467
        Me.Label21214.Tag = "§ÎÌÇ ÏãÔÞ"
        Me.Label21214.Text = "Detail Number"
        '
        'txtDetailNumber
        '
        Me.txtDetailNumber.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.Alphabets_And_Numbers
        Me.txtDetailNumber.BackColor = System.Drawing.Color.White
        Me.txtDetailNumber.Backcolor1 = System.Drawing.Color.White
        Me.txtDetailNumber.ConnectToListView = False
        Me.txtDetailNumber.CustomInputTypeString = Nothing
        Me.txtDetailNumber.EnterColor = System.Drawing.Color.White
        Me.txtDetailNumber.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txtDetailNumber.EnterForeColor = System.Drawing.Color.Black
        Me.txtDetailNumber.ForeColor = System.Drawing.Color.Black
        Me.txtDetailNumber.HelpString = ""
        Me.txtDetailNumber.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.Textbox
        Me.txtDetailNumber.IsValidated = False
        Me.txtDetailNumber.LeaveColor = System.Drawing.Color.White
        Me.txtDetailNumber.LeaveFocusColor = System.Drawing.Color.White
        Me.txtDetailNumber.LeaveForeColor = System.Drawing.Color.Black
        Me.txtDetailNumber.ListView = Nothing
        Me.txtDetailNumber.Location = New System.Drawing.Point(147, 29)
        Me.txtDetailNumber.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtDetailNumber.MandatoryField = False
        Me.txtDetailNumber.Max = CType(0, Long)
        Me.txtDetailNumber.Min = CType(0, Long)
        Me.txtDetailNumber.Name = "txtDetailNumber"
        Me.txtDetailNumber.OnEnterBackMoveFocus = False
        Me.txtDetailNumber.OnLeftRightMoveFocus = False
        Me.txtDetailNumber.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.No_Limit
        Me.txtDetailNumber.RegularExpression = Nothing
        Me.txtDetailNumber.RegularExpressionErrorMessage = Nothing
        Me.txtDetailNumber.SearchColumnIndex = 0
        Me.txtDetailNumber.ShowHelp = False
        Me.txtDetailNumber.ShowMessage = False
        Me.txtDetailNumber.Size = New System.Drawing.Size(150, 24)
        Me.txtDetailNumber.TabIndex = 478
        Me.txtDetailNumber.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label21213
        '
        Me.Label21213.AutoSize = True
        Me.Label21213.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21213.Location = New System.Drawing.Point(302, 90)
        Me.Label21213.Name = "Label21213"
        Me.Label21213.Size = New System.Drawing.Size(31, 13)
        Me.Label21213.TabIndex = 466
        Me.Label21213.Tag = "§ÎÌÇ ÏãÔÞ"
        Me.Label21213.Text = "City"
        '
        'txtCityEng
        '
        Me.txtCityEng.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.Alphabets_And_Numbers
        Me.txtCityEng.BackColor = System.Drawing.Color.White
        Me.txtCityEng.Backcolor1 = System.Drawing.Color.White
        Me.txtCityEng.ConnectToListView = False
        Me.txtCityEng.CustomInputTypeString = Nothing
        Me.txtCityEng.EnterColor = System.Drawing.Color.White
        Me.txtCityEng.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txtCityEng.EnterForeColor = System.Drawing.Color.Black
        Me.txtCityEng.ForeColor = System.Drawing.Color.Black
        Me.txtCityEng.HelpString = ""
        Me.txtCityEng.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.Textbox
        Me.txtCityEng.IsValidated = False
        Me.txtCityEng.LeaveColor = System.Drawing.Color.White
        Me.txtCityEng.LeaveFocusColor = System.Drawing.Color.White
        Me.txtCityEng.LeaveForeColor = System.Drawing.Color.Black
        Me.txtCityEng.ListView = Nothing
        Me.txtCityEng.Location = New System.Drawing.Point(147, 84)
        Me.txtCityEng.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtCityEng.MandatoryField = False
        Me.txtCityEng.Max = CType(0, Long)
        Me.txtCityEng.Min = CType(0, Long)
        Me.txtCityEng.Name = "txtCityEng"
        Me.txtCityEng.OnEnterBackMoveFocus = False
        Me.txtCityEng.OnLeftRightMoveFocus = False
        Me.txtCityEng.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.No_Limit
        Me.txtCityEng.RegularExpression = Nothing
        Me.txtCityEng.RegularExpressionErrorMessage = Nothing
        Me.txtCityEng.SearchColumnIndex = 0
        Me.txtCityEng.ShowHelp = False
        Me.txtCityEng.ShowMessage = False
        Me.txtCityEng.Size = New System.Drawing.Size(150, 24)
        Me.txtCityEng.TabIndex = 462
        Me.txtCityEng.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtStreet
        '
        Me.txtStreet.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.Alphabets_And_Numbers
        Me.txtStreet.BackColor = System.Drawing.Color.LightGray
        Me.txtStreet.Backcolor1 = System.Drawing.Color.LightGray
        Me.txtStreet.ConnectToListView = False
        Me.txtStreet.CustomInputTypeString = Nothing
        Me.txtStreet.EnterColor = System.Drawing.Color.White
        Me.txtStreet.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txtStreet.EnterForeColor = System.Drawing.Color.Black
        Me.txtStreet.ForeColor = System.Drawing.Color.Black
        Me.txtStreet.HelpString = ""
        Me.txtStreet.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.Textbox
        Me.txtStreet.IsValidated = False
        Me.txtStreet.LeaveColor = System.Drawing.Color.White
        Me.txtStreet.LeaveFocusColor = System.Drawing.Color.White
        Me.txtStreet.LeaveForeColor = System.Drawing.Color.Black
        Me.txtStreet.ListView = Nothing
        Me.txtStreet.Location = New System.Drawing.Point(147, 55)
        Me.txtStreet.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtStreet.MandatoryField = False
        Me.txtStreet.Max = CType(0, Long)
        Me.txtStreet.Min = CType(0, Long)
        Me.txtStreet.Name = "txtStreet"
        Me.txtStreet.OnEnterBackMoveFocus = False
        Me.txtStreet.OnLeftRightMoveFocus = False
        Me.txtStreet.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.No_Limit
        Me.txtStreet.ReadOnly = True
        Me.txtStreet.RegularExpression = Nothing
        Me.txtStreet.RegularExpressionErrorMessage = Nothing
        Me.txtStreet.SearchColumnIndex = 0
        Me.txtStreet.ShowHelp = False
        Me.txtStreet.ShowMessage = False
        Me.txtStreet.Size = New System.Drawing.Size(150, 24)
        Me.txtStreet.TabIndex = 458
        Me.txtStreet.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label21211
        '
        Me.Label21211.AutoSize = True
        Me.Label21211.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21211.Location = New System.Drawing.Point(306, 60)
        Me.Label21211.Name = "Label21211"
        Me.Label21211.Size = New System.Drawing.Size(25, 13)
        Me.Label21211.TabIndex = 464
        Me.Label21211.Tag = "§ÎÌÇ ÏãÔÞ"
        Me.Label21211.Text = "ﭘﺘﮧ"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabCurrPos)
        Me.TabControl1.Controls.Add(Me.TabPDInfo)
        Me.TabControl1.Controls.Add(Me.TabDirectors)
        Me.TabControl1.Cursor = System.Windows.Forms.Cursors.Default
        Me.TabControl1.Location = New System.Drawing.Point(7, 51)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(811, 292)
        Me.TabControl1.TabIndex = 463
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.cboPrincipalActvity)
        Me.TabPage2.Controls.Add(Me.txtCompanyName)
        Me.TabPage2.Controls.Add(Me.GroupBox17)
        Me.TabPage2.Controls.Add(Me.gbDateChange)
        Me.TabPage2.Controls.Add(Me.Label46)
        Me.TabPage2.Controls.Add(Me.Label42)
        Me.TabPage2.Controls.Add(Me.Label49)
        Me.TabPage2.Location = New System.Drawing.Point(4, 29)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(803, 259)
        Me.TabPage2.TabIndex = 19
        Me.TabPage2.Text = "Particulars of Signer"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'GroupBox17
        '
        Me.GroupBox17.Controls.Add(Me.GroupBox5)
        Me.GroupBox17.Controls.Add(Me.GroupBox18)
        Me.GroupBox17.Controls.Add(Me.lblIndAppointmentDate)
        Me.GroupBox17.Controls.Add(Me.txtIndAppointmentDate)
        Me.GroupBox17.Controls.Add(Me.lblTypeDirAppAdjust)
        Me.GroupBox17.Controls.Add(Me.txtCRN)
        Me.GroupBox17.Location = New System.Drawing.Point(4, 0)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Size = New System.Drawing.Size(799, 259)
        Me.GroupBox17.TabIndex = 378
        Me.GroupBox17.TabStop = False
        '
        'GroupBox18
        '
        Me.GroupBox18.Controls.Add(Me.lblCessationDate)
        Me.GroupBox18.Controls.Add(Me.lblPrevDirPhoneOffice)
        Me.GroupBox18.Controls.Add(Me.lblprevDirFullName)
        Me.GroupBox18.Controls.Add(Me.txtCessationDate)
        Me.GroupBox18.Controls.Add(Me.txtPrevDirPhoneOffice)
        Me.GroupBox18.Controls.Add(Me.txtPrevDirOccupDesEng)
        Me.GroupBox18.Controls.Add(Me.lblPrevDirOccupDes)
        Me.GroupBox18.Controls.Add(Me.txtPrevDirFullNameEng)
        Me.GroupBox18.Controls.Add(Me.lblDirDeptValueType)
        Me.GroupBox18.Controls.Add(Me.txtDirDeptValueType)
        Me.GroupBox18.Controls.Add(Me.txtNIDValueType)
        Me.GroupBox18.Controls.Add(Me.lblNIDValueType)
        Me.GroupBox18.Location = New System.Drawing.Point(2, 4)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Size = New System.Drawing.Size(791, 188)
        Me.GroupBox18.TabIndex = 0
        Me.GroupBox18.TabStop = False
        '
        'lblCessationDate
        '
        Me.lblCessationDate.AutoSize = True
        Me.lblCessationDate.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCessationDate.Location = New System.Drawing.Point(66, 11)
        Me.lblCessationDate.Name = "lblCessationDate"
        Me.lblCessationDate.Size = New System.Drawing.Size(83, 13)
        Me.lblCessationDate.TabIndex = 23
        Me.lblCessationDate.Tag = "lblCessationDate"
        Me.lblCessationDate.Text = "Cessation Date"
        Me.lblCessationDate.Visible = False
        '
        'lblPrevDirPhoneOffice
        '
        Me.lblPrevDirPhoneOffice.AutoSize = True
        Me.lblPrevDirPhoneOffice.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPrevDirPhoneOffice.Location = New System.Drawing.Point(354, 36)
        Me.lblPrevDirPhoneOffice.Name = "lblPrevDirPhoneOffice"
        Me.lblPrevDirPhoneOffice.Size = New System.Drawing.Size(142, 13)
        Me.lblPrevDirPhoneOffice.TabIndex = 17
        Me.lblPrevDirPhoneOffice.Tag = "lblPrevDirPhoneOffice"
        Me.lblPrevDirPhoneOffice.Text = "Tel-No. (Offical Address)"
        Me.lblPrevDirPhoneOffice.Visible = False
        '
        'lblprevDirFullName
        '
        Me.lblprevDirFullName.AutoSize = True
        Me.lblprevDirFullName.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblprevDirFullName.Location = New System.Drawing.Point(66, 31)
        Me.lblprevDirFullName.Name = "lblprevDirFullName"
        Me.lblprevDirFullName.Size = New System.Drawing.Size(74, 13)
        Me.lblprevDirFullName.TabIndex = 15
        Me.lblprevDirFullName.Tag = "lblprevDirFullName"
        Me.lblprevDirFullName.Text = "Director Full  "
        Me.lblprevDirFullName.Visible = False
        '
        'txtCessationDate
        '
        Me.txtCessationDate.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.Alphabets_And_Numbers
        Me.txtCessationDate.BackColor = System.Drawing.Color.White
        Me.txtCessationDate.Backcolor1 = System.Drawing.Color.White
        Me.txtCessationDate.ConnectToListView = False
        Me.txtCessationDate.CustomInputTypeString = Nothing
        Me.txtCessationDate.EnterColor = System.Drawing.Color.White
        Me.txtCessationDate.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txtCessationDate.EnterForeColor = System.Drawing.Color.Black
        Me.txtCessationDate.ForeColor = System.Drawing.Color.Black
        Me.txtCessationDate.HelpString = ""
        Me.txtCessationDate.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.Textbox
        Me.txtCessationDate.IsValidated = False
        Me.txtCessationDate.LeaveColor = System.Drawing.Color.White
        Me.txtCessationDate.LeaveFocusColor = System.Drawing.Color.White
        Me.txtCessationDate.LeaveForeColor = System.Drawing.Color.Black
        Me.txtCessationDate.ListView = Nothing
        Me.txtCessationDate.Location = New System.Drawing.Point(154, 7)
        Me.txtCessationDate.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtCessationDate.MandatoryField = False
        Me.txtCessationDate.Max = CType(0, Long)
        Me.txtCessationDate.Min = CType(0, Long)
        Me.txtCessationDate.Name = "txtCessationDate"
        Me.txtCessationDate.OnEnterBackMoveFocus = False
        Me.txtCessationDate.OnLeftRightMoveFocus = False
        Me.txtCessationDate.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.No_Limit
        Me.txtCessationDate.RegularExpression = Nothing
        Me.txtCessationDate.RegularExpressionErrorMessage = Nothing
        Me.txtCessationDate.SearchColumnIndex = 0
        Me.txtCessationDate.ShowHelp = False
        Me.txtCessationDate.ShowMessage = False
        Me.txtCessationDate.Size = New System.Drawing.Size(150, 24)
        Me.txtCessationDate.TabIndex = 220
        Me.txtCessationDate.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPrevDirPhoneOffice
        '
        Me.txtPrevDirPhoneOffice.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.Alphabets_And_Numbers
        Me.txtPrevDirPhoneOffice.BackColor = System.Drawing.Color.White
        Me.txtPrevDirPhoneOffice.Backcolor1 = System.Drawing.Color.White
        Me.txtPrevDirPhoneOffice.ConnectToListView = False
        Me.txtPrevDirPhoneOffice.CustomInputTypeString = Nothing
        Me.txtPrevDirPhoneOffice.EnterColor = System.Drawing.Color.White
        Me.txtPrevDirPhoneOffice.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txtPrevDirPhoneOffice.EnterForeColor = System.Drawing.Color.Black
        Me.txtPrevDirPhoneOffice.ForeColor = System.Drawing.Color.Black
        Me.txtPrevDirPhoneOffice.HelpString = ""
        Me.txtPrevDirPhoneOffice.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.Textbox
        Me.txtPrevDirPhoneOffice.IsValidated = False
        Me.txtPrevDirPhoneOffice.LeaveColor = System.Drawing.Color.White
        Me.txtPrevDirPhoneOffice.LeaveFocusColor = System.Drawing.Color.White
        Me.txtPrevDirPhoneOffice.LeaveForeColor = System.Drawing.Color.Black
        Me.txtPrevDirPhoneOffice.ListView = Nothing
        Me.txtPrevDirPhoneOffice.Location = New System.Drawing.Point(505, 32)
        Me.txtPrevDirPhoneOffice.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtPrevDirPhoneOffice.MandatoryField = False
        Me.txtPrevDirPhoneOffice.Max = CType(0, Long)
        Me.txtPrevDirPhoneOffice.Min = CType(0, Long)
        Me.txtPrevDirPhoneOffice.Name = "txtPrevDirPhoneOffice"
        Me.txtPrevDirPhoneOffice.OnEnterBackMoveFocus = False
        Me.txtPrevDirPhoneOffice.OnLeftRightMoveFocus = False
        Me.txtPrevDirPhoneOffice.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.No_Limit
        Me.txtPrevDirPhoneOffice.RegularExpression = Nothing
        Me.txtPrevDirPhoneOffice.RegularExpressionErrorMessage = Nothing
        Me.txtPrevDirPhoneOffice.SearchColumnIndex = 0
        Me.txtPrevDirPhoneOffice.ShowHelp = False
        Me.txtPrevDirPhoneOffice.ShowMessage = False
        Me.txtPrevDirPhoneOffice.Size = New System.Drawing.Size(150, 24)
        Me.txtPrevDirPhoneOffice.TabIndex = 198
        Me.txtPrevDirPhoneOffice.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPrevDirOccupDesEng
        '
        Me.txtPrevDirOccupDesEng.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.Alphabets_And_Numbers
        Me.txtPrevDirOccupDesEng.BackColor = System.Drawing.Color.White
        Me.txtPrevDirOccupDesEng.Backcolor1 = System.Drawing.Color.White
        Me.txtPrevDirOccupDesEng.ConnectToListView = False
        Me.txtPrevDirOccupDesEng.CustomInputTypeString = Nothing
        Me.txtPrevDirOccupDesEng.EnterColor = System.Drawing.Color.White
        Me.txtPrevDirOccupDesEng.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txtPrevDirOccupDesEng.EnterForeColor = System.Drawing.Color.Black
        Me.txtPrevDirOccupDesEng.ForeColor = System.Drawing.Color.Black
        Me.txtPrevDirOccupDesEng.HelpString = ""
        Me.txtPrevDirOccupDesEng.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.Textbox
        Me.txtPrevDirOccupDesEng.IsValidated = False
        Me.txtPrevDirOccupDesEng.LeaveColor = System.Drawing.Color.White
        Me.txtPrevDirOccupDesEng.LeaveFocusColor = System.Drawing.Color.White
        Me.txtPrevDirOccupDesEng.LeaveForeColor = System.Drawing.Color.Black
        Me.txtPrevDirOccupDesEng.ListView = Nothing
        Me.txtPrevDirOccupDesEng.Location = New System.Drawing.Point(154, 48)
        Me.txtPrevDirOccupDesEng.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtPrevDirOccupDesEng.MandatoryField = False
        Me.txtPrevDirOccupDesEng.Max = CType(0, Long)
        Me.txtPrevDirOccupDesEng.Min = CType(0, Long)
        Me.txtPrevDirOccupDesEng.Name = "txtPrevDirOccupDesEng"
        Me.txtPrevDirOccupDesEng.OnEnterBackMoveFocus = False
        Me.txtPrevDirOccupDesEng.OnLeftRightMoveFocus = False
        Me.txtPrevDirOccupDesEng.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.No_Limit
        Me.txtPrevDirOccupDesEng.RegularExpression = Nothing
        Me.txtPrevDirOccupDesEng.RegularExpressionErrorMessage = Nothing
        Me.txtPrevDirOccupDesEng.SearchColumnIndex = 0
        Me.txtPrevDirOccupDesEng.ShowHelp = False
        Me.txtPrevDirOccupDesEng.ShowMessage = False
        Me.txtPrevDirOccupDesEng.Size = New System.Drawing.Size(150, 24)
        Me.txtPrevDirOccupDesEng.TabIndex = 202
        Me.txtPrevDirOccupDesEng.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblPrevDirOccupDes
        '
        Me.lblPrevDirOccupDes.AutoSize = True
        Me.lblPrevDirOccupDes.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPrevDirOccupDes.Location = New System.Drawing.Point(66, 51)
        Me.lblPrevDirOccupDes.Name = "lblPrevDirOccupDes"
        Me.lblPrevDirOccupDes.Size = New System.Drawing.Size(88, 13)
        Me.lblPrevDirOccupDes.TabIndex = 11
        Me.lblPrevDirOccupDes.Tag = "lblPrevDirOccupDes"
        Me.lblPrevDirOccupDes.Text = "Occupation Des"
        '
        'txtPrevDirFullNameEng
        '
        Me.txtPrevDirFullNameEng.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.Alphabets_And_Numbers
        Me.txtPrevDirFullNameEng.BackColor = System.Drawing.Color.White
        Me.txtPrevDirFullNameEng.Backcolor1 = System.Drawing.Color.White
        Me.txtPrevDirFullNameEng.ConnectToListView = False
        Me.txtPrevDirFullNameEng.CustomInputTypeString = Nothing
        Me.txtPrevDirFullNameEng.EnterColor = System.Drawing.Color.White
        Me.txtPrevDirFullNameEng.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txtPrevDirFullNameEng.EnterForeColor = System.Drawing.Color.Black
        Me.txtPrevDirFullNameEng.ForeColor = System.Drawing.Color.Black
        Me.txtPrevDirFullNameEng.HelpString = ""
        Me.txtPrevDirFullNameEng.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.Textbox
        Me.txtPrevDirFullNameEng.IsValidated = False
        Me.txtPrevDirFullNameEng.LeaveColor = System.Drawing.Color.White
        Me.txtPrevDirFullNameEng.LeaveFocusColor = System.Drawing.Color.White
        Me.txtPrevDirFullNameEng.LeaveForeColor = System.Drawing.Color.Black
        Me.txtPrevDirFullNameEng.ListView = Nothing
        Me.txtPrevDirFullNameEng.Location = New System.Drawing.Point(154, 24)
        Me.txtPrevDirFullNameEng.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtPrevDirFullNameEng.MandatoryField = False
        Me.txtPrevDirFullNameEng.Max = CType(0, Long)
        Me.txtPrevDirFullNameEng.Min = CType(0, Long)
        Me.txtPrevDirFullNameEng.Name = "txtPrevDirFullNameEng"
        Me.txtPrevDirFullNameEng.OnEnterBackMoveFocus = False
        Me.txtPrevDirFullNameEng.OnLeftRightMoveFocus = False
        Me.txtPrevDirFullNameEng.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.No_Limit
        Me.txtPrevDirFullNameEng.RegularExpression = Nothing
        Me.txtPrevDirFullNameEng.RegularExpressionErrorMessage = Nothing
        Me.txtPrevDirFullNameEng.SearchColumnIndex = 0
        Me.txtPrevDirFullNameEng.ShowHelp = False
        Me.txtPrevDirFullNameEng.ShowMessage = False
        Me.txtPrevDirFullNameEng.Size = New System.Drawing.Size(150, 24)
        Me.txtPrevDirFullNameEng.TabIndex = 196
        Me.txtPrevDirFullNameEng.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblDirDeptValueType
        '
        Me.lblDirDeptValueType.AutoSize = True
        Me.lblDirDeptValueType.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDirDeptValueType.Location = New System.Drawing.Point(14, 18)
        Me.lblDirDeptValueType.Name = "lblDirDeptValueType"
        Me.lblDirDeptValueType.Size = New System.Drawing.Size(120, 13)
        Me.lblDirDeptValueType.TabIndex = 167
        Me.lblDirDeptValueType.Tag = "lblDirDeptValueType"
        Me.lblDirDeptValueType.Text = "Department/Agency "
        '
        'txtDirDeptValueType
        '
        Me.txtDirDeptValueType.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.Alphabets_And_Numbers
        Me.txtDirDeptValueType.BackColor = System.Drawing.Color.White
        Me.txtDirDeptValueType.Backcolor1 = System.Drawing.Color.White
        Me.txtDirDeptValueType.ConnectToListView = False
        Me.txtDirDeptValueType.CustomInputTypeString = Nothing
        Me.txtDirDeptValueType.EnterColor = System.Drawing.Color.White
        Me.txtDirDeptValueType.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txtDirDeptValueType.EnterForeColor = System.Drawing.Color.Black
        Me.txtDirDeptValueType.ForeColor = System.Drawing.Color.Black
        Me.txtDirDeptValueType.HelpString = ""
        Me.txtDirDeptValueType.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.Textbox
        Me.txtDirDeptValueType.IsValidated = False
        Me.txtDirDeptValueType.LeaveColor = System.Drawing.Color.White
        Me.txtDirDeptValueType.LeaveFocusColor = System.Drawing.Color.White
        Me.txtDirDeptValueType.LeaveForeColor = System.Drawing.Color.Black
        Me.txtDirDeptValueType.ListView = Nothing
        Me.txtDirDeptValueType.Location = New System.Drawing.Point(154, 14)
        Me.txtDirDeptValueType.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtDirDeptValueType.MandatoryField = False
        Me.txtDirDeptValueType.Max = CType(0, Long)
        Me.txtDirDeptValueType.Min = CType(0, Long)
        Me.txtDirDeptValueType.Name = "txtDirDeptValueType"
        Me.txtDirDeptValueType.OnEnterBackMoveFocus = False
        Me.txtDirDeptValueType.OnLeftRightMoveFocus = False
        Me.txtDirDeptValueType.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.No_Limit
        Me.txtDirDeptValueType.RegularExpression = Nothing
        Me.txtDirDeptValueType.RegularExpressionErrorMessage = Nothing
        Me.txtDirDeptValueType.SearchColumnIndex = 0
        Me.txtDirDeptValueType.ShowHelp = False
        Me.txtDirDeptValueType.ShowMessage = False
        Me.txtDirDeptValueType.Size = New System.Drawing.Size(150, 24)
        Me.txtDirDeptValueType.TabIndex = 170
        Me.txtDirDeptValueType.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtNIDValueType
        '
        Me.txtNIDValueType.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.Alphabets_And_Numbers
        Me.txtNIDValueType.BackColor = System.Drawing.Color.White
        Me.txtNIDValueType.Backcolor1 = System.Drawing.Color.White
        Me.txtNIDValueType.ConnectToListView = False
        Me.txtNIDValueType.CustomInputTypeString = Nothing
        Me.txtNIDValueType.EnterColor = System.Drawing.Color.White
        Me.txtNIDValueType.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txtNIDValueType.EnterForeColor = System.Drawing.Color.Black
        Me.txtNIDValueType.ForeColor = System.Drawing.Color.Black
        Me.txtNIDValueType.HelpString = ""
        Me.txtNIDValueType.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.Textbox
        Me.txtNIDValueType.IsValidated = False
        Me.txtNIDValueType.LeaveColor = System.Drawing.Color.White
        Me.txtNIDValueType.LeaveFocusColor = System.Drawing.Color.White
        Me.txtNIDValueType.LeaveForeColor = System.Drawing.Color.Black
        Me.txtNIDValueType.ListView = Nothing
        Me.txtNIDValueType.Location = New System.Drawing.Point(154, 34)
        Me.txtNIDValueType.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtNIDValueType.MandatoryField = False
        Me.txtNIDValueType.Max = CType(0, Long)
        Me.txtNIDValueType.Min = CType(0, Long)
        Me.txtNIDValueType.Name = "txtNIDValueType"
        Me.txtNIDValueType.OnEnterBackMoveFocus = False
        Me.txtNIDValueType.OnLeftRightMoveFocus = False
        Me.txtNIDValueType.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.No_Limit
        Me.txtNIDValueType.RegularExpression = Nothing
        Me.txtNIDValueType.RegularExpressionErrorMessage = Nothing
        Me.txtNIDValueType.SearchColumnIndex = 0
        Me.txtNIDValueType.ShowHelp = False
        Me.txtNIDValueType.ShowMessage = False
        Me.txtNIDValueType.Size = New System.Drawing.Size(150, 24)
        Me.txtNIDValueType.TabIndex = 172
        Me.txtNIDValueType.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblNIDValueType
        '
        Me.lblNIDValueType.AutoSize = True
        Me.lblNIDValueType.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNIDValueType.Location = New System.Drawing.Point(14, 38)
        Me.lblNIDValueType.Name = "lblNIDValueType"
        Me.lblNIDValueType.Size = New System.Drawing.Size(136, 13)
        Me.lblNIDValueType.TabIndex = 168
        Me.lblNIDValueType.Tag = "lblNIDValueType"
        Me.lblNIDValueType.Text = "NID/Passport No/Other"
        '
        'lblIndAppointmentDate
        '
        Me.lblIndAppointmentDate.AutoSize = True
        Me.lblIndAppointmentDate.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIndAppointmentDate.Location = New System.Drawing.Point(14, 78)
        Me.lblIndAppointmentDate.Name = "lblIndAppointmentDate"
        Me.lblIndAppointmentDate.Size = New System.Drawing.Size(112, 13)
        Me.lblIndAppointmentDate.TabIndex = 169
        Me.lblIndAppointmentDate.Tag = "lblIndAppointmentDate"
        Me.lblIndAppointmentDate.Text = "Appointment Date"
        '
        'txtIndAppointmentDate
        '
        Me.txtIndAppointmentDate.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.Alphabets_And_Numbers
        Me.txtIndAppointmentDate.BackColor = System.Drawing.Color.White
        Me.txtIndAppointmentDate.Backcolor1 = System.Drawing.Color.White
        Me.txtIndAppointmentDate.ConnectToListView = False
        Me.txtIndAppointmentDate.CustomInputTypeString = Nothing
        Me.txtIndAppointmentDate.EnterColor = System.Drawing.Color.White
        Me.txtIndAppointmentDate.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txtIndAppointmentDate.EnterForeColor = System.Drawing.Color.Black
        Me.txtIndAppointmentDate.ForeColor = System.Drawing.Color.Black
        Me.txtIndAppointmentDate.HelpString = ""
        Me.txtIndAppointmentDate.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.Textbox
        Me.txtIndAppointmentDate.IsValidated = False
        Me.txtIndAppointmentDate.LeaveColor = System.Drawing.Color.White
        Me.txtIndAppointmentDate.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIndAppointmentDate.LeaveForeColor = System.Drawing.Color.Black
        Me.txtIndAppointmentDate.ListView = Nothing
        Me.txtIndAppointmentDate.Location = New System.Drawing.Point(154, 74)
        Me.txtIndAppointmentDate.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtIndAppointmentDate.MandatoryField = False
        Me.txtIndAppointmentDate.Max = CType(0, Long)
        Me.txtIndAppointmentDate.Min = CType(0, Long)
        Me.txtIndAppointmentDate.Name = "txtIndAppointmentDate"
        Me.txtIndAppointmentDate.OnEnterBackMoveFocus = False
        Me.txtIndAppointmentDate.OnLeftRightMoveFocus = False
        Me.txtIndAppointmentDate.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.No_Limit
        Me.txtIndAppointmentDate.RegularExpression = Nothing
        Me.txtIndAppointmentDate.RegularExpressionErrorMessage = Nothing
        Me.txtIndAppointmentDate.SearchColumnIndex = 0
        Me.txtIndAppointmentDate.ShowHelp = False
        Me.txtIndAppointmentDate.ShowMessage = False
        Me.txtIndAppointmentDate.Size = New System.Drawing.Size(150, 24)
        Me.txtIndAppointmentDate.TabIndex = 171
        Me.txtIndAppointmentDate.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTypeDirAppAdjust
        '
        Me.lblTypeDirAppAdjust.AutoSize = True
        Me.lblTypeDirAppAdjust.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTypeDirAppAdjust.Location = New System.Drawing.Point(6, 6)
        Me.lblTypeDirAppAdjust.Name = "lblTypeDirAppAdjust"
        Me.lblTypeDirAppAdjust.Size = New System.Drawing.Size(32, 13)
        Me.lblTypeDirAppAdjust.TabIndex = 1
        Me.lblTypeDirAppAdjust.Tag = "lblTypeDirAppAdjust"
        Me.lblTypeDirAppAdjust.Text = "Type"
        '
        'txtCRN
        '
        Me.txtCRN.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.Alphabets_And_Numbers
        Me.txtCRN.BackColor = System.Drawing.Color.White
        Me.txtCRN.Backcolor1 = System.Drawing.Color.White
        Me.txtCRN.ConnectToListView = False
        Me.txtCRN.CustomInputTypeString = Nothing
        Me.txtCRN.EnterColor = System.Drawing.Color.White
        Me.txtCRN.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txtCRN.EnterForeColor = System.Drawing.Color.Black
        Me.txtCRN.ForeColor = System.Drawing.Color.Black
        Me.txtCRN.HelpString = ""
        Me.txtCRN.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.Textbox
        Me.txtCRN.IsValidated = False
        Me.txtCRN.LeaveColor = System.Drawing.Color.White
        Me.txtCRN.LeaveFocusColor = System.Drawing.Color.White
        Me.txtCRN.LeaveForeColor = System.Drawing.Color.Black
        Me.txtCRN.ListView = Nothing
        Me.txtCRN.Location = New System.Drawing.Point(277, 22)
        Me.txtCRN.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtCRN.MandatoryField = False
        Me.txtCRN.Max = CType(0, Long)
        Me.txtCRN.Min = CType(0, Long)
        Me.txtCRN.Name = "txtCRN"
        Me.txtCRN.OnEnterBackMoveFocus = False
        Me.txtCRN.OnLeftRightMoveFocus = False
        Me.txtCRN.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.No_Limit
        Me.txtCRN.RegularExpression = Nothing
        Me.txtCRN.RegularExpressionErrorMessage = Nothing
        Me.txtCRN.SearchColumnIndex = 0
        Me.txtCRN.ShowHelp = False
        Me.txtCRN.ShowMessage = False
        Me.txtCRN.Size = New System.Drawing.Size(93, 24)
        Me.txtCRN.TabIndex = 194
        Me.txtCRN.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'gbDateChange
        '
        Me.gbDateChange.Controls.Add(Me.rbChangeDt)
        Me.gbDateChange.Controls.Add(Me.rbNoChangeDt)
        Me.gbDateChange.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbDateChange.ForeColor = System.Drawing.Color.Black
        Me.gbDateChange.Location = New System.Drawing.Point(231, 344)
        Me.gbDateChange.Name = "gbDateChange"
        Me.gbDateChange.Size = New System.Drawing.Size(154, 28)
        Me.gbDateChange.TabIndex = 464
        Me.gbDateChange.TabStop = False
        '
        'rbChangeDt
        '
        Me.rbChangeDt.AutoSize = True
        Me.rbChangeDt.Location = New System.Drawing.Point(80, 10)
        Me.rbChangeDt.Name = "rbChangeDt"
        Me.rbChangeDt.Size = New System.Drawing.Size(67, 17)
        Me.rbChangeDt.TabIndex = 463
        Me.rbChangeDt.Text = "Yes"
        Me.rbChangeDt.UseVisualStyleBackColor = True
        '
        'rbNoChangeDt
        '
        Me.rbNoChangeDt.AutoSize = True
        Me.rbNoChangeDt.Location = New System.Drawing.Point(10, 10)
        Me.rbNoChangeDt.Name = "rbNoChangeDt"
        Me.rbNoChangeDt.Size = New System.Drawing.Size(49, 17)
        Me.rbNoChangeDt.TabIndex = 463
        Me.rbNoChangeDt.Tag = "N"
        Me.rbNoChangeDt.Text = "No"
        Me.rbNoChangeDt.UseVisualStyleBackColor = True
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.Location = New System.Drawing.Point(96, 18)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(125, 13)
        Me.Label42.TabIndex = 38
        Me.Label42.Tag = "§ÎÌÇ ÏãÔÞ"
        Me.Label42.Text = "Official Position Type"
        '
        'btnOK
        '
        Me.btnOK.BackColor = System.Drawing.Color.Transparent
        Me.btnOK.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOK.Image = My.Resources.Resources.save
        Me.btnOK.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnOK.Location = New System.Drawing.Point(5, 12)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(60, 30)
        Me.btnOK.TabIndex = 1379
        Me.btnOK.Text = "Save"
        Me.btnOK.UseVisualStyleBackColor = False
        '
        'btnCancel
        '
        Me.btnCancel.BackColor = System.Drawing.Color.Transparent
        Me.btnCancel.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.Image = My.Resources.Resources.close
        Me.btnCancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancel.Location = New System.Drawing.Point(64, 12)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(60, 30)
        Me.btnCancel.TabIndex = 1379
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = False
        '
        'btnNextSP
        '
        Me.btnNextSP.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNextSP.Image = My.Resources.Resources.right
        Me.btnNextSP.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnNextSP.Location = New System.Drawing.Point(185, 8)
        Me.btnNextSP.Name = "btnNextSP"
        Me.btnNextSP.Size = New System.Drawing.Size(88, 30)
        Me.btnNextSP.TabIndex = 1371
        Me.btnNextSP.Text = "Next"
        Me.btnNextSP.UseVisualStyleBackColor = True
        '
        'btnPrevious
        '
        Me.btnPrevious.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrevious.Image = My.Resources.Resources.left
        Me.btnPrevious.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPrevious.Location = New System.Drawing.Point(95, 8)
        Me.btnPrevious.Name = "btnPrevious"
        Me.btnPrevious.Size = New System.Drawing.Size(88, 30)
        Me.btnPrevious.TabIndex = 1372
        Me.btnPrevious.Text = "Previous"
        Me.btnPrevious.UseVisualStyleBackColor = True
        '
        'formAOC4
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(829, 505)
        Me.Controls.Add(Me.btnPrevious)
        Me.Controls.Add(Me.btnNextSP)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.lblAdjStatus)
        Me.Controls.Add(Me.lblAmendStatus)
        Me.Controls.Add(Me.lblWorkdoneStatus)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "formAOC4"
        Me.Text = "Form B1 (I)"
        CType(Me.AxFramerControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AxFramerControl10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AxFramerControl20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AxFramerControl19, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabDirectors.ResumeLayout(False)
        Me.TabDirectors.PerformLayout()
        Me.gb_offtype.ResumeLayout(False)
        Me.gb_offtype.PerformLayout()
        CType(Me.AxSpreadsheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPDInfo.ResumeLayout(False)
        Me.TabPDInfo.PerformLayout()
        Me.gbCessation.ResumeLayout(False)
        Me.gbCessation.PerformLayout()
        CType(Me.AxSpreadsheet5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabCurrPos.ResumeLayout(False)
        Me.TabCurrPos.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.AxSpreadsheet2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.GroupBox17.ResumeLayout(False)
        Me.GroupBox17.PerformLayout()
        Me.GroupBox18.ResumeLayout(False)
        Me.GroupBox18.PerformLayout()
        Me.gbDateChange.ResumeLayout(False)
        Me.gbDateChange.PerformLayout()
        Me.btnColumns = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnColumns)
        ' The Save the designer shows (btnOK) is the one the save handles.
        Me.btnSave = Me.btnOK
        Me.btn_cancel = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_cancel)
        Me.exlOpr = New AxOWC11.AxSpreadsheet()
        Me.Controls.Add(Me.exlOpr)
        Me.TextBox274 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TextBox274)
        Me.TextBox275 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TextBox275)
        Me.Button15 = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.Button15)
        Me.btnLoadExcel = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnLoadExcel)
        Me.bwExcel = New System.ComponentModel.BackgroundWorker()
        Me.btnDelRows = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnDelRows)
        Me.btnDelRec = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnDelRec)
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnDelete)
        Me.btnDelete2 = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnDelete2)
        Me.oSpreadsheet = New AxOWC11.AxSpreadsheet()
        Me.Controls.Add(Me.oSpreadsheet)
        Me.txtDecimal = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtDecimal)
        Me.__n36a9e7f1c95b82ffb99743e0 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n36a9e7f1c95b82ffb99743e0)
        Me.__n690ba5b8a42559f61d848e99 = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.__n690ba5b8a42559f61d848e99)
        Me.__n57a811f1ed181bb2fd2786c1 = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.__n57a811f1ed181bb2fd2786c1)
        Me.__ndf5a59a3fc11519aaa5e9566 = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.__ndf5a59a3fc11519aaa5e9566)
        Me.__n4e354948009000152409650b = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.__n4e354948009000152409650b)
        Me.__ndffc5883aeb580c84ea339b2 = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.__ndffc5883aeb580c84ea339b2)
        Me.__n434437dd2e551013d4d24b6c = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n434437dd2e551013d4d24b6c)
        Me.__n2d88972e9536ba54deed37db = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n2d88972e9536ba54deed37db)
        Me.__nc79b932e1e1da3c0e098e5ad = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__nc79b932e1e1da3c0e098e5ad)
        Me.__n8655173af1ec080de2dae0c6 = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.__n8655173af1ec080de2dae0c6)
        Me.__n5ef358b2b0d9ec7733f53e68 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n5ef358b2b0d9ec7733f53e68)
        Me.__n62c5e5f8411632eb7f39af42 = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.__n62c5e5f8411632eb7f39af42)
        Me.__n3d73c0c831c942c1996ca667 = New WebControl.WebCombo()
        Me.Controls.Add(Me.__n3d73c0c831c942c1996ca667)
        Me.__n873003201bf934ec46e1bb3e = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.__n873003201bf934ec46e1bb3e)
        Me.__n907fc8ee5625eb4ce539e155 = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.__n907fc8ee5625eb4ce539e155)
        Me.__nb0dc5c381a7c21a3fa9fdc2b = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.__nb0dc5c381a7c21a3fa9fdc2b)
        Me.__nbd4fc42a21f1f860a1030e6e = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__nbd4fc42a21f1f860a1030e6e)
        Me.oSpreadsheet1 = New AxMicrosoft.Office.Interop.Owc11.AxSpreadsheet()
        Me.Controls.Add(Me.oSpreadsheet1)
        Me.oSpreadsheet2 = New AxMicrosoft.Office.Interop.Owc11.AxSpreadsheet()
        Me.Controls.Add(Me.oSpreadsheet2)
        Me.Label115 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label115)
        Me.Label118 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label118)
        Me.Label119 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label119)
        Me.cmdGetValuesXBRL = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.cmdGetValuesXBRL)
        Me.cmdSetValuesXBRL = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.cmdSetValuesXBRL)
        Me.TabPage60 = New System.Windows.Forms.TabPage()
        Me.TabPage61 = New System.Windows.Forms.TabPage()
        Me.TabPage62 = New System.Windows.Forms.TabPage()
        Me.TabPage63 = New System.Windows.Forms.TabPage()
        Me.bwCheckModelXBRL = New System.ComponentModel.BackgroundWorker()
        Me.TabPage64 = New System.Windows.Forms.TabPage()
        Me.quitXBRL5 = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.quitXBRL5)
        Me.GroupBox45 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox45)
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label58)
        Me.objExcelFolio158 = New AxMicrosoft.Office.Interop.Owc11.AxSpreadsheet()
        Me.Controls.Add(Me.objExcelFolio158)
        Me.TabPage65 = New System.Windows.Forms.TabPage()
        Me.GroupBox46 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox46)
        Me.Label110 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label110)
        Me.objExcelFolio159 = New AxMicrosoft.Office.Interop.Owc11.AxSpreadsheet()
        Me.Controls.Add(Me.objExcelFolio159)
        Me.cmdRegistroXBRL2 = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.cmdRegistroXBRL2)
        Me.Label120 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label120)
        Me.Label116 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label116)
        Me.TabPage66 = New System.Windows.Forms.TabPage()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label36)
        Me.Label117 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label117)
        Me.btnSendAllFieldsToClipboard = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnSendAllFieldsToClipboard)
        Me.zoom = New WebControl.WebTextBox()
        Me.Controls.Add(Me.zoom)
        Me.ZoomTextBox = New WebControl.WebTextBox()
        Me.Controls.Add(Me.ZoomTextBox)
        Me.objExcelFolioInicial = New AxMicrosoft.Office.Interop.Owc11.AxSpreadsheet()
        Me.Controls.Add(Me.objExcelFolioInicial)
        Me.NumComboBox1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.NumComboBox1)
        Me.NumComboBox2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.NumComboBox2)
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label27)
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label28)
        Me.TabControl3 = New System.Windows.Forms.TabControl()
        Me.Controls.Add(Me.TabControl3)
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label4)
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label5)
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label6)
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label14)
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label15)
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label16)
        Me.cmdCopyFields = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.cmdCopyFields)
        Me.cmdPeg5 = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.cmdPeg5)
        Me.cmdPegar = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.cmdPegar)
        Me.cmdPegar2 = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.cmdPegar2)
        Me.TabPage67 = New System.Windows.Forms.TabPage()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label30)
        Me.WebTextBox49 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox49)
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label31)
        Me.WebTextBox50 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox50)
        Me.WebTextBox51 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox51)
        Me.WebTextBox52 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox52)
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox9)
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.Controls.Add(Me.RadioButton1)
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.Controls.Add(Me.RadioButton2)
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label37)
        Me.GroupBox16 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox16)
        Me.NumComboBox10 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.NumComboBox10)
        Me.NumComboBox13 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.NumComboBox13)
        Me.WebTextBox53 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox53)
        Me.WebTextBox54 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox54)
        Me.GroupBox47 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox47)
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label40)
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label41)
        Me.NumComboBox11 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.NumComboBox11)
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label43)
        Me.cmdSituacion = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.cmdSituacion)
        Me.cmbSituacon = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmbSituacon)
        Me.AxFramerControl2 = New AxDSOFramer.AxFramerControl()
        Me.Controls.Add(Me.AxFramerControl2)
        Me.AxFramerControl3 = New AxDSOFramer.AxFramerControl()
        Me.Controls.Add(Me.AxFramerControl3)
        Me.AxFramerControl4 = New AxDSOFramer.AxFramerControl()
        Me.Controls.Add(Me.AxFramerControl4)
        Me.xExcel = New AxOWC11.AxSpreadsheet()
        Me.Controls.Add(Me.xExcel)
        Me.xExcelKeu = New AxOWC11.AxSpreadsheet()
        Me.Controls.Add(Me.xExcelKeu)
        Me.xExcelKeus = New AxOWC11.AxSpreadsheet()
        Me.Controls.Add(Me.xExcelKeus)
        Me.btn_save = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_save)
        Me.btn_Close = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_Close)
        Me.tbDoc1 = New System.Windows.Forms.TabPage()
        Me.tbDoc2 = New System.Windows.Forms.TabPage()
        Me.tbDoc3 = New System.Windows.Forms.TabPage()
        Me.tbDoc4 = New System.Windows.Forms.TabPage()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.Button1)
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label64)
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox3)
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label60)
        Me.btn_delete = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_delete)
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label56)
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label57)
        Me.lbl_Case = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Case)
        Me.lbl_giveDetils = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_giveDetils)
        Me.btn_delEx = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_delEx)
        Me.txt_givedetails = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_givedetails)
        Me.txt_amontany = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_amontany)
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label44)
        Me.Txt_fyear = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_fyear)
        Me.Txt_exp = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_exp)
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label48)
        Me.lbl_any = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_any)
        Me.lbl_tot = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_tot)
        Me.lbl_Exp = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Exp)
        Me.lbl_Amt = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Amt)
        Me.lbl_Total = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Total)
        Me.lbl_Exprn = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Exprn)
        Me.btn_Excel1 = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_Excel1)
        Me.btn_Excel2 = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_Excel2)
        Me.btn_next = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_next)
        Me.btn_Previous = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_Previous)
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.lbl_trun = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_trun)
        Me.Txt_trun = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_trun)
        Me.lbl_profit = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_profit)
        Me.txt_profit1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_profit1)
        Me.lbl_finyear = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_finyear)
        Me.lbl_net = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_net)
        Me.txt_net = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_net)
        Me.lbl_netpro = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_netpro)
        Me.txt_netpro1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_netpro1)
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox4)
        Me.rb_subNo = New System.Windows.Forms.RadioButton()
        Me.Controls.Add(Me.rb_subNo)
        Me.rb_subYes = New System.Windows.Forms.RadioButton()
        Me.Controls.Add(Me.rb_subYes)
        Me.lbl_nIndusAct = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_nIndusAct)
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox6)
        Me.txt_netpro2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_netpro2)
        Me.txt_netpro3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_netpro3)
        Me.txt_profit2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_profit2)
        Me.txt_profit3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_profit3)
        Me.grp_fincsr = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.grp_fincsr)
        Me.lbl_finyear2 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_finyear2)
        Me.lbl_finyear3 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_finyear3)
        Me.lbl_finyear1 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_finyear1)
        Me.txt_avgnetprofit = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_avgnetprofit)
        Me.lbl_netprofit = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_netprofit)
        Me.btn_exportexobj = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_exportexobj)
        Me.cmb_Explanation = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_Explanation)
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox7)
        Me.rb_ploiN = New System.Windows.Forms.RadioButton()
        Me.Controls.Add(Me.rb_ploiN)
        Me.rb_ploiY = New System.Windows.Forms.RadioButton()
        Me.Controls.Add(Me.rb_ploiY)
        Me.lbl_poli = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_poli)
        Me.Txt_othsefy = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_othsefy)
        Me.lbl_othSpecify = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_othSpecify)
        Me.exlOpr1 = New AxOWC11.AxSpreadsheet()
        Me.Controls.Add(Me.exlOpr1)
        Me.exlOpr2 = New AxOWC11.AxSpreadsheet()
        Me.Controls.Add(Me.exlOpr2)
        Me.wbBukBu = New AxOWC11.AxSpreadsheet()
        Me.Controls.Add(Me.wbBukBu)
        Me.wbBukBu2 = New AxOWC11.AxSpreadsheet()
        Me.Controls.Add(Me.wbBukBu2)
        Me.__nc8375c97ff4de7ffd388c9d4 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__nc8375c97ff4de7ffd388c9d4)
        Me.__ne707bb0255363ce4af4d59c8 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__ne707bb0255363ce4af4d59c8)
        Me.__nf5ced90fd1be73a76a863237 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__nf5ced90fd1be73a76a863237)
        Me.__nddc33e37775dda87f02e504e = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__nddc33e37775dda87f02e504e)
        Me.__n332078622e9d44ebffd2e1df = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n332078622e9d44ebffd2e1df)
        Me.__n3ff9292ba5f21031dff50cc2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n3ff9292ba5f21031dff50cc2)
        Me.__nbd3dd7a61e34584edd374ac1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__nbd3dd7a61e34584edd374ac1)
        Me.__nffe679bb831c95b67dc17819 = New AxOWC11.AxSpreadsheet()
        Me.Controls.Add(Me.__nffe679bb831c95b67dc17819)
        Me.__nab897fbdedfa502b2d839b6a = New AxOWC11.AxSpreadsheet()
        Me.Controls.Add(Me.__nab897fbdedfa502b2d839b6a)
        Me.__ndc0e9c3658a1a3ed1ec94274 = New AxOWC11.AxSpreadsheet()
        Me.Controls.Add(Me.__ndc0e9c3658a1a3ed1ec94274)
        Me.AxSpreadsheet3 = New AxOWC11.AxSpreadsheet()
        Me.Controls.Add(Me.AxSpreadsheet3)
        Me.TextBox271 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TextBox271)
        Me.TextBox272 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TextBox272)
        Me.TextBox273 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TextBox273)
        Me.tabCtrlWorkBK = New System.Windows.Forms.TabControl()
        Me.Controls.Add(Me.tabCtrlWorkBK)
        Me.tbTotSMKAwal = New System.Windows.Forms.TabPage()
        Me.wbBukBu3 = New AxOWC11.AxSpreadsheet()
        Me.Controls.Add(Me.wbBukBu3)
        Me.cbSMKType = New WebControl.WebCombo()
        Me.Controls.Add(Me.cbSMKType)
        Me.tbKeterangan = New System.Windows.Forms.TabPage()
        Me.tbSMBB = New System.Windows.Forms.TabPage()
        Me.tbSMBJ = New System.Windows.Forms.TabPage()
        Me._ND_9_Other_Comprehensive_Incom = New WebControl.WebTextBox()
        Me.Controls.Add(Me._ND_9_Other_Comprehensive_Incom)
        Me.__na12871fee210fb8619291eae = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__na12871fee210fb8619291eae)
        Me.__nba3f41a0f9a89d07b7bfb26e = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__nba3f41a0f9a89d07b7bfb26e)
        PlaceAnswers()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblAdjStatus As System.Windows.Forms.Label
    Friend WithEvents lblAmendStatus As System.Windows.Forms.Label
    Friend WithEvents lblWorkdoneStatus As System.Windows.Forms.Label
    Friend WithEvents TabBalTot As System.Windows.Forms.TabPage
    Friend WithEvents TabCorpGov As System.Windows.Forms.TabPage
    Friend WithEvents AxFramerControl10 As AxDSOFramer.AxFramerControl
    Friend WithEvents TabDirectorPFY As System.Windows.Forms.TabPage
    Friend WithEvents AxFramerControl20 As AxDSOFramer.AxFramerControl
    Friend WithEvents TabCorpGovPFY As System.Windows.Forms.TabPage
    Friend WithEvents AxFramerControl19 As AxDSOFramer.AxFramerControl
    Friend WithEvents BackgroundWorker As System.ComponentModel.BackgroundWorker
    Friend WithEvents TabDirectors As System.Windows.Forms.TabPage
    Friend WithEvents btnExcel1 As System.Windows.Forms.Button
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents gb_offtype As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents AxSpreadsheet1 As AxMicrosoft.Office.Interop.Owc11.AxSpreadsheet
    Friend WithEvents BtnDelDir As System.Windows.Forms.Button
    Friend WithEvents TabPDInfo As System.Windows.Forms.TabPage
    Friend WithEvents BtnAddPrevDir As System.Windows.Forms.Button
    Friend WithEvents lblPrevDirStatus As System.Windows.Forms.Label
    Friend WithEvents lblPrevDateStatus As System.Windows.Forms.Label
    Friend WithEvents gbCessation As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents AxSpreadsheet5 As AxMicrosoft.Office.Interop.Owc11.AxSpreadsheet
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents BtnDeletePrevDir As System.Windows.Forms.Button
    Friend WithEvents TabCurrPos As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents RBdatenext As System.Windows.Forms.RadioButton
    Friend WithEvents RBdateprior As System.Windows.Forms.RadioButton
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents BtnAddPrevSigner As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label0 As System.Windows.Forms.Label
    Friend WithEvents txtAmendCapital As WebControl.WebTextBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents BtnDeleteSP As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents AxSpreadsheet2 As AxMicrosoft.Office.Interop.Owc11.AxSpreadsheet
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cboPrincipalActvity As WebControl.WebCombo
    Friend WithEvents txtCompanyName As WebControl.WebTextBox
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents txtBuildingNo As WebControl.WebTextBox
    Friend WithEvents Label2128 As System.Windows.Forms.Label
    Friend WithEvents Label21214 As System.Windows.Forms.Label
    Friend WithEvents txtDetailNumber As WebControl.WebTextBox
    Friend WithEvents Label21213 As System.Windows.Forms.Label
    Friend WithEvents txtCityEng As WebControl.WebTextBox
    Friend WithEvents txtStreet As WebControl.WebTextBox
    Friend WithEvents Label21211 As System.Windows.Forms.Label
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox17 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox18 As System.Windows.Forms.GroupBox
    Friend WithEvents lblCessationDate As System.Windows.Forms.Label
    Friend WithEvents lblPrevDirPhoneOffice As System.Windows.Forms.Label
    Friend WithEvents lblprevDirFullName As System.Windows.Forms.Label
    Friend WithEvents txtCessationDate As WebControl.WebTextBox
    Friend WithEvents txtPrevDirPhoneOffice As WebControl.WebTextBox
    Friend WithEvents txtPrevDirOccupDesEng As WebControl.WebTextBox
    Friend WithEvents lblPrevDirOccupDes As System.Windows.Forms.Label
    Friend WithEvents txtPrevDirFullNameEng As WebControl.WebTextBox
    Friend WithEvents lblDirDeptValueType As System.Windows.Forms.Label
    Friend WithEvents txtDirDeptValueType As WebControl.WebTextBox
    Friend WithEvents txtNIDValueType As WebControl.WebTextBox
    Friend WithEvents lblNIDValueType As System.Windows.Forms.Label
    Friend WithEvents lblIndAppointmentDate As System.Windows.Forms.Label
    Friend WithEvents txtIndAppointmentDate As WebControl.WebTextBox
    Friend WithEvents lblTypeDirAppAdjust As System.Windows.Forms.Label
    Friend WithEvents txtCRN As WebControl.WebTextBox
    Friend WithEvents gbDateChange As System.Windows.Forms.GroupBox
    Friend WithEvents rbChangeDt As System.Windows.Forms.RadioButton
    Friend WithEvents rbNoChangeDt As System.Windows.Forms.RadioButton
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnNextSP As System.Windows.Forms.Button
    Friend WithEvents btnPrevious As System.Windows.Forms.Button
    Friend WithEvents btnColumns As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btn_cancel As System.Windows.Forms.Button
    Friend WithEvents exlOpr As AxOWC11.AxSpreadsheet
    Friend WithEvents TextBox274 As WebControl.WebTextBox
    Friend WithEvents TextBox275 As WebControl.WebTextBox
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents btnLoadExcel As System.Windows.Forms.Button
    Friend WithEvents bwExcel As System.ComponentModel.BackgroundWorker
    Friend WithEvents btnDelRows As System.Windows.Forms.Button
    Friend WithEvents btnDelRec As System.Windows.Forms.Button
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents btnDelete2 As System.Windows.Forms.Button
    Friend WithEvents oSpreadsheet As AxOWC11.AxSpreadsheet
    Friend WithEvents txtDecimal As WebControl.WebTextBox
    Friend WithEvents __n36a9e7f1c95b82ffb99743e0 As WebControl.WebTextBox
    Friend WithEvents __n690ba5b8a42559f61d848e99 As System.Windows.Forms.Button
    Friend WithEvents __n57a811f1ed181bb2fd2786c1 As System.Windows.Forms.Button
    Friend WithEvents __ndf5a59a3fc11519aaa5e9566 As System.Windows.Forms.Button
    Friend WithEvents __n4e354948009000152409650b As System.Windows.Forms.Button
    Friend WithEvents __ndffc5883aeb580c84ea339b2 As System.Windows.Forms.Button
    Friend WithEvents __n434437dd2e551013d4d24b6c As WebControl.WebTextBox
    Friend WithEvents __n2d88972e9536ba54deed37db As WebControl.WebTextBox
    Friend WithEvents __nc79b932e1e1da3c0e098e5ad As WebControl.WebTextBox
    Friend WithEvents __n8655173af1ec080de2dae0c6 As System.Windows.Forms.CheckBox
    Friend WithEvents __n5ef358b2b0d9ec7733f53e68 As WebControl.WebTextBox
    Friend WithEvents __n62c5e5f8411632eb7f39af42 As System.Windows.Forms.CheckBox
    Friend WithEvents __n3d73c0c831c942c1996ca667 As WebControl.WebCombo
    Friend WithEvents __n873003201bf934ec46e1bb3e As System.Windows.Forms.CheckBox
    Friend WithEvents __n907fc8ee5625eb4ce539e155 As System.Windows.Forms.CheckBox
    Friend WithEvents __nb0dc5c381a7c21a3fa9fdc2b As System.Windows.Forms.Button
    Friend WithEvents __nbd4fc42a21f1f860a1030e6e As WebControl.WebTextBox
    Friend WithEvents oSpreadsheet1 As AxMicrosoft.Office.Interop.Owc11.AxSpreadsheet
    Friend WithEvents oSpreadsheet2 As AxMicrosoft.Office.Interop.Owc11.AxSpreadsheet
    Friend WithEvents exlOpr1 As AxOWC11.AxSpreadsheet
    Friend WithEvents exlOpr2 As AxOWC11.AxSpreadsheet
    Friend WithEvents wbBukBu As AxOWC11.AxSpreadsheet
    Friend WithEvents wbBukBu2 As AxOWC11.AxSpreadsheet
    Friend WithEvents __nc8375c97ff4de7ffd388c9d4 As WebControl.WebTextBox
    Friend WithEvents __ne707bb0255363ce4af4d59c8 As WebControl.WebTextBox
    Friend WithEvents __nf5ced90fd1be73a76a863237 As WebControl.WebTextBox
    Friend WithEvents __nddc33e37775dda87f02e504e As WebControl.WebTextBox
    Friend WithEvents __n332078622e9d44ebffd2e1df As WebControl.WebTextBox
    Friend WithEvents __n3ff9292ba5f21031dff50cc2 As WebControl.WebTextBox
    Friend WithEvents __nbd3dd7a61e34584edd374ac1 As WebControl.WebTextBox
    Friend WithEvents __nffe679bb831c95b67dc17819 As AxOWC11.AxSpreadsheet
    Friend WithEvents __nab897fbdedfa502b2d839b6a As AxOWC11.AxSpreadsheet
    Friend WithEvents __ndc0e9c3658a1a3ed1ec94274 As AxOWC11.AxSpreadsheet
    Friend WithEvents AxSpreadsheet3 As AxOWC11.AxSpreadsheet
    Friend WithEvents TextBox271 As WebControl.WebTextBox
    Friend WithEvents TextBox272 As WebControl.WebTextBox
    Friend WithEvents TextBox273 As WebControl.WebTextBox
    Friend WithEvents tabCtrlWorkBK As System.Windows.Forms.TabControl
    Friend WithEvents tbTotSMKAwal As System.Windows.Forms.TabPage
    Friend WithEvents wbBukBu3 As AxOWC11.AxSpreadsheet
    Friend WithEvents cbSMKType As WebControl.WebCombo
    Friend WithEvents tbKeterangan As System.Windows.Forms.TabPage
    Friend WithEvents tbSMBB As System.Windows.Forms.TabPage
    Friend WithEvents tbSMBJ As System.Windows.Forms.TabPage
    Friend WithEvents _ND_9_Other_Comprehensive_Incom As WebControl.WebTextBox
    Friend WithEvents __na12871fee210fb8619291eae As WebControl.WebTextBox
    Friend WithEvents __nba3f41a0f9a89d07b7bfb26e As WebControl.WebTextBox
End Class
