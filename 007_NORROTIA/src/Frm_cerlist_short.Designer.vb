<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_cerlist_short
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.list_pfx = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader7 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader8 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader9 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader10 = New System.Windows.Forms.ColumnHeader()
        Me.btn_close = New System.Windows.Forms.Button()
        Me.btn_ok = New WebControl.WebButton()
        Me.txt_searchfile = New WebControl.WebTextBox()
        Me.GradientPanel1 = New UIComponents.GradientPanel()
        Me.GradientPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(8, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(205, 14)
        Me.Label2.TabIndex = 122
        Me.Label2.Text = "Cari berdasarkan Serial Number :"
        '
        'list_pfx
        '
        Me.list_pfx.CheckBoxes = True
        Me.list_pfx.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader7, Me.ColumnHeader8, Me.ColumnHeader9, Me.ColumnHeader10})
        Me.list_pfx.FullRowSelect = True
        Me.list_pfx.HideSelection = False
        Me.list_pfx.Location = New System.Drawing.Point(7, 33)
        Me.list_pfx.Name = "list_pfx"
        Me.list_pfx.Size = New System.Drawing.Size(732, 400)
        Me.list_pfx.TabIndex = 124
        Me.list_pfx.UseCompatibleStateImageBehavior = False
        Me.list_pfx.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Serial Number"
        Me.ColumnHeader1.Width = 160
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Flag"
        Me.ColumnHeader2.Width = 62
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Issued"
        Me.ColumnHeader3.Width = 96
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Expire"
        Me.ColumnHeader4.Width = 92
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "Subject"
        Me.ColumnHeader5.Width = 58
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "Serial"
        Me.ColumnHeader6.Width = 60
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "Issuer"
        Me.ColumnHeader7.Width = 54
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "Key Usage"
        Me.ColumnHeader8.Width = 62
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "Ext Key Usage"
        Me.ColumnHeader9.Width = 79
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "User Notice"
        Me.ColumnHeader10.Width = 134
        '
        'btn_close
        '
        Me.btn_close.Location = New System.Drawing.Point(677, 439)
        Me.btn_close.Name = "btn_close"
        Me.btn_close.Size = New System.Drawing.Size(59, 23)
        Me.btn_close.TabIndex = 126
        Me.btn_close.Text = "Close"
        Me.btn_close.UseVisualStyleBackColor = True
        '
        'btn_ok
        '
        Me.btn_ok.cuteColor1 = System.Drawing.Color.LightGray
        Me.btn_ok.cuteColor2 = System.Drawing.Color.DarkGray
        Me.btn_ok.cuteFont = New System.Drawing.Font("Tahoma", 8.25!)
        Me.btn_ok.cuteTransParent1 = 255
        Me.btn_ok.cuteTransParent2 = 0
        Me.btn_ok.Location = New System.Drawing.Point(598, 439)
        Me.btn_ok.Name = "btn_ok"
        Me.btn_ok.Size = New System.Drawing.Size(75, 23)
        Me.btn_ok.TabIndex = 125
        Me.btn_ok.Text = "OK"
        Me.btn_ok.UseVisualStyleBackColor = True
        '
        'txt_searchfile
        '
        Me.txt_searchfile.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.None
        Me.txt_searchfile.BackColor = System.Drawing.Color.White
        Me.txt_searchfile.Backcolor1 = System.Drawing.Color.White
        Me.txt_searchfile.ConnectToListView = True
        Me.txt_searchfile.CustomInputTypeString = Nothing
        Me.txt_searchfile.EnterColor = System.Drawing.Color.White
        Me.txt_searchfile.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_searchfile.EnterForeColor = System.Drawing.Color.Black
        Me.txt_searchfile.ForeColor = System.Drawing.Color.Black
        Me.txt_searchfile.HelpString = ""
        Me.txt_searchfile.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.AlphaNumeric
        Me.txt_searchfile.IsValidated = False
        Me.txt_searchfile.LeaveColor = System.Drawing.Color.White
        Me.txt_searchfile.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_searchfile.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_searchfile.ListView = Nothing
        Me.txt_searchfile.Location = New System.Drawing.Point(224, 5)
        Me.txt_searchfile.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_searchfile.MandatoryField = False
        Me.txt_searchfile.Max = Nothing
        Me.txt_searchfile.Min = Nothing
        Me.txt_searchfile.Name = "txt_searchfile"
        Me.txt_searchfile.OnEnterBackMoveFocus = False
        Me.txt_searchfile.OnLeftRightMoveFocus = False
        Me.txt_searchfile.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.None
        Me.txt_searchfile.RegularExpression = Nothing
        Me.txt_searchfile.RegularExpressionErrorMessage = Nothing
        Me.txt_searchfile.SearchColumnIndex = 0
        Me.txt_searchfile.ShowHelp = False
        Me.txt_searchfile.ShowMessage = False
        Me.txt_searchfile.Size = New System.Drawing.Size(506, 20)
        Me.txt_searchfile.TabIndex = 1
        '
        'GradientPanel1
        '
        Me.GradientPanel1.BackColor = System.Drawing.Color.Transparent
        Me.GradientPanel1.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.GradientPanel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GradientPanel1.Controls.Add(Me.Label2)
        Me.GradientPanel1.Controls.Add(Me.list_pfx)
        Me.GradientPanel1.Controls.Add(Me.btn_ok)
        Me.GradientPanel1.Controls.Add(Me.btn_close)
        Me.GradientPanel1.CornerType = UIComponents.CornerType.None
        Me.GradientPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GradientPanel1.Gradient.End = System.Drawing.Color.White
        Me.GradientPanel1.Gradient.Start = System.Drawing.Color.Silver
        Me.GradientPanel1.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GradientPanel1.Location = New System.Drawing.Point(0, 0)
        Me.GradientPanel1.Name = "GradientPanel1"
        Me.GradientPanel1.Size = New System.Drawing.Size(742, 469)
        Me.GradientPanel1.TabIndex = 127
        '
        'Frm_cerlist_short
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(742, 469)
        Me.Controls.Add(Me.txt_searchfile)
        Me.Controls.Add(Me.GradientPanel1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm_cerlist_short"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Select Certificate"
        Me.GradientPanel1.ResumeLayout(False)
        Me.GradientPanel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents list_pfx As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader10 As System.Windows.Forms.ColumnHeader
    Friend WithEvents btn_close As System.Windows.Forms.Button
    Friend WithEvents btn_ok As WebControl.WebButton
    Friend WithEvents txt_searchfile As WebControl.WebTextBox
    Friend WithEvents GradientPanel1 As UIComponents.GradientPanel
End Class
