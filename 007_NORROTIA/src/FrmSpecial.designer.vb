<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmSpecial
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmSpecial))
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
        Me.GroupBox1.Location = New System.Drawing.Point(7, 38)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1180, 525)
        Me.GroupBox1.TabIndex = 64
        Me.GroupBox1.TabStop = False
        '
        'lvw_list
        '
        Me.lvw_list.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader3})
        Me.lvw_list.FullRowSelect = True
        Me.lvw_list.HideSelection = False
        Me.lvw_list.Location = New System.Drawing.Point(6, 20)
        Me.lvw_list.Name = "lvw_list"
        Me.lvw_list.Size = New System.Drawing.Size(1168, 499)
        Me.lvw_list.TabIndex = 0
        Me.lvw_list.UseCompatibleStateImageBehavior = False
        Me.lvw_list.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "đường dẫn"
        Me.ColumnHeader1.Width = 1300
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "tên form"
        Me.ColumnHeader3.Width = 600
        '
        'btn_Close
        '
        Me.btn_Close.BackColor = System.Drawing.Color.Transparent
        Me.btn_Close.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Close.Image = Global.NORROTIA.My.Resources.Resources.close
        Me.btn_Close.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Close.Location = New System.Drawing.Point(1085, 569)
        Me.btn_Close.Name = "btn_Close"
        Me.btn_Close.Size = New System.Drawing.Size(99, 35)
        Me.btn_Close.TabIndex = 66
        Me.btn_Close.Text = "Close"
        Me.btn_Close.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Symbol", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Green
        Me.Label1.Location = New System.Drawing.Point(7, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(69, 18)
        Me.Label1.TabIndex = 67
        Me.Label1.Text = "Tìm kiếm"
        '
        'txt_search
        '
        Me.txt_search.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.N_UNFORMAT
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
        Me.txt_search.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.ALL
        Me.txt_search.IsValidated = False
        Me.txt_search.LeaveColor = System.Drawing.Color.White
        Me.txt_search.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_search.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_search.ListView = Me.lvw_list
        Me.txt_search.Location = New System.Drawing.Point(81, 6)
        Me.txt_search.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_search.MandatoryField = False
        Me.txt_search.Max = -1
        Me.txt_search.MaxLength = 1000
        Me.txt_search.Min = -1
        Me.txt_search.Name = "txt_search"
        Me.txt_search.OnEnterBackMoveFocus = False
        Me.txt_search.OnLeftRightMoveFocus = False
        Me.txt_search.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.p1
        Me.txt_search.RegularExpression = Nothing
        Me.txt_search.RegularExpressionErrorMessage = Nothing
        Me.txt_search.SearchColumnIndex = 0
        Me.txt_search.ShowHelp = False
        Me.txt_search.ShowMessage = False
        Me.txt_search.Size = New System.Drawing.Size(1088, 27)
        Me.txt_search.TabIndex = 68
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(13, 579)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(0, 13)
        Me.Label20.TabIndex = 69
        Me.Label20.Text = "Tìm kiếm"
        '
        'frm_special
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1199, 616)
        Me.Controls.Add(Me.txt_search)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btn_Close)
        Me.Controls.Add(Me.GroupBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_special"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lvw_list As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txt_search As WebControl.WebTextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
End Class
