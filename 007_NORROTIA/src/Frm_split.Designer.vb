<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_split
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
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_split))
        Me.grd_shareSplit = New GenericDataGridView.GenericDataGridView(Me.components)
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Noshareheld = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.btn_Save = New System.Windows.Forms.Button
        Me.btn_Close = New System.Windows.Forms.Button
        Me.txt_Sharete = New WebControl.WebTextBox
        Me.lbl_NoShare = New System.Windows.Forms.Label
        Me.dtp_trnsDate = New System.Windows.Forms.DateTimePicker
        Me.lbl_dateTrns = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.lbl_MeeName = New System.Windows.Forms.Label
        Me.lbl_disNofrom = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.lbl_disNoTo = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Txt_totalshareheld = New WebControl.WebTextBox
        Me.lbl_SplitShare = New System.Windows.Forms.Label
        Me.lbl_solitsh = New System.Windows.Forms.Label
        CType(Me.grd_shareSplit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grd_shareSplit
        '
        Me.grd_shareSplit.AllowUserToAddRows = False
        Me.grd_shareSplit.AllowUserToDeleteRows = False
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Verdana", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.Color.Black
        Me.grd_shareSplit.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle9
        Me.grd_shareSplit.ChangeEscape = True
        Me.grd_shareSplit.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grd_shareSplit.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle10
        Me.grd_shareSplit.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grd_shareSplit.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.Column2, Me.Column3, Me.Noshareheld, Me.DataGridViewTextBoxColumn3})
        Me.grd_shareSplit.DataColumns = Nothing
        Me.grd_shareSplit.DataColumnsTable = Nothing
        Me.grd_shareSplit.DataConnection = Nothing
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.Color.Blue
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grd_shareSplit.DefaultCellStyle = DataGridViewCellStyle11
        Me.grd_shareSplit.Location = New System.Drawing.Point(0, 169)
        Me.grd_shareSplit.Name = "grd_shareSplit"
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Verdana", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grd_shareSplit.RowHeadersDefaultCellStyle = DataGridViewCellStyle12
        Me.grd_shareSplit.RowHeadersVisible = False
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Verdana", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle13.NullValue = Nothing
        Me.grd_shareSplit.RowsDefaultCellStyle = DataGridViewCellStyle13
        Me.grd_shareSplit.Size = New System.Drawing.Size(772, 322)
        Me.grd_shareSplit.TabIndex = 22
        '
        'DataGridViewTextBoxColumn1
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Verdana", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridViewTextBoxColumn1.HeaderText = "No of Shares"
        Me.DataGridViewTextBoxColumn1.Name = "Column1"
        Me.DataGridViewTextBoxColumn1.Width = 120
        '
        'DataGridViewTextBoxColumn2
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Verdana", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewTextBoxColumn2.HeaderText = "Date of"
        Me.DataGridViewTextBoxColumn2.Name = "Column7"
        Me.DataGridViewTextBoxColumn2.Width = 90
        '
        'Column2
        '
        Me.Column2.HeaderText = "Distinctive No From"
        Me.Column2.Name = "Column2"
        Me.Column2.Width = 130
        '
        'Column3
        '
        Me.Column3.HeaderText = "Distinctive No To"
        Me.Column3.Name = "Column3"
        Me.Column3.Width = 130
        '
        'Noshareheld
        '
        Me.Noshareheld.HeaderText = "No Of Share Held"
        Me.Noshareheld.Name = "Noshareheld"
        Me.Noshareheld.Width = 150
        '
        'DataGridViewTextBoxColumn3
        '
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Black
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewTextBoxColumn3.FillWeight = 1.0!
        Me.DataGridViewTextBoxColumn3.HeaderText = "Allotment ID"
        Me.DataGridViewTextBoxColumn3.Name = "Column6"
        Me.DataGridViewTextBoxColumn3.Visible = False
        Me.DataGridViewTextBoxColumn3.Width = 190
        '
        'btn_Save
        '
        Me.btn_Save.BackColor = System.Drawing.Color.Transparent
        Me.btn_Save.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Save.Image = Global.NORROTIA.My.Resources.Resources.save
        Me.btn_Save.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Save.Location = New System.Drawing.Point(603, 506)
        Me.btn_Save.Name = "btn_Save"
        Me.btn_Save.Size = New System.Drawing.Size(82, 23)
        Me.btn_Save.TabIndex = 24
        Me.btn_Save.Text = "Save"
        Me.btn_Save.UseVisualStyleBackColor = False
        '
        'btn_Close
        '
        Me.btn_Close.BackColor = System.Drawing.Color.Transparent
        Me.btn_Close.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Close.Image = Global.NORROTIA.My.Resources.Resources.close
        Me.btn_Close.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Close.Location = New System.Drawing.Point(691, 506)
        Me.btn_Close.Name = "btn_Close"
        Me.btn_Close.Size = New System.Drawing.Size(81, 23)
        Me.btn_Close.TabIndex = 25
        Me.btn_Close.Text = "Close"
        Me.btn_Close.UseVisualStyleBackColor = False
        '
        'txt_Sharete
        '
        Me.txt_Sharete.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.NONE
        Me.txt_Sharete.BackColor = System.Drawing.Color.White
        Me.txt_Sharete.Backcolor1 = System.Drawing.Color.White
        Me.txt_Sharete.ConnectToListView = False
        Me.txt_Sharete.CustomInputTypeString = Nothing
        Me.txt_Sharete.EnterColor = System.Drawing.Color.White
        Me.txt_Sharete.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_Sharete.EnterForeColor = System.Drawing.Color.Black
        Me.txt_Sharete.Font = New System.Drawing.Font("Verdana", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Sharete.ForeColor = System.Drawing.Color.Black
        Me.txt_Sharete.HelpString = ""
        Me.txt_Sharete.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.NUMERIC
        Me.txt_Sharete.IsValidated = False
        Me.txt_Sharete.LeaveColor = System.Drawing.Color.White
        Me.txt_Sharete.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_Sharete.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_Sharete.ListView = Nothing
        Me.txt_Sharete.Location = New System.Drawing.Point(371, 12)
        Me.txt_Sharete.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_Sharete.MandatoryField = False
        Me.txt_Sharete.Max = 0
        Me.txt_Sharete.Min = 0
        Me.txt_Sharete.Name = "txt_Sharete"
        Me.txt_Sharete.OnEnterBackMoveFocus = False
        Me.txt_Sharete.OnLeftRightMoveFocus = False
        Me.txt_Sharete.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.NONE
        Me.txt_Sharete.RegularExpression = Nothing
        Me.txt_Sharete.RegularExpressionErrorMessage = Nothing
        Me.txt_Sharete.SearchColumnIndex = 0
        Me.txt_Sharete.ShowHelp = False
        Me.txt_Sharete.ShowMessage = False
        Me.txt_Sharete.Size = New System.Drawing.Size(132, 20)
        Me.txt_Sharete.TabIndex = 37
        Me.txt_Sharete.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl_NoShare
        '
        Me.lbl_NoShare.AutoSize = True
        Me.lbl_NoShare.Font = New System.Drawing.Font("Verdana", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_NoShare.Location = New System.Drawing.Point(223, 12)
        Me.lbl_NoShare.Name = "lbl_NoShare"
        Me.lbl_NoShare.Size = New System.Drawing.Size(145, 13)
        Me.lbl_NoShare.TabIndex = 36
        Me.lbl_NoShare.Tag = ""
        Me.lbl_NoShare.Text = "No of Shares to be Split"
        '
        'dtp_trnsDate
        '
        Me.dtp_trnsDate.Checked = False
        Me.dtp_trnsDate.CustomFormat = "dd-MMM-yyyy"
        Me.dtp_trnsDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtp_trnsDate.Location = New System.Drawing.Point(616, 12)
        Me.dtp_trnsDate.Name = "dtp_trnsDate"
        Me.dtp_trnsDate.ShowCheckBox = True
        Me.dtp_trnsDate.Size = New System.Drawing.Size(156, 20)
        Me.dtp_trnsDate.TabIndex = 39
        '
        'lbl_dateTrns
        '
        Me.lbl_dateTrns.AutoSize = True
        Me.lbl_dateTrns.Font = New System.Drawing.Font("Verdana", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_dateTrns.Location = New System.Drawing.Point(509, 12)
        Me.lbl_dateTrns.Name = "lbl_dateTrns"
        Me.lbl_dateTrns.Size = New System.Drawing.Size(41, 13)
        Me.lbl_dateTrns.TabIndex = 38
        Me.lbl_dateTrns.Tag = ""
        Me.lbl_dateTrns.Text = "Date of"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(5, 33)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(68, 13)
        Me.Label1.TabIndex = 44
        Me.Label1.Tag = ""
        Me.Label1.Text = "Shareholder"
        '
        'lbl_MeeName
        '
        Me.lbl_MeeName.AutoSize = True
        Me.lbl_MeeName.Font = New System.Drawing.Font("Verdana", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_MeeName.Location = New System.Drawing.Point(138, 33)
        Me.lbl_MeeName.Name = "lbl_MeeName"
        Me.lbl_MeeName.Size = New System.Drawing.Size(6, 13)
        Me.lbl_MeeName.TabIndex = 45
        Me.lbl_MeeName.Tag = ""
        Me.lbl_MeeName.Text = ":"
        '
        'lbl_disNofrom
        '
        Me.lbl_disNofrom.AutoSize = True
        Me.lbl_disNofrom.Font = New System.Drawing.Font("Verdana", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_disNofrom.Location = New System.Drawing.Point(5, 55)
        Me.lbl_disNofrom.Name = "lbl_disNofrom"
        Me.lbl_disNofrom.Size = New System.Drawing.Size(6, 13)
        Me.lbl_disNofrom.TabIndex = 46
        Me.lbl_disNofrom.Tag = ""
        Me.lbl_disNofrom.Text = ":"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Verdana", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(5, 78)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(97, 13)
        Me.Label4.TabIndex = 48
        Me.Label4.Tag = ""
        Me.Label4.Text = "Distinctive No from"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Verdana", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(5, 101)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(92, 13)
        Me.Label5.TabIndex = 49
        Me.Label5.Tag = ""
        Me.Label5.Text = "Distinctive No To"
        '
        'lbl_disNoTo
        '
        Me.lbl_disNoTo.AutoSize = True
        Me.lbl_disNoTo.Font = New System.Drawing.Font("Verdana", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_disNoTo.Location = New System.Drawing.Point(138, 55)
        Me.lbl_disNoTo.Name = "lbl_disNoTo"
        Me.lbl_disNoTo.Size = New System.Drawing.Size(6, 13)
        Me.lbl_disNoTo.TabIndex = 51
        Me.lbl_disNoTo.Tag = ""
        Me.lbl_disNoTo.Text = ":"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Verdana", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(223, 54)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(119, 13)
        Me.Label3.TabIndex = 52
        Me.Label3.Tag = ""
        Me.Label3.Text = "No of Shares Held "
        '
        'Txt_totalshareheld
        '
        Me.Txt_totalshareheld.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.NONE
        Me.Txt_totalshareheld.BackColor = System.Drawing.Color.White
        Me.Txt_totalshareheld.Backcolor1 = System.Drawing.Color.White
        Me.Txt_totalshareheld.ConnectToListView = False
        Me.Txt_totalshareheld.CustomInputTypeString = Nothing
        Me.Txt_totalshareheld.Enabled = False
        Me.Txt_totalshareheld.EnterColor = System.Drawing.Color.White
        Me.Txt_totalshareheld.EnterFocusColor = System.Drawing.Color.DarkGray
        Me.Txt_totalshareheld.EnterForeColor = System.Drawing.Color.DarkGray
        Me.Txt_totalshareheld.Font = New System.Drawing.Font("Verdana", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_totalshareheld.ForeColor = System.Drawing.Color.Black
        Me.Txt_totalshareheld.HelpString = ""
        Me.Txt_totalshareheld.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.NUMERIC
        Me.Txt_totalshareheld.IsValidated = False
        Me.Txt_totalshareheld.LeaveColor = System.Drawing.Color.White
        Me.Txt_totalshareheld.LeaveFocusColor = System.Drawing.Color.White
        Me.Txt_totalshareheld.LeaveForeColor = System.Drawing.Color.Black
        Me.Txt_totalshareheld.ListView = Nothing
        Me.Txt_totalshareheld.Location = New System.Drawing.Point(371, 54)
        Me.Txt_totalshareheld.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.Txt_totalshareheld.MandatoryField = False
        Me.Txt_totalshareheld.Max = 0
        Me.Txt_totalshareheld.Min = 0
        Me.Txt_totalshareheld.Name = "Txt_totalshareheld"
        Me.Txt_totalshareheld.OnEnterBackMoveFocus = False
        Me.Txt_totalshareheld.OnLeftRightMoveFocus = False
        Me.Txt_totalshareheld.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.NONE
        Me.Txt_totalshareheld.RegularExpression = Nothing
        Me.Txt_totalshareheld.RegularExpressionErrorMessage = Nothing
        Me.Txt_totalshareheld.SearchColumnIndex = 0
        Me.Txt_totalshareheld.ShowHelp = False
        Me.Txt_totalshareheld.ShowMessage = False
        Me.Txt_totalshareheld.Size = New System.Drawing.Size(132, 20)
        Me.Txt_totalshareheld.TabIndex = 53
        Me.Txt_totalshareheld.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl_SplitShare
        '
        Me.lbl_SplitShare.AutoSize = True
        Me.lbl_SplitShare.Font = New System.Drawing.Font("Verdana", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_SplitShare.Location = New System.Drawing.Point(621, 55)
        Me.lbl_SplitShare.Name = "lbl_SplitShare"
        Me.lbl_SplitShare.Size = New System.Drawing.Size(6, 13)
        Me.lbl_SplitShare.TabIndex = 55
        Me.lbl_SplitShare.Tag = ""
        Me.lbl_SplitShare.Text = ":"
        '
        'lbl_solitsh
        '
        Me.lbl_solitsh.AutoSize = True
        Me.lbl_solitsh.Font = New System.Drawing.Font("Verdana", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_solitsh.Location = New System.Drawing.Point(509, 55)
        Me.lbl_solitsh.Name = "lbl_solitsh"
        Me.lbl_solitsh.Size = New System.Drawing.Size(77, 13)
        Me.lbl_solitsh.TabIndex = 54
        Me.lbl_solitsh.Tag = ""
        Me.lbl_solitsh.Text = "Spiltted Share"
        '
        'Frm_split
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(776, 575)
        Me.Controls.Add(Me.lbl_SplitShare)
        Me.Controls.Add(Me.lbl_solitsh)
        Me.Controls.Add(Me.Txt_totalshareheld)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lbl_disNoTo)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.lbl_disNofrom)
        Me.Controls.Add(Me.lbl_MeeName)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.dtp_trnsDate)
        Me.Controls.Add(Me.lbl_dateTrns)
        Me.Controls.Add(Me.txt_Sharete)
        Me.Controls.Add(Me.lbl_NoShare)
        Me.Controls.Add(Me.btn_Save)
        Me.Controls.Add(Me.btn_Close)
        Me.Controls.Add(Me.grd_shareSplit)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Frm_split"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Share Split"
        CType(Me.grd_shareSplit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents grd_shareSplit As GenericDataGridView.GenericDataGridView
    Friend WithEvents btn_Save As System.Windows.Forms.Button
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    Friend WithEvents txt_Sharete As WebControl.WebTextBox
    Friend WithEvents lbl_NoShare As System.Windows.Forms.Label
    Friend WithEvents dtp_trnsDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents lbl_dateTrns As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Noshareheld As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lbl_MeeName As System.Windows.Forms.Label
    Friend WithEvents lbl_disNofrom As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lbl_disNoTo As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Txt_totalshareheld As WebControl.WebTextBox
    Friend WithEvents lbl_SplitShare As System.Windows.Forms.Label
    Friend WithEvents lbl_solitsh As System.Windows.Forms.Label
End Class
