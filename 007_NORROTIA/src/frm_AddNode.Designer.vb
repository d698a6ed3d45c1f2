<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_AddNode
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
        Me.GradientPanel1 = New UIComponents.GradientPanel()
        Me.btn_Close = New System.Windows.Forms.Button()
        Me.txt_Description = New WebControl.WebTextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txt_NodeName = New WebControl.WebTextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.btn_Save = New System.Windows.Forms.Button()
        Me.GradientPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GradientPanel1
        '
        Me.GradientPanel1.BackColor = System.Drawing.Color.Transparent
        Me.GradientPanel1.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.GradientPanel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GradientPanel1.Controls.Add(Me.btn_Close)
        Me.GradientPanel1.Controls.Add(Me.txt_Description)
        Me.GradientPanel1.Controls.Add(Me.Label2)
        Me.GradientPanel1.Controls.Add(Me.Label1)
        Me.GradientPanel1.Controls.Add(Me.txt_NodeName)
        Me.GradientPanel1.Controls.Add(Me.Label4)
        Me.GradientPanel1.Controls.Add(Me.btn_Save)
        Me.GradientPanel1.CornerType = UIComponents.CornerType.Curved
        Me.GradientPanel1.Dock = System.Windows.Forms.DockStyle.None
        Me.GradientPanel1.Gradient.End = System.Drawing.Color.White
        Me.GradientPanel1.Gradient.Start = System.Drawing.Color.Silver
        Me.GradientPanel1.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GradientPanel1.Location = New System.Drawing.Point(1, 1)
        Me.GradientPanel1.Name = "GradientPanel1"
        Me.GradientPanel1.Size = New System.Drawing.Size(323, 230)
        Me.GradientPanel1.TabIndex = 0
        '
        'btn_Close
        '
        Me.btn_Close.Image = Global.NORROTIA.My.Resources.Resources.close
        Me.btn_Close.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.btn_Close.Location = New System.Drawing.Point(159, 196)
        Me.btn_Close.Name = "btn_Close"
        Me.btn_Close.Size = New System.Drawing.Size(68, 28)
        Me.btn_Close.TabIndex = 52
        Me.btn_Close.Text = "סגור"
        Me.btn_Close.UseVisualStyleBackColor = True
        '
        'txt_Description
        '
        Me.txt_Description.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.None
        Me.txt_Description.BackColor = System.Drawing.Color.White
        Me.txt_Description.Backcolor1 = System.Drawing.Color.White
        Me.txt_Description.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt_Description.ConnectToListView = False
        Me.txt_Description.CustomInputTypeString = Nothing
        Me.txt_Description.EnterColor = System.Drawing.Color.White
        Me.txt_Description.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_Description.EnterForeColor = System.Drawing.Color.Black
        Me.txt_Description.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.txt_Description.ForeColor = System.Drawing.Color.Black
        Me.txt_Description.HelpString = ""
        Me.txt_Description.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.AllChars
        Me.txt_Description.IsValidated = False
        Me.txt_Description.LeaveColor = System.Drawing.Color.White
        Me.txt_Description.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_Description.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_Description.ListView = Nothing
        Me.txt_Description.Location = New System.Drawing.Point(13, 55)
        Me.txt_Description.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_Description.MandatoryField = False
        Me.txt_Description.Max = -1.0!
        Me.txt_Description.MaxLength = 200
        Me.txt_Description.Min = -1.0!
        Me.txt_Description.Multiline = True
        Me.txt_Description.Name = "txt_Description"
        Me.txt_Description.OnEnterBackMoveFocus = True
        Me.txt_Description.OnLeftRightMoveFocus = True
        Me.txt_Description.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.Default
        Me.txt_Description.RegularExpression = Nothing
        Me.txt_Description.RegularExpressionErrorMessage = Nothing
        Me.txt_Description.SearchColumnIndex = 0
        Me.txt_Description.ShowHelp = False
        Me.txt_Description.ShowMessage = False
        Me.txt_Description.Size = New System.Drawing.Size(214, 27)
        Me.txt_Description.TabIndex = 44
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(278, 31)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(35, 15)
        Me.Label2.TabIndex = 45
        Me.Label2.Tag = "CaptionLabel"
        Me.Label2.Text = "שם"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Green
        Me.Label1.Location = New System.Drawing.Point(258, 81)
        Me.Label1.Margin = New System.Windows.Forms.Padding(1, 2, 2, 2)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 15)
        Me.Label1.TabIndex = 46
        Me.Label1.Text = "(לא חובה)"
        '
        'txt_NodeName
        '
        Me.txt_NodeName.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.None
        Me.txt_NodeName.BackColor = System.Drawing.Color.White
        Me.txt_NodeName.Backcolor1 = System.Drawing.Color.White
        Me.txt_NodeName.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt_NodeName.ConnectToListView = False
        Me.txt_NodeName.CustomInputTypeString = Nothing
        Me.txt_NodeName.EnterColor = System.Drawing.Color.White
        Me.txt_NodeName.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_NodeName.EnterForeColor = System.Drawing.Color.Black
        Me.txt_NodeName.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.txt_NodeName.ForeColor = System.Drawing.Color.Black
        Me.txt_NodeName.HelpString = ""
        Me.txt_NodeName.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.AllChars
        Me.txt_NodeName.IsValidated = False
        Me.txt_NodeName.LeaveColor = System.Drawing.Color.White
        Me.txt_NodeName.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_NodeName.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_NodeName.ListView = Nothing
        Me.txt_NodeName.Location = New System.Drawing.Point(13, 104)
        Me.txt_NodeName.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_NodeName.MandatoryField = False
        Me.txt_NodeName.Max = -1.0!
        Me.txt_NodeName.MaxLength = 100
        Me.txt_NodeName.Min = -1.0!
        Me.txt_NodeName.Name = "txt_NodeName"
        Me.txt_NodeName.OnEnterBackMoveFocus = True
        Me.txt_NodeName.OnLeftRightMoveFocus = True
        Me.txt_NodeName.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.Default
        Me.txt_NodeName.RegularExpression = Nothing
        Me.txt_NodeName.RegularExpressionErrorMessage = Nothing
        Me.txt_NodeName.SearchColumnIndex = 0
        Me.txt_NodeName.ShowHelp = False
        Me.txt_NodeName.ShowMessage = False
        Me.txt_NodeName.Size = New System.Drawing.Size(214, 28)
        Me.txt_NodeName.TabIndex = 42
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(265, 111)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(48, 15)
        Me.Label4.TabIndex = 43
        Me.Label4.Tag = "CaptionLabel"
        Me.Label4.Text = "תאור"
        '
        'btn_Save
        '
        Me.btn_Save.BackColor = System.Drawing.Color.Transparent
        Me.btn_Save.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.btn_Save.Image = Global.NORROTIA.My.Resources.Resources.add_file
        Me.btn_Save.ImageAlign = System.Drawing.ContentAlignment.TopRight
        Me.btn_Save.Location = New System.Drawing.Point(234, 196)
        Me.btn_Save.Name = "btn_Save"
        Me.btn_Save.Size = New System.Drawing.Size(71, 28)
        Me.btn_Save.TabIndex = 53
        Me.btn_Save.Text = "שמירה"
        Me.btn_Save.UseVisualStyleBackColor = False
        '
        'frm_AddNode
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(325, 232)
        Me.Controls.Add(Me.GradientPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_AddNode"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.GradientPanel1.ResumeLayout(False)
        Me.GradientPanel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GradientPanel1 As UIComponents.GradientPanel
    Friend WithEvents btn_Save As System.Windows.Forms.Button
    Friend WithEvents txt_NodeName As WebControl.WebTextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txt_Description As WebControl.WebTextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btn_Close As System.Windows.Forms.Button
End Class
