<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Deed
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Deed))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.lvw_list = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.btn_Close = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.txt_search = New WebControl.WebTextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lvw_list)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 37)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(490, 443)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        '
        'lvw_list
        '
        Me.lvw_list.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader3})
        Me.lvw_list.FullRowSelect = True
        Me.lvw_list.HideSelection = False
        Me.lvw_list.Location = New System.Drawing.Point(29, 25)
        Me.lvw_list.Name = "lvw_list"
        Me.lvw_list.Size = New System.Drawing.Size(433, 402)
        Me.lvw_list.TabIndex = 3
        Me.lvw_list.UseCompatibleStateImageBehavior = False
        Me.lvw_list.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Company Code"
        Me.ColumnHeader1.Width = 400
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "File Name"
        Me.ColumnHeader3.Width = 158
        '
        'btn_Close
        '
        Me.btn_Close.BackColor = System.Drawing.Color.Transparent
        Me.btn_Close.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Close.Image = Global.NORROTIA.My.Resources.Resources.close
        Me.btn_Close.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Close.Location = New System.Drawing.Point(413, 507)
        Me.btn_Close.Name = "btn_Close"
        Me.btn_Close.Size = New System.Drawing.Size(89, 26)
        Me.btn_Close.TabIndex = 2
        Me.btn_Close.Text = "Close"
        Me.btn_Close.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Green
        Me.Label1.Location = New System.Drawing.Point(9, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(70, 20)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "             "
        '
        'txt_search
        '
        Me.txt_search.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.NONUMEID
        Me.txt_search.BackColor = System.Drawing.Color.White
        Me.txt_search.Backcolor1 = System.Drawing.Color.White
        Me.txt_search.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_search.ConnectToListView = False
        Me.txt_search.CustomInputTypeString = Nothing
        Me.txt_search.EnterColor = System.Drawing.Color.White
        Me.txt_search.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_search.EnterForeColor = System.Drawing.Color.Black
        Me.txt_search.ForeColor = System.Drawing.Color.Black
        Me.txt_search.HelpString = ""
        Me.txt_search.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.TEXT
        Me.txt_search.IsValidated = False
        Me.txt_search.LeaveColor = System.Drawing.Color.White
        Me.txt_search.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_search.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_search.ListView = Me.lvw_list
        Me.txt_search.Location = New System.Drawing.Point(91, 510)
        Me.txt_search.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_search.MandatoryField = False
        Me.txt_search.Max = CType(0, Long)
        Me.txt_search.MaxLength = 15
        Me.txt_search.Min = CType(0, Long)
        Me.txt_search.Name = "txt_search"
        Me.txt_search.OnEnterBackMoveFocus = False
        Me.txt_search.OnLeftRightMoveFocus = False
        Me.txt_search.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.ZERO
        Me.txt_search.RegularExpression = Nothing
        Me.txt_search.RegularExpressionErrorMessage = Nothing
        Me.txt_search.SearchColumnIndex = 0
        Me.txt_search.ShowHelp = False
        Me.txt_search.ShowMessage = False
        Me.txt_search.Size = New System.Drawing.Size(147, 21)
        Me.txt_search.TabIndex = 64
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(10, 513)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(75, 18)
        Me.Label20.TabIndex = 65
        Me.Label20.Text = "             "
        '
        'Deed
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(521, 545)
        Me.Controls.Add(Me.txt_search)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btn_Close)
        Me.Controls.Add(Me.GroupBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "             "
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lvw_list As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txt_search As WebControl.WebTextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
End Class
