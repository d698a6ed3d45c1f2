<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_GenerateXML23ACA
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
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle1 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle2 = New System.Windows.Forms.DataGridViewCellStyle()
        Me.GradientPanel1 = New UIComponents.GradientPanel()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.btn_viewitc_code = New System.Windows.Forms.Button()
        Me.GroupBox14 = New System.Windows.Forms.GroupBox()
        Me.txt_directr_cmnt_on_qualifctn_resrvtion = New WebControl.WebTextBox()
        Me.lbl_directr_cmnt_on_qualifctn_resrvtion = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.rb_whthr_audtr_rpt_qualifed_or_resrvtonYes = New System.Windows.Forms.RadioButton()
        Me.rb_whthr_audtr_rpt_qualifed_or_resrvtonNo = New System.Windows.Forms.RadioButton()
        Me.lbl_audtr_qualfctn_resrvtion_adverse_remark = New System.Windows.Forms.Label()
        Me.lbl_whthr_audtr_rpt_qualifed_or_resrvton = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txt_audtr_qualfctn_resrvtion_adverse_remark = New WebControl.WebTextBox()
        Me.btn_gen_PDF = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.gdv_23ACA = New GenericDataGridView.GenericDataGridView(Me.components)
        Me.Column1 = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btn_Close = New System.Windows.Forms.Button()
        Me.btn_Save = New System.Windows.Forms.Button()
        Me.bkw_loaddata = New System.ComponentModel.BackgroundWorker()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.DeleteRowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GradientPanel1.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.gdv_23ACA, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GradientPanel1
        '
        Me.GradientPanel1.BackColor = System.Drawing.Color.Transparent
        Me.GradientPanel1.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.GradientPanel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GradientPanel1.Controls.Add(Me.Label2)
        Me.GradientPanel1.Controls.Add(Me.Button1)
        Me.GradientPanel1.Controls.Add(Me.btn_viewitc_code)
        Me.GradientPanel1.Controls.Add(Me.GroupBox14)
        Me.GradientPanel1.Controls.Add(Me.btn_gen_PDF)
        Me.GradientPanel1.Controls.Add(Me.GroupBox1)
        Me.GradientPanel1.Controls.Add(Me.Label1)
        Me.GradientPanel1.Controls.Add(Me.btn_Close)
        Me.GradientPanel1.Controls.Add(Me.btn_Save)
        Me.GradientPanel1.CornerType = UIComponents.CornerType.none
        Me.GradientPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GradientPanel1.Gradient.End = System.Drawing.Color.White
        Me.GradientPanel1.Gradient.Start = System.Drawing.Color.Silver
        Me.GradientPanel1.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GradientPanel1.Location = New System.Drawing.Point(0, 0)
        Me.GradientPanel1.Name = "GradientPanel1"
        Me.GradientPanel1.Size = New System.Drawing.Size(1008, 682)
        Me.GradientPanel1.TabIndex = 0
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(880, 5)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(161, 25)
        Me.Button1.TabIndex = 198
        Me.Button1.Text = "View Validation Summary"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'btn_viewitc_code
        '
        Me.btn_viewitc_code.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_viewitc_code.Location = New System.Drawing.Point(720, 5)
        Me.btn_viewitc_code.Name = "btn_viewitc_code"
        Me.btn_viewitc_code.Size = New System.Drawing.Size(153, 25)
        Me.btn_viewitc_code.TabIndex = 199
        Me.btn_viewitc_code.Text = "View ITC Codes"
        Me.btn_viewitc_code.UseVisualStyleBackColor = True
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.txt_directr_cmnt_on_qualifctn_resrvtion)
        Me.GroupBox14.Controls.Add(Me.lbl_directr_cmnt_on_qualifctn_resrvtion)
        Me.GroupBox14.Controls.Add(Me.Label11)
        Me.GroupBox14.Controls.Add(Me.GroupBox4)
        Me.GroupBox14.Controls.Add(Me.lbl_audtr_qualfctn_resrvtion_adverse_remark)
        Me.GroupBox14.Controls.Add(Me.lbl_whthr_audtr_rpt_qualifed_or_resrvton)
        Me.GroupBox14.Controls.Add(Me.Label9)
        Me.GroupBox14.Controls.Add(Me.txt_audtr_qualfctn_resrvtion_adverse_remark)
        Me.GroupBox14.Location = New System.Drawing.Point(0, 503)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(1008, 140)
        Me.GroupBox14.TabIndex = 15
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Visible = False
        '
        'txt_directr_cmnt_on_qualifctn_resrvtion
        '
        Me.txt_directr_cmnt_on_qualifctn_resrvtion.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.UPPER_CASE
        Me.txt_directr_cmnt_on_qualifctn_resrvtion.BackColor = System.Drawing.Color.White
        Me.txt_directr_cmnt_on_qualifctn_resrvtion.Backcolor1 = System.Drawing.Color.White
        Me.txt_directr_cmnt_on_qualifctn_resrvtion.ConnectToListView = False
        Me.txt_directr_cmnt_on_qualifctn_resrvtion.CustomInputTypeString = Nothing
        Me.txt_directr_cmnt_on_qualifctn_resrvtion.EnterColor = System.Drawing.Color.White
        Me.txt_directr_cmnt_on_qualifctn_resrvtion.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_directr_cmnt_on_qualifctn_resrvtion.EnterForeColor = System.Drawing.Color.Black
        Me.txt_directr_cmnt_on_qualifctn_resrvtion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_directr_cmnt_on_qualifctn_resrvtion.ForeColor = System.Drawing.Color.Black
        Me.txt_directr_cmnt_on_qualifctn_resrvtion.HelpString = ""
        Me.txt_directr_cmnt_on_qualifctn_resrvtion.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.TEXT_TYPE
        Me.txt_directr_cmnt_on_qualifctn_resrvtion.IsValidated = False
        Me.txt_directr_cmnt_on_qualifctn_resrvtion.LeaveColor = System.Drawing.Color.White
        Me.txt_directr_cmnt_on_qualifctn_resrvtion.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_directr_cmnt_on_qualifctn_resrvtion.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_directr_cmnt_on_qualifctn_resrvtion.ListView = Nothing
        Me.txt_directr_cmnt_on_qualifctn_resrvtion.Location = New System.Drawing.Point(1, 55)
        Me.txt_directr_cmnt_on_qualifctn_resrvtion.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_directr_cmnt_on_qualifctn_resrvtion.MandatoryField = False
        Me.txt_directr_cmnt_on_qualifctn_resrvtion.Max = 600
        Me.txt_directr_cmnt_on_qualifctn_resrvtion.Min = 0
        Me.txt_directr_cmnt_on_qualifctn_resrvtion.Multiline = True
        Me.txt_directr_cmnt_on_qualifctn_resrvtion.Name = "txt_directr_cmnt_on_qualifctn_resrvtion"
        Me.txt_directr_cmnt_on_qualifctn_resrvtion.OnEnterBackMoveFocus = False
        Me.txt_directr_cmnt_on_qualifctn_resrvtion.OnLeftRightMoveFocus = False
        Me.txt_directr_cmnt_on_qualifctn_resrvtion.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.INTEGER_TYPE
        Me.txt_directr_cmnt_on_qualifctn_resrvtion.RegularExpression = Nothing
        Me.txt_directr_cmnt_on_qualifctn_resrvtion.RegularExpressionErrorMessage = Nothing
        Me.txt_directr_cmnt_on_qualifctn_resrvtion.SearchColumnIndex = 0
        Me.txt_directr_cmnt_on_qualifctn_resrvtion.ShowHelp = False
        Me.txt_directr_cmnt_on_qualifctn_resrvtion.ShowMessage = False
        Me.txt_directr_cmnt_on_qualifctn_resrvtion.Size = New System.Drawing.Size(475, 78)
        Me.txt_directr_cmnt_on_qualifctn_resrvtion.TabIndex = 16
        Me.txt_directr_cmnt_on_qualifctn_resrvtion.Text = ""
        '
        'lbl_directr_cmnt_on_qualifctn_resrvtion
        '
        Me.lbl_directr_cmnt_on_qualifctn_resrvtion.AutoSize = True
        Me.lbl_directr_cmnt_on_qualifctn_resrvtion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_directr_cmnt_on_qualifctn_resrvtion.Location = New System.Drawing.Point(6, 18)
        Me.lbl_directr_cmnt_on_qualifctn_resrvtion.Name = "lbl_directr_cmnt_on_qualifctn_resrvtion"
        Me.lbl_directr_cmnt_on_qualifctn_resrvtion.Size = New System.Drawing.Size(306, 14)
        Me.lbl_directr_cmnt_on_qualifctn_resrvtion.TabIndex = 107
        Me.lbl_directr_cmnt_on_qualifctn_resrvtion.Tag = "LBL"
        Me.lbl_directr_cmnt_on_qualifctn_resrvtion.Text = "Directors comments on Qualification / Reservation / Adverse remark"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(586, 18)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(203, 14)
        Me.Label11.TabIndex = 112
        Me.Label11.Tag = ""
        Me.Label11.Text = "If Qualified/Reserved/ Adverse then:"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.rb_whthr_audtr_rpt_qualifed_or_resrvtonYes)
        Me.GroupBox4.Controls.Add(Me.rb_whthr_audtr_rpt_qualifed_or_resrvtonNo)
        Me.GroupBox4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(788, 30)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(202, 100)
        Me.GroupBox4.TabIndex = 19
        Me.GroupBox4.TabStop = False
        '
        'rb_whthr_audtr_rpt_qualifed_or_resrvtonYes
        '
        Me.rb_whthr_audtr_rpt_qualifed_or_resrvtonYes.AutoSize = True
        Me.rb_whthr_audtr_rpt_qualifed_or_resrvtonYes.Location = New System.Drawing.Point(7, 66)
        Me.rb_whthr_audtr_rpt_qualifed_or_resrvtonYes.Name = "rb_whthr_audtr_rpt_qualifed_or_resrvtonYes"
        Me.rb_whthr_audtr_rpt_qualifed_or_resrvtonYes.Size = New System.Drawing.Size(44, 18)
        Me.rb_whthr_audtr_rpt_qualifed_or_resrvtonYes.TabIndex = 23
        Me.rb_whthr_audtr_rpt_qualifed_or_resrvtonYes.Text = "Yes"
        Me.rb_whthr_audtr_rpt_qualifed_or_resrvtonYes.UseVisualStyleBackColor = True
        '
        'rb_whthr_audtr_rpt_qualifed_or_resrvtonNo
        '
        Me.rb_whthr_audtr_rpt_qualifed_or_resrvtonNo.AutoSize = True
        Me.rb_whthr_audtr_rpt_qualifed_or_resrvtonNo.Checked = True
        Me.rb_whthr_audtr_rpt_qualifed_or_resrvtonNo.Location = New System.Drawing.Point(7, 29)
        Me.rb_whthr_audtr_rpt_qualifed_or_resrvtonNo.Name = "rb_whthr_audtr_rpt_qualifed_or_resrvtonNo"
        Me.rb_whthr_audtr_rpt_qualifed_or_resrvtonNo.Size = New System.Drawing.Size(41, 18)
        Me.rb_whthr_audtr_rpt_qualifed_or_resrvtonNo.TabIndex = 22
        Me.rb_whthr_audtr_rpt_qualifed_or_resrvtonNo.TabStop = True
        Me.rb_whthr_audtr_rpt_qualifed_or_resrvtonNo.Text = "No"
        Me.rb_whthr_audtr_rpt_qualifed_or_resrvtonNo.UseVisualStyleBackColor = True
        '
        'lbl_audtr_qualfctn_resrvtion_adverse_remark
        '
        Me.lbl_audtr_qualfctn_resrvtion_adverse_remark.AutoSize = True
        Me.lbl_audtr_qualfctn_resrvtion_adverse_remark.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_audtr_qualfctn_resrvtion_adverse_remark.Location = New System.Drawing.Point(6, 140)
        Me.lbl_audtr_qualfctn_resrvtion_adverse_remark.Name = "lbl_audtr_qualfctn_resrvtion_adverse_remark"
        Me.lbl_audtr_qualfctn_resrvtion_adverse_remark.Size = New System.Drawing.Size(59, 14)
        Me.lbl_audtr_qualfctn_resrvtion_adverse_remark.TabIndex = 21
        Me.lbl_audtr_qualfctn_resrvtion_adverse_remark.Tag = ""
        Me.lbl_audtr_qualfctn_resrvtion_adverse_remark.Text = "Auditors"
        '
        'lbl_whthr_audtr_rpt_qualifed_or_resrvton
        '
        Me.lbl_whthr_audtr_rpt_qualifed_or_resrvton.AutoSize = True
        Me.lbl_whthr_audtr_rpt_qualifed_or_resrvton.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_whthr_audtr_rpt_qualifed_or_resrvton.Location = New System.Drawing.Point(807, 18)
        Me.lbl_whthr_audtr_rpt_qualifed_or_resrvton.Name = "lbl_whthr_audtr_rpt_qualifed_or_resrvton"
        Me.lbl_whthr_audtr_rpt_qualifed_or_resrvton.Size = New System.Drawing.Size(174, 14)
        Me.lbl_whthr_audtr_rpt_qualifed_or_resrvton.TabIndex = 29
        Me.lbl_whthr_audtr_rpt_qualifed_or_resrvton.Tag = ""
        Me.lbl_whthr_audtr_rpt_qualifed_or_resrvton.Text = "Whether Auditors' Report Qualifed"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(6, 119)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(19, 14)
        Me.Label9.TabIndex = 18
        Me.Label9.Tag = ""
        Me.Label9.Text = "or"
        '
        'txt_audtr_qualfctn_resrvtion_adverse_remark
        '
        Me.txt_audtr_qualfctn_resrvtion_adverse_remark.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.UPPER_CASE
        Me.txt_audtr_qualfctn_resrvtion_adverse_remark.BackColor = System.Drawing.Color.White
        Me.txt_audtr_qualfctn_resrvtion_adverse_remark.Backcolor1 = System.Drawing.Color.White
        Me.txt_audtr_qualfctn_resrvtion_adverse_remark.ConnectToListView = False
        Me.txt_audtr_qualfctn_resrvtion_adverse_remark.CustomInputTypeString = Nothing
        Me.txt_audtr_qualfctn_resrvtion_adverse_remark.EnterColor = System.Drawing.Color.White
        Me.txt_audtr_qualfctn_resrvtion_adverse_remark.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_audtr_qualfctn_resrvtion_adverse_remark.EnterForeColor = System.Drawing.Color.Black
        Me.txt_audtr_qualfctn_resrvtion_adverse_remark.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_audtr_qualfctn_resrvtion_adverse_remark.ForeColor = System.Drawing.Color.Black
        Me.txt_audtr_qualfctn_resrvtion_adverse_remark.HelpString = ""
        Me.txt_audtr_qualfctn_resrvtion_adverse_remark.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.TEXT_TYPE
        Me.txt_audtr_qualfctn_resrvtion_adverse_remark.IsValidated = False
        Me.txt_audtr_qualfctn_resrvtion_adverse_remark.LeaveColor = System.Drawing.Color.White
        Me.txt_audtr_qualfctn_resrvtion_adverse_remark.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_audtr_qualfctn_resrvtion_adverse_remark.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_audtr_qualfctn_resrvtion_adverse_remark.ListView = Nothing
        Me.txt_audtr_qualfctn_resrvtion_adverse_remark.Location = New System.Drawing.Point(1, 136)
        Me.txt_audtr_qualfctn_resrvtion_adverse_remark.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_audtr_qualfctn_resrvtion_adverse_remark.MandatoryField = False
        Me.txt_audtr_qualfctn_resrvtion_adverse_remark.Max = 600
        Me.txt_audtr_qualfctn_resrvtion_adverse_remark.Min = 0
        Me.txt_audtr_qualfctn_resrvtion_adverse_remark.Multiline = True
        Me.txt_audtr_qualfctn_resrvtion_adverse_remark.Name = "txt_audtr_qualfctn_resrvtion_adverse_remark"
        Me.txt_audtr_qualfctn_resrvtion_adverse_remark.OnEnterBackMoveFocus = False
        Me.txt_audtr_qualfctn_resrvtion_adverse_remark.OnLeftRightMoveFocus = False
        Me.txt_audtr_qualfctn_resrvtion_adverse_remark.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.INTEGER_TYPE
        Me.txt_audtr_qualfctn_resrvtion_adverse_remark.RegularExpression = Nothing
        Me.txt_audtr_qualfctn_resrvtion_adverse_remark.RegularExpressionErrorMessage = Nothing
        Me.txt_audtr_qualfctn_resrvtion_adverse_remark.SearchColumnIndex = 0
        Me.txt_audtr_qualfctn_resrvtion_adverse_remark.ShowHelp = False
        Me.txt_audtr_qualfctn_resrvtion_adverse_remark.ShowMessage = False
        Me.txt_audtr_qualfctn_resrvtion_adverse_remark.Size = New System.Drawing.Size(475, 0)
        Me.txt_audtr_qualfctn_resrvtion_adverse_remark.TabIndex = 17
        Me.txt_audtr_qualfctn_resrvtion_adverse_remark.Text = ""
        '
        'btn_gen_PDF
        '
        Me.btn_gen_PDF.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_gen_PDF.Image = Global.NORROTIA.My.Resources.Resources.Report
        Me.btn_gen_PDF.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_gen_PDF.Location = New System.Drawing.Point(907, 650)
        Me.btn_gen_PDF.Name = "btn_gen_PDF"
        Me.btn_gen_PDF.Size = New System.Drawing.Size(90, 23)
        Me.btn_gen_PDF.TabIndex = 17
        Me.btn_gen_PDF.Text = "Generate"
        Me.btn_gen_PDF.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.gdv_23ACA)
        Me.GroupBox1.Location = New System.Drawing.Point(0, 60)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1008, 442)
        Me.GroupBox1.TabIndex = 14
        Me.GroupBox1.TabStop = False
        '
        'gdv_23ACA
        '
        Me.gdv_23ACA.AllowUserToDeleteRows = True
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Black
        Me.gdv_23ACA.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle5
        Me.gdv_23ACA.ChangeEscape = False
        Me.gdv_23ACA.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.gdv_23ACA.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3, Me.Column4, Me.Column5, Me.Column6, Me.Column7, Me.Column8, Me.Column9})
        Me.gdv_23ACA.DataColumns = Nothing
        Me.gdv_23ACA.DataColumnsTable = Nothing
        Me.gdv_23ACA.DataConnection = Nothing
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.gdv_23ACA.DefaultCellStyle = DataGridViewCellStyle3
        Me.gdv_23ACA.Location = New System.Drawing.Point(0, 0)
        Me.gdv_23ACA.Name = "gdv_23ACA"
        Me.gdv_23ACA.RowHeadersVisible = False
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gdv_23ACA.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.gdv_23ACA.Size = New System.Drawing.Size(1008, 442)
        Me.gdv_23ACA.TabIndex = 0
        '
        'Column1
        '
        Me.Column1.HeaderText = "Sr. No."
        Me.Column1.Name = "Column1"
        Me.Column1.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column1.Width = 40
        '
        'Column2
        '
        Me.Column2.HeaderText = "Product/\nService Code"
        Me.Column2.Name = "Column2"
        Me.Column2.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column2.Width = 85
        '
        'Column3
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Column3.DefaultCellStyle = DataGridViewCellStyle1
        Me.Column3.HeaderText = "Turnover"
        Me.Column3.Name = "Column3"
        Me.Column3.Width = 130
        '
        'Column4
        '
        Me.Column4.HeaderText = "Product/Service \ Group Code"
        Me.Column4.MaxInputLength = 35
        Me.Column4.Name = "Column4"
        '
        'Column5
        '
        Me.Column5.HeaderText = "Description of the Product/Service  \ Group Code"
        Me.Column5.Name = "Column5"
        Me.Column5.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column5.Text = ""
        Me.Column5.UseColumnTextForButtonValue = True
        '
        'Column6
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Column6.DefaultCellStyle = DataGridViewCellStyle2
        Me.Column6.HeaderText = "Turnover of the Product/ Service\ Group"
        Me.Column6.Name = "Column6"
        '
        'Column7
        '
        Me.Column7.HeaderText = "ID"
        Me.Column7.Name = "Column7"
        Me.Column7.Visible = False
        Me.Column7.Width = 118
        '
        'Column8
        '
        Me.Column8.HeaderText = "AuditorId"
        Me.Column8.Name = "Column8"
        Me.Column8.Visible = False
        Me.Column8.Width = 118
        '
        'Column9
        '
        Me.Column9.HeaderText = "TurnoverForex"
        Me.Column9.Name = "Column9"
        Me.Column9.Visible = False
        Me.Column9.Width = 150
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Green
        Me.Label1.Location = New System.Drawing.Point(146, 0)
        Me.Label1.Margin = New System.Windows.Forms.Padding(1, 0, 2, 1)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(306, 14)
        Me.Label1.TabIndex = 201
        Me.Label1.Text = "What is the turnover of each product or service category"
        '
        'btn_Close
        '
        Me.btn_Close.BackColor = System.Drawing.Color.Transparent
        Me.btn_Close.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Close.Image = Global.NORROTIA.My.Resources.Resources.close
        Me.btn_Close.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Close.Location = New System.Drawing.Point(827, 650)
        Me.btn_Close.Name = "btn_Close"
        Me.btn_Close.Size = New System.Drawing.Size(77, 23)
        Me.btn_Close.TabIndex = 18
        Me.btn_Close.Text = "Close"
        Me.btn_Close.UseVisualStyleBackColor = True
        '
        'btn_Save
        '
        Me.btn_Save.BackColor = System.Drawing.Color.Transparent
        Me.btn_Save.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Save.Image = Global.NORROTIA.My.Resources.Resources.save
        Me.btn_Save.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Save.Location = New System.Drawing.Point(728, 650)
        Me.btn_Save.Name = "btn_Save"
        Me.btn_Save.Size = New System.Drawing.Size(93, 23)
        Me.btn_Save.TabIndex = 16
        Me.btn_Save.Text = "Save"
        Me.btn_Save.UseVisualStyleBackColor = True
        '
        'bkw_loaddata
        '
        Me.bkw_loaddata.WorkerSupportsCancellation = True
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DeleteRowToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(155, 30)
        '
        'DeleteRowToolStripMenuItem
        '
        Me.DeleteRowToolStripMenuItem.Image = Global.NORROTIA.My.Resources.Resources.delete
        Me.DeleteRowToolStripMenuItem.Name = "DeleteRowToolStripMenuItem"
        Me.DeleteRowToolStripMenuItem.Size = New System.Drawing.Size(154, 26)
        Me.DeleteRowToolStripMenuItem.Text = "Delete Row"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Maroon
        Me.Label2.Location = New System.Drawing.Point(3, 7)
        Me.Label2.Margin = New System.Windows.Forms.Padding(3, 7, 3, 7)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(135, 14)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "Form 23 AC AND ACA"
        '
        'frm_GenerateXML23ACA
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 682)
        Me.Controls.Add(Me.GradientPanel1)
        Me.KeyPreview = True
        Me.Name = "frm_GenerateXML23ACA"
        Me.Text = "Fill Form 23AC & 23ACA"
        Me.GradientPanel1.ResumeLayout(False)
        Me.GradientPanel1.PerformLayout()
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.gdv_23ACA, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GradientPanel1 As UIComponents.GradientPanel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    Friend WithEvents btn_Save As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents bkw_loaddata As System.ComponentModel.BackgroundWorker
    Friend WithEvents btn_gen_PDF As System.Windows.Forms.Button
    Friend WithEvents gdv_23ACA As GenericDataGridView.GenericDataGridView
    Friend WithEvents GroupBox14 As System.Windows.Forms.GroupBox
    Friend WithEvents txt_directr_cmnt_on_qualifctn_resrvtion As WebControl.WebTextBox
    Friend WithEvents lbl_directr_cmnt_on_qualifctn_resrvtion As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents rb_whthr_audtr_rpt_qualifed_or_resrvtonYes As System.Windows.Forms.RadioButton
    Friend WithEvents rb_whthr_audtr_rpt_qualifed_or_resrvtonNo As System.Windows.Forms.RadioButton
    Friend WithEvents lbl_audtr_qualfctn_resrvtion_adverse_remark As System.Windows.Forms.Label
    Friend WithEvents lbl_whthr_audtr_rpt_qualifed_or_resrvton As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txt_audtr_qualfctn_resrvtion_adverse_remark As WebControl.WebTextBox
    Friend WithEvents btn_viewitc_code As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents DeleteRowToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label2 As System.Windows.Forms.Label

End Class
