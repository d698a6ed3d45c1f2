<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_SubsidiaryNew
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_SubsidiaryNew))
        Me.GradientPanel2 = New UIComponents.GradientPanel()
        Me.btn_clear = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.btn_prefill = New System.Windows.Forms.Button()
        Me.cmb_Section = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txt_CompName = New WebControl.WebTextBox()
        Me.txt_CIN = New WebControl.WebTextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txt_search = New WebControl.WebTextBox()
        Me.lvw = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.btn_delete = New System.Windows.Forms.Button()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btn_save = New System.Windows.Forms.Button()
        Me.btn_Close = New System.Windows.Forms.Button()
        Me.bkw_filldata = New System.ComponentModel.BackgroundWorker()
        Me.GradientPanel2.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GradientPanel2
        '
        Me.GradientPanel2.BackColor = System.Drawing.Color.Transparent
        Me.GradientPanel2.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.GradientPanel2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.GradientPanel2.Controls.Add(Me.btn_clear)
        Me.GradientPanel2.Controls.Add(Me.GroupBox2)
        Me.GradientPanel2.Controls.Add(Me.GroupBox1)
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
        Me.GradientPanel2.Size = New System.Drawing.Size(515, 387)
        Me.GradientPanel2.TabIndex = 0
        '
        'btn_clear
        '
        Me.btn_clear.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.btn_clear.Image = Global.NORROTIA.My.Resources.Resources.NewDoc
        Me.btn_clear.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_clear.Location = New System.Drawing.Point(341, 352)
        Me.btn_clear.Name = "btn_clear"
        Me.btn_clear.Size = New System.Drawing.Size(75, 24)
        Me.btn_clear.TabIndex = 14
        Me.btn_clear.Text = "Clear"
        Me.btn_clear.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.btn_prefill)
        Me.GroupBox2.Controls.Add(Me.cmb_Section)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.txt_CompName)
        Me.GroupBox2.Controls.Add(Me.txt_CIN)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(27, 33)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(464, 156)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(14, 74)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(11, 13)
        Me.Label8.TabIndex = 3
        Me.Label8.Text = "*"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(14, 27)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(11, 13)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "*"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(14, 124)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(11, 13)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "*"
        '
        'btn_prefill
        '
        Me.btn_prefill.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.btn_prefill.Location = New System.Drawing.Point(239, 100)
        Me.btn_prefill.Name = "btn_prefill"
        Me.btn_prefill.Size = New System.Drawing.Size(102, 23)
        Me.btn_prefill.TabIndex = 4
        Me.btn_prefill.Text = "Prefill Data"
        Me.btn_prefill.UseVisualStyleBackColor = True
        '
        'cmb_Section
        '
        Me.cmb_Section.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_Section.FormattingEnabled = True
        Me.cmb_Section.Location = New System.Drawing.Point(123, 121)
        Me.cmb_Section.Name = "cmb_Section"
        Me.cmb_Section.Size = New System.Drawing.Size(169, 21)
        Me.cmb_Section.TabIndex = 5
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label7.Location = New System.Drawing.Point(32, 124)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(28, 13)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "Type"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label3.Location = New System.Drawing.Point(32, 50)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(81, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Company Name"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label1.Location = New System.Drawing.Point(32, 26)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(23, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "CIN"
        '
        'txt_CompName
        '
        Me.txt_CompName.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.MySet
        Me.txt_CompName.BackColor = System.Drawing.Color.White
        Me.txt_CompName.Backcolor1 = System.Drawing.Color.White
        Me.txt_CompName.ConnectToListView = False
        Me.txt_CompName.CustomInputTypeString = Nothing
        Me.txt_CompName.EnterColor = System.Drawing.Color.White
        Me.txt_CompName.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_CompName.EnterForeColor = System.Drawing.Color.Black
        Me.txt_CompName.ForeColor = System.Drawing.Color.Black
        Me.txt_CompName.HelpString = ""
        Me.txt_CompName.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.CUSTOMTEXT_SETTINGS
        Me.txt_CompName.IsValidated = False
        Me.txt_CompName.LeaveColor = System.Drawing.Color.White
        Me.txt_CompName.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_CompName.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_CompName.ListView = Nothing
        Me.txt_CompName.Location = New System.Drawing.Point(123, 46)
        Me.txt_CompName.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_CompName.MandatoryField = False
        Me.txt_CompName.Max = CType(0, Long)
        Me.txt_CompName.Min = CType(0, Long)
        Me.txt_CompName.Name = "txt_CompName"
        Me.txt_CompName.OnEnterBackMoveFocus = False
        Me.txt_CompName.OnLeftRightMoveFocus = False
        Me.txt_CompName.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.Nonee
        Me.txt_CompName.RegularExpression = Nothing
        Me.txt_CompName.RegularExpressionErrorMessage = Nothing
        Me.txt_CompName.SearchColumnIndex = 0
        Me.txt_CompName.ShowHelp = False
        Me.txt_CompName.ShowMessage = False
        Me.txt_CompName.Size = New System.Drawing.Size(222, 20)
        Me.txt_CompName.TabIndex = 3
        '
        'txt_CIN
        '
        Me.txt_CIN.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.MySet
        Me.txt_CIN.BackColor = System.Drawing.Color.White
        Me.txt_CIN.Backcolor1 = System.Drawing.Color.White
        Me.txt_CIN.ConnectToListView = False
        Me.txt_CIN.CustomInputTypeString = Nothing
        Me.txt_CIN.EnterColor = System.Drawing.Color.White
        Me.txt_CIN.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_CIN.EnterForeColor = System.Drawing.Color.Black
        Me.txt_CIN.ForeColor = System.Drawing.Color.Black
        Me.txt_CIN.HelpString = ""
        Me.txt_CIN.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.CUSTOMTEXT_SETTINGS
        Me.txt_CIN.IsValidated = False
        Me.txt_CIN.LeaveColor = System.Drawing.Color.White
        Me.txt_CIN.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_CIN.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_CIN.ListView = Nothing
        Me.txt_CIN.Location = New System.Drawing.Point(123, 22)
        Me.txt_CIN.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_CIN.MandatoryField = False
        Me.txt_CIN.Max = CType(0, Long)
        Me.txt_CIN.MaxLength = 250
        Me.txt_CIN.Min = CType(0, Long)
        Me.txt_CIN.Name = "txt_CIN"
        Me.txt_CIN.OnEnterBackMoveFocus = False
        Me.txt_CIN.OnLeftRightMoveFocus = False
        Me.txt_CIN.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.Nonee
        Me.txt_CIN.RegularExpression = Nothing
        Me.txt_CIN.RegularExpressionErrorMessage = Nothing
        Me.txt_CIN.SearchColumnIndex = 0
        Me.txt_CIN.ShowHelp = False
        Me.txt_CIN.ShowMessage = False
        Me.txt_CIN.Size = New System.Drawing.Size(222, 20)
        Me.txt_CIN.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txt_search)
        Me.GroupBox1.Controls.Add(Me.btn_delete)
        Me.GroupBox1.Controls.Add(Me.Label20)
        Me.GroupBox1.Controls.Add(Me.lvw)
        Me.GroupBox1.Location = New System.Drawing.Point(27, 197)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(464, 147)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        '
        'txt_search
        '
        Me.txt_search.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.MySet
        Me.txt_search.BackColor = System.Drawing.Color.White
        Me.txt_search.Backcolor1 = System.Drawing.Color.White
        Me.txt_search.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txt_search.ConnectToListView = False
        Me.txt_search.CustomInputTypeString = Nothing
        Me.txt_search.EnterColor = System.Drawing.Color.White
        Me.txt_search.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_search.EnterForeColor = System.Drawing.Color.Black
        Me.txt_search.ForeColor = System.Drawing.Color.Black
        Me.txt_search.HelpString = ""
        Me.txt_search.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.CUSTOMTEXT_SETTINGS
        Me.txt_search.IsValidated = False
        Me.txt_search.LeaveColor = System.Drawing.Color.White
        Me.txt_search.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_search.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_search.ListView = Me.lvw
        Me.txt_search.Location = New System.Drawing.Point(22, 11)
        Me.txt_search.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_search.MandatoryField = False
        Me.txt_search.Max = CType(0, Long)
        Me.txt_search.MaxLength = 250
        Me.txt_search.Min = CType(0, Long)
        Me.txt_search.Name = "txt_search"
        Me.txt_search.OnEnterBackMoveFocus = False
        Me.txt_search.OnLeftRightMoveFocus = False
        Me.txt_search.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.Nonee
        Me.txt_search.RegularExpression = Nothing
        Me.txt_search.RegularExpressionErrorMessage = Nothing
        Me.txt_search.SearchColumnIndex = 0
        Me.txt_search.ShowHelp = False
        Me.txt_search.ShowMessage = False
        Me.txt_search.Size = New System.Drawing.Size(216, 20)
        Me.txt_search.TabIndex = 9
        '
        'lvw
        '
        Me.lvw.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader4, Me.ColumnHeader2})
        Me.lvw.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lvw.FullRowSelect = True
        Me.lvw.HideSelection = False
        Me.lvw.Location = New System.Drawing.Point(22, 37)
        Me.lvw.Name = "lvw"
        Me.lvw.Size = New System.Drawing.Size(423, 102)
        Me.lvw.TabIndex = 8
        Me.lvw.UseCompatibleStateImageBehavior = False
        Me.lvw.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Id"
        Me.ColumnHeader1.Width = 0
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "CIN"
        Me.ColumnHeader4.Width = 150
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Company Name"
        Me.ColumnHeader2.Width = 250
        '
        'btn_delete
        '
        Me.btn_delete.BackColor = System.Drawing.Color.Transparent
        Me.btn_delete.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.btn_delete.Image = Global.NORROTIA.My.Resources.Resources.delete
        Me.btn_delete.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_delete.Location = New System.Drawing.Point(370, 9)
        Me.btn_delete.Name = "btn_delete"
        Me.btn_delete.Size = New System.Drawing.Size(75, 24)
        Me.btn_delete.TabIndex = 10
        Me.btn_delete.Text = "Remove"
        Me.btn_delete.UseVisualStyleBackColor = True
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label20.Location = New System.Drawing.Point(30, 15)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(138, 13)
        Me.Label20.TabIndex = 12
        Me.Label20.Text = "Select One of the following"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Green
        Me.Label2.Location = New System.Drawing.Point(149, 5)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(152, 13)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = "Manage Subsidiary Company"
        '
        'btn_save
        '
        Me.btn_save.BackColor = System.Drawing.Color.Transparent
        Me.btn_save.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.btn_save.Image = Global.NORROTIA.My.Resources.Resources.save
        Me.btn_save.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_save.Location = New System.Drawing.Point(422, 352)
        Me.btn_save.Name = "btn_save"
        Me.btn_save.Size = New System.Drawing.Size(75, 24)
        Me.btn_save.TabIndex = 1
        Me.btn_save.Text = "Save"
        Me.btn_save.UseVisualStyleBackColor = True
        '
        'btn_Close
        '
        Me.btn_Close.BackColor = System.Drawing.Color.Transparent
        Me.btn_Close.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.btn_Close.Image = Global.NORROTIA.My.Resources.Resources.close
        Me.btn_Close.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Close.Location = New System.Drawing.Point(5, 352)
        Me.btn_Close.Name = "btn_Close"
        Me.btn_Close.Size = New System.Drawing.Size(75, 24)
        Me.btn_Close.TabIndex = 0
        Me.btn_Close.Text = "Exit"
        Me.btn_Close.UseVisualStyleBackColor = True
        '
        'bkw_filldata
        '
        Me.bkw_filldata.WorkerSupportsCancellation = True
        '
        'frm_SubsidiaryNew
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(515, 387)
        Me.Controls.Add(Me.GradientPanel2)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "frm_SubsidiaryNew"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Manage Subsidiary Company"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.GradientPanel2.ResumeLayout(False)
        Me.GradientPanel2.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.dlr = New System.Windows.Forms.DialogResult()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GradientPanel2 As UIComponents.GradientPanel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btn_save As System.Windows.Forms.Button
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txt_CompName As WebControl.WebTextBox
    Friend WithEvents txt_CIN As WebControl.WebTextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lvw As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents bkw_filldata As System.ComponentModel.BackgroundWorker
    Friend WithEvents cmb_Section As System.Windows.Forms.ComboBox
    Friend WithEvents btn_prefill As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txt_search As WebControl.WebTextBox
    Friend WithEvents btn_delete As System.Windows.Forms.Button
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents btn_clear As System.Windows.Forms.Button
End Class
