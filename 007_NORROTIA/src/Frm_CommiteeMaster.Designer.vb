<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_CommiteeMaster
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_CommiteeMaster))
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.txt_percent = New WebControl.WebTextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.lst_director = New System.Windows.Forms.ListView()
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.txt_commmitee = New WebControl.WebTextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.bkw_loaddata = New System.ComponentModel.BackgroundWorker()
        Me.btn_next = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.btnClear = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox4
        '
        Me.GroupBox4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox4.Controls.Add(Me.txt_percent)
        Me.GroupBox4.Controls.Add(Me.Label1)
        Me.GroupBox4.Controls.Add(Me.GroupBox2)
        Me.GroupBox4.Controls.Add(Me.txt_commmitee)
        Me.GroupBox4.Controls.Add(Me.Label16)
        Me.GroupBox4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(830, 473)
        Me.GroupBox4.TabIndex = 0
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Details"
        '
        'txt_percent
        '
        Me.txt_percent.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.Uppercase
        Me.txt_percent.BackColor = System.Drawing.Color.White
        Me.txt_percent.Backcolor1 = System.Drawing.Color.White
        Me.txt_percent.ConnectToListView = False
        Me.txt_percent.CustomInputTypeString = Nothing
        Me.txt_percent.EnterColor = System.Drawing.Color.White
        Me.txt_percent.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_percent.EnterForeColor = System.Drawing.Color.Black
        Me.txt_percent.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_percent.ForeColor = System.Drawing.Color.Black
        Me.txt_percent.HelpString = ""
        Me.txt_percent.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.INT_NUMBER
        Me.txt_percent.IsValidated = False
        Me.txt_percent.LeaveColor = System.Drawing.Color.White
        Me.txt_percent.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_percent.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_percent.ListView = Nothing
        Me.txt_percent.Location = New System.Drawing.Point(552, 48)
        Me.txt_percent.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_percent.MandatoryField = False
        Me.txt_percent.Max = 2.0R
        Me.txt_percent.Min = 0R
        Me.txt_percent.Name = "txt_percent"
        Me.txt_percent.OnEnterBackMoveFocus = False
        Me.txt_percent.OnLeftRightMoveFocus = False
        Me.txt_percent.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.FIXED
        Me.txt_percent.RegularExpression = Nothing
        Me.txt_percent.RegularExpressionErrorMessage = Nothing
        Me.txt_percent.SearchColumnIndex = 0
        Me.txt_percent.ShowHelp = False
        Me.txt_percent.ShowMessage = False
        Me.txt_percent.Size = New System.Drawing.Size(84, 21)
        Me.txt_percent.TabIndex = 1
        Me.txt_percent.TabStop = False
        Me.txt_percent.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(552, 32)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(54, 13)
        Me.Label1.TabIndex = 32
        Me.Label1.Text = "Percent"
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.lst_director)
        Me.GroupBox2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(1, 69)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(828, 403)
        Me.GroupBox2.TabIndex = 30
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Member List"
        '
        'lst_director
        '
        Me.lst_director.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lst_director.CheckBoxes = True
        Me.lst_director.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader4, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader1})
        Me.lst_director.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lst_director.FullRowSelect = True
        Me.lst_director.HideSelection = False
        Me.lst_director.Location = New System.Drawing.Point(3, 15)
        Me.lst_director.Name = "lst_director"
        Me.lst_director.Size = New System.Drawing.Size(820, 380)
        Me.lst_director.TabIndex = 2
        Me.lst_director.UseCompatibleStateImageBehavior = False
        Me.lst_director.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Name"
        Me.ColumnHeader4.Width = 165
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "FuncId"
        Me.ColumnHeader2.Width = 0
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Designation"
        Me.ColumnHeader3.Width = 225
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "FlagC1"
        Me.ColumnHeader1.Width = 57
        '
        'txt_commmitee
        '
        Me.txt_commmitee.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.Uppercase
        Me.txt_commmitee.BackColor = System.Drawing.Color.White
        Me.txt_commmitee.Backcolor1 = System.Drawing.Color.White
        Me.txt_commmitee.ConnectToListView = False
        Me.txt_commmitee.CustomInputTypeString = Nothing
        Me.txt_commmitee.EnterColor = System.Drawing.Color.White
        Me.txt_commmitee.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_commmitee.EnterForeColor = System.Drawing.Color.Black
        Me.txt_commmitee.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_commmitee.ForeColor = System.Drawing.Color.Black
        Me.txt_commmitee.HelpString = ""
        Me.txt_commmitee.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.FORCE_ALPHA_NUMERIC_DASH_DOTSPACE
        Me.txt_commmitee.IsValidated = False
        Me.txt_commmitee.LeaveColor = System.Drawing.Color.White
        Me.txt_commmitee.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_commmitee.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_commmitee.ListView = Nothing
        Me.txt_commmitee.Location = New System.Drawing.Point(1, 48)
        Me.txt_commmitee.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_commmitee.MandatoryField = False
        Me.txt_commmitee.Max = 100.0R
        Me.txt_commmitee.Min = 0R
        Me.txt_commmitee.Name = "txt_commmitee"
        Me.txt_commmitee.OnEnterBackMoveFocus = False
        Me.txt_commmitee.OnLeftRightMoveFocus = False
        Me.txt_commmitee.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.FIXED
        Me.txt_commmitee.RegularExpression = Nothing
        Me.txt_commmitee.RegularExpressionErrorMessage = Nothing
        Me.txt_commmitee.SearchColumnIndex = 0
        Me.txt_commmitee.ShowHelp = False
        Me.txt_commmitee.ShowMessage = False
        Me.txt_commmitee.Size = New System.Drawing.Size(550, 21)
        Me.txt_commmitee.TabIndex = 0
        Me.txt_commmitee.TabStop = False
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(2, 33)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(77, 13)
        Me.Label16.TabIndex = 1
        Me.Label16.Text = "Committee Name"
        '
        'bkw_loaddata
        '
        Me.bkw_loaddata.WorkerSupportsCancellation = True
        '
        'btn_next
        '
        Me.btn_next.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btn_next.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_next.Image = Global.NORROTIA.My.Resources.Resources.right
        Me.btn_next.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.btn_next.Location = New System.Drawing.Point(2, 474)
        Me.btn_next.Name = "btn_next"
        Me.btn_next.Size = New System.Drawing.Size(94, 30)
        Me.btn_next.TabIndex = 1
        Me.btn_next.Text = "NEXT"
        Me.btn_next.UseVisualStyleBackColor = True
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.Image = Global.NORROTIA.My.Resources.Resources.close
        Me.btnClose.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.btnClose.Location = New System.Drawing.Point(735, 474)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(96, 30)
        Me.btnClose.TabIndex = 5
        Me.btnClose.Text = "CLOSE"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'btnClear
        '
        Me.btnClear.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnClear.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClear.Image = Global.NORROTIA.My.Resources.Resources.NewDoc
        Me.btnClear.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.btnClear.Location = New System.Drawing.Point(98, 474)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(94, 30)
        Me.btnClear.TabIndex = 2
        Me.btnClear.Text = "CLEAR"
        Me.btnClear.UseVisualStyleBackColor = True
        Me.btnClear.Visible = False
        '
        'btnSave
        '
        Me.btnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnSave.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.Image = Global.NORROTIA.My.Resources.Resources.save
        Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.btnSave.Location = New System.Drawing.Point(644, 474)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(96, 30)
        Me.btnSave.TabIndex = 4
        Me.btnSave.Text = "SAVE"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'Frm_CommiteeMaster
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(834, 506)
        Me.Controls.Add(Me.btn_next)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnClear)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.btnSave)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "Frm_CommiteeMaster"
        Me.Text = "Committee Master"
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents lst_director As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txt_commmitee As WebControl.WebTextBox
    Friend WithEvents btnClear As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents bkw_loaddata As System.ComponentModel.BackgroundWorker
    Friend WithEvents txt_percent As WebControl.WebTextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btn_next As System.Windows.Forms.Button
End Class
