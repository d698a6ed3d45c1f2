<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Stock_Split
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Stock_Split))
        Me.GradientPanel2 = New UIComponents.GradientPanel
        Me.lbl_classname = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.lbl_facevalue = New System.Windows.Forms.Label
        Me.Txt_FaceValue1 = New WebControl.WebTextBox
        Me.Txt_FaceValue2 = New WebControl.WebTextBox
        Me.Lbl_Eqt_Share = New System.Windows.Forms.Label
        Me.txt_Eqt_Auth1 = New WebControl.WebTextBox
        Me.txt_Eqt_Auth2 = New WebControl.WebTextBox
        Me.lbl_Nom_value = New System.Windows.Forms.Label
        Me.Lbl_Auth_cap = New System.Windows.Forms.Label
        Me.Label59 = New System.Windows.Forms.Label
        Me.btn_save = New System.Windows.Forms.Button
        Me.btn_Close = New System.Windows.Forms.Button
        Me.GradientPanel2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GradientPanel2
        '
        Me.GradientPanel2.BackColor = System.Drawing.Color.Transparent
        Me.GradientPanel2.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.GradientPanel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GradientPanel2.Controls.Add(Me.lbl_classname)
        Me.GradientPanel2.Controls.Add(Me.Label3)
        Me.GradientPanel2.Controls.Add(Me.GroupBox1)
        Me.GradientPanel2.Controls.Add(Me.Label59)
        Me.GradientPanel2.CornerType = UIComponents.CornerType.None
        Me.GradientPanel2.Gradient.End = System.Drawing.Color.White
        Me.GradientPanel2.Gradient.Start = System.Drawing.Color.Silver
        Me.GradientPanel2.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.GradientPanel2.Location = New System.Drawing.Point(-4, -1)
        Me.GradientPanel2.Name = "GradientPanel2"
        Me.GradientPanel2.Size = New System.Drawing.Size(437, 165)
        Me.GradientPanel2.TabIndex = 66
        '
        'lbl_classname
        '
        Me.lbl_classname.AutoSize = True
        Me.lbl_classname.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_classname.ForeColor = System.Drawing.Color.Green
        Me.lbl_classname.Location = New System.Drawing.Point(12, 12)
        Me.lbl_classname.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl_classname.Name = "lbl_classname"
        Me.lbl_classname.Size = New System.Drawing.Size(125, 16)
        Me.lbl_classname.TabIndex = 57
        Me.lbl_classname.Text = " "
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(149, 14)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(45, 16)
        Me.Label3.TabIndex = 10
        Me.Label3.Tag = "Mandatory"
        Me.Label3.Text = "Class"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lbl_facevalue)
        Me.GroupBox1.Controls.Add(Me.Txt_FaceValue1)
        Me.GroupBox1.Controls.Add(Me.Txt_FaceValue2)
        Me.GroupBox1.Controls.Add(Me.Lbl_Eqt_Share)
        Me.GroupBox1.Controls.Add(Me.txt_Eqt_Auth1)
        Me.GroupBox1.Controls.Add(Me.txt_Eqt_Auth2)
        Me.GroupBox1.Controls.Add(Me.lbl_Nom_value)
        Me.GroupBox1.Controls.Add(Me.Lbl_Auth_cap)
        Me.GroupBox1.Location = New System.Drawing.Point(15, 48)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(400, 98)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'lbl_facevalue
        '
        Me.lbl_facevalue.AutoSize = True
        Me.lbl_facevalue.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_facevalue.Location = New System.Drawing.Point(9, 24)
        Me.lbl_facevalue.Name = "lbl_facevalue"
        Me.lbl_facevalue.Size = New System.Drawing.Size(84, 14)
        Me.lbl_facevalue.TabIndex = 36
        Me.lbl_facevalue.Tag = "Mandatory"
        Me.lbl_facevalue.Text = "Beforesplit"
        '
        'Txt_FaceValue1
        '
        Me.Txt_FaceValue1.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.FormatNumber
        Me.Txt_FaceValue1.BackColor = System.Drawing.Color.White
        Me.Txt_FaceValue1.Backcolor1 = System.Drawing.Color.White
        Me.Txt_FaceValue1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Txt_FaceValue1.ConnectToListView = False
        Me.Txt_FaceValue1.CustomInputTypeString = Nothing
        Me.Txt_FaceValue1.EnterColor = System.Drawing.Color.White
        Me.Txt_FaceValue1.EnterFocusColor = System.Drawing.Color.Lavender
        Me.Txt_FaceValue1.EnterForeColor = System.Drawing.Color.Black
        Me.Txt_FaceValue1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_FaceValue1.ForeColor = System.Drawing.Color.Black
        Me.Txt_FaceValue1.HelpString = ""
        Me.Txt_FaceValue1.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.GeneratedVar
        Me.Txt_FaceValue1.IsValidated = False
        Me.Txt_FaceValue1.LeaveColor = System.Drawing.Color.White
        Me.Txt_FaceValue1.LeaveFocusColor = System.Drawing.Color.White
        Me.Txt_FaceValue1.LeaveForeColor = System.Drawing.Color.Black
        Me.Txt_FaceValue1.ListView = Nothing
        Me.Txt_FaceValue1.Location = New System.Drawing.Point(99, 22)
        Me.Txt_FaceValue1.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.Txt_FaceValue1.MandatoryField = True
        Me.Txt_FaceValue1.Max = 0
        Me.Txt_FaceValue1.Min = 0
        Me.Txt_FaceValue1.Name = "Txt_FaceValue1"
        Me.Txt_FaceValue1.OnEnterBackMoveFocus = True
        Me.Txt_FaceValue1.OnLeftRightMoveFocus = True
        Me.Txt_FaceValue1.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.PrecisionDefault
        Me.Txt_FaceValue1.RegularExpression = Nothing
        Me.Txt_FaceValue1.RegularExpressionErrorMessage = Nothing
        Me.Txt_FaceValue1.SearchColumnIndex = 0
        Me.Txt_FaceValue1.ShowHelp = False
        Me.Txt_FaceValue1.ShowMessage = True
        Me.Txt_FaceValue1.Size = New System.Drawing.Size(84, 18)
        Me.Txt_FaceValue1.TabIndex = 0
        Me.Txt_FaceValue1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_FaceValue2
        '
        Me.Txt_FaceValue2.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.FormatNumber
        Me.Txt_FaceValue2.BackColor = System.Drawing.Color.White
        Me.Txt_FaceValue2.Backcolor1 = System.Drawing.Color.White
        Me.Txt_FaceValue2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Txt_FaceValue2.ConnectToListView = False
        Me.Txt_FaceValue2.CustomInputTypeString = Nothing
        Me.Txt_FaceValue2.EnterColor = System.Drawing.Color.White
        Me.Txt_FaceValue2.EnterFocusColor = System.Drawing.Color.Lavender
        Me.Txt_FaceValue2.EnterForeColor = System.Drawing.Color.Black
        Me.Txt_FaceValue2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_FaceValue2.ForeColor = System.Drawing.Color.Black
        Me.Txt_FaceValue2.HelpString = ""
        Me.Txt_FaceValue2.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.GeneratedVar
        Me.Txt_FaceValue2.IsValidated = False
        Me.Txt_FaceValue2.LeaveColor = System.Drawing.Color.White
        Me.Txt_FaceValue2.LeaveFocusColor = System.Drawing.Color.White
        Me.Txt_FaceValue2.LeaveForeColor = System.Drawing.Color.Black
        Me.Txt_FaceValue2.ListView = Nothing
        Me.Txt_FaceValue2.Location = New System.Drawing.Point(201, 22)
        Me.Txt_FaceValue2.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.Txt_FaceValue2.MandatoryField = True
        Me.Txt_FaceValue2.Max = 0
        Me.Txt_FaceValue2.Min = 0
        Me.Txt_FaceValue2.Name = "Txt_FaceValue2"
        Me.Txt_FaceValue2.OnEnterBackMoveFocus = True
        Me.Txt_FaceValue2.OnLeftRightMoveFocus = True
        Me.Txt_FaceValue2.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.PrecisionDefault
        Me.Txt_FaceValue2.RegularExpression = Nothing
        Me.Txt_FaceValue2.RegularExpressionErrorMessage = Nothing
        Me.Txt_FaceValue2.SearchColumnIndex = 0
        Me.Txt_FaceValue2.ShowHelp = False
        Me.Txt_FaceValue2.ShowMessage = True
        Me.Txt_FaceValue2.Size = New System.Drawing.Size(84, 18)
        Me.Txt_FaceValue2.TabIndex = 1
        Me.Txt_FaceValue2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_Eqt_Share
        '
        Me.Lbl_Eqt_Share.AutoSize = True
        Me.Lbl_Eqt_Share.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Eqt_Share.Location = New System.Drawing.Point(9, 51)
        Me.Lbl_Eqt_Share.Name = "Lbl_Eqt_Share"
        Me.Lbl_Eqt_Share.Size = New System.Drawing.Size(77, 14)
        Me.Lbl_Eqt_Share.TabIndex = 38
        Me.Lbl_Eqt_Share.Tag = "Mandatory"
        Me.Lbl_Eqt_Share.Text = "Afterslpit"
        '
        'txt_Eqt_Auth1
        '
        Me.txt_Eqt_Auth1.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.FormatNumber
        Me.txt_Eqt_Auth1.BackColor = System.Drawing.Color.White
        Me.txt_Eqt_Auth1.Backcolor1 = System.Drawing.Color.White
        Me.txt_Eqt_Auth1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txt_Eqt_Auth1.ConnectToListView = False
        Me.txt_Eqt_Auth1.CustomInputTypeString = Nothing
        Me.txt_Eqt_Auth1.EnterColor = System.Drawing.Color.White
        Me.txt_Eqt_Auth1.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_Eqt_Auth1.EnterForeColor = System.Drawing.Color.Black
        Me.txt_Eqt_Auth1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Eqt_Auth1.ForeColor = System.Drawing.Color.Black
        Me.txt_Eqt_Auth1.HelpString = ""
        Me.txt_Eqt_Auth1.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.GeneratedVar
        Me.txt_Eqt_Auth1.IsValidated = False
        Me.txt_Eqt_Auth1.LeaveColor = System.Drawing.Color.White
        Me.txt_Eqt_Auth1.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_Eqt_Auth1.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_Eqt_Auth1.ListView = Nothing
        Me.txt_Eqt_Auth1.Location = New System.Drawing.Point(99, 48)
        Me.txt_Eqt_Auth1.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_Eqt_Auth1.MandatoryField = True
        Me.txt_Eqt_Auth1.Max = 0
        Me.txt_Eqt_Auth1.Min = 0
        Me.txt_Eqt_Auth1.Name = "txt_Eqt_Auth1"
        Me.txt_Eqt_Auth1.OnEnterBackMoveFocus = True
        Me.txt_Eqt_Auth1.OnLeftRightMoveFocus = True
        Me.txt_Eqt_Auth1.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.PrecisionDefault
        Me.txt_Eqt_Auth1.RegularExpression = Nothing
        Me.txt_Eqt_Auth1.RegularExpressionErrorMessage = Nothing
        Me.txt_Eqt_Auth1.SearchColumnIndex = 0
        Me.txt_Eqt_Auth1.ShowHelp = False
        Me.txt_Eqt_Auth1.ShowMessage = True
        Me.txt_Eqt_Auth1.Size = New System.Drawing.Size(84, 18)
        Me.txt_Eqt_Auth1.TabIndex = 2
        Me.txt_Eqt_Auth1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt_Eqt_Auth2
        '
        Me.txt_Eqt_Auth2.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.FormatNumber
        Me.txt_Eqt_Auth2.BackColor = System.Drawing.Color.White
        Me.txt_Eqt_Auth2.Backcolor1 = System.Drawing.Color.White
        Me.txt_Eqt_Auth2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txt_Eqt_Auth2.ConnectToListView = False
        Me.txt_Eqt_Auth2.CustomInputTypeString = Nothing
        Me.txt_Eqt_Auth2.EnterColor = System.Drawing.Color.White
        Me.txt_Eqt_Auth2.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_Eqt_Auth2.EnterForeColor = System.Drawing.Color.Black
        Me.txt_Eqt_Auth2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Eqt_Auth2.ForeColor = System.Drawing.Color.Black
        Me.txt_Eqt_Auth2.HelpString = ""
        Me.txt_Eqt_Auth2.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.GeneratedVar
        Me.txt_Eqt_Auth2.IsValidated = False
        Me.txt_Eqt_Auth2.LeaveColor = System.Drawing.Color.White
        Me.txt_Eqt_Auth2.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_Eqt_Auth2.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_Eqt_Auth2.ListView = Nothing
        Me.txt_Eqt_Auth2.Location = New System.Drawing.Point(201, 48)
        Me.txt_Eqt_Auth2.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_Eqt_Auth2.MandatoryField = True
        Me.txt_Eqt_Auth2.Max = 0
        Me.txt_Eqt_Auth2.Min = 0
        Me.txt_Eqt_Auth2.Name = "txt_Eqt_Auth2"
        Me.txt_Eqt_Auth2.OnEnterBackMoveFocus = True
        Me.txt_Eqt_Auth2.OnLeftRightMoveFocus = True
        Me.txt_Eqt_Auth2.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.PrecisionDefault
        Me.txt_Eqt_Auth2.RegularExpression = Nothing
        Me.txt_Eqt_Auth2.RegularExpressionErrorMessage = Nothing
        Me.txt_Eqt_Auth2.SearchColumnIndex = 0
        Me.txt_Eqt_Auth2.ShowHelp = False
        Me.txt_Eqt_Auth2.ShowMessage = True
        Me.txt_Eqt_Auth2.Size = New System.Drawing.Size(84, 18)
        Me.txt_Eqt_Auth2.TabIndex = 3
        Me.txt_Eqt_Auth2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl_Nom_value
        '
        Me.lbl_Nom_value.AutoSize = True
        Me.lbl_Nom_value.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Nom_value.Location = New System.Drawing.Point(196, 5)
        Me.lbl_Nom_value.Name = "lbl_Nom_value"
        Me.lbl_Nom_value.Size = New System.Drawing.Size(96, 14)
        Me.lbl_Nom_value.TabIndex = 40
        Me.lbl_Nom_value.Tag = "Mandatory"
        Me.lbl_Nom_value.Text = "Shares"
        '
        'Lbl_Auth_cap
        '
        Me.Lbl_Auth_cap.AutoSize = True
        Me.Lbl_Auth_cap.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Auth_cap.Location = New System.Drawing.Point(98, 5)
        Me.Lbl_Auth_cap.Name = "Lbl_Auth_cap"
        Me.Lbl_Auth_cap.Size = New System.Drawing.Size(84, 14)
        Me.Lbl_Auth_cap.TabIndex = 41
        Me.Lbl_Auth_cap.Tag = "Mandatory"
        Me.Lbl_Auth_cap.Text = "Face Value"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.ForeColor = System.Drawing.Color.Green
        Me.Label59.Location = New System.Drawing.Point(13, 13)
        Me.Label59.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(132, 16)
        Me.Label59.TabIndex = 57
        Me.Label59.Text = "Stock Split"
        '
        'btn_save
        '
        Me.btn_save.BackColor = System.Drawing.Color.Transparent
        Me.btn_save.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_save.Image = My.Resources.Resources.save
        Me.btn_save.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_save.Location = New System.Drawing.Point(233, 172)
        Me.btn_save.Name = "btn_save"
        Me.btn_save.Size = New System.Drawing.Size(125, 24)
        Me.btn_save.TabIndex = 65
        Me.btn_save.Text = "Save"
        Me.btn_save.UseVisualStyleBackColor = False
        '
        'btn_Close
        '
        Me.btn_Close.BackColor = System.Drawing.Color.Transparent
        Me.btn_Close.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Close.Image = My.Resources.Resources.close
        Me.btn_Close.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Close.Location = New System.Drawing.Point(359, 171)
        Me.btn_Close.Name = "btn_Close"
        Me.btn_Close.Size = New System.Drawing.Size(70, 26)
        Me.btn_Close.TabIndex = 64
        Me.btn_Close.Text = "Close"
        Me.btn_Close.UseVisualStyleBackColor = False
        '
        'Frm_Stock_Split
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(430, 203)
        Me.Controls.Add(Me.btn_save)
        Me.Controls.Add(Me.btn_Close)
        Me.Controls.Add(Me.GradientPanel2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Stock_Split"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Stock Split"
        Me.GradientPanel2.ResumeLayout(False)
        Me.GradientPanel2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GradientPanel2 As UIComponents.GradientPanel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lbl_facevalue As System.Windows.Forms.Label
    Friend WithEvents Txt_FaceValue1 As WebControl.WebTextBox
    Friend WithEvents Txt_FaceValue2 As WebControl.WebTextBox
    Friend WithEvents Lbl_Eqt_Share As System.Windows.Forms.Label
    Friend WithEvents txt_Eqt_Auth1 As WebControl.WebTextBox
    Friend WithEvents txt_Eqt_Auth2 As WebControl.WebTextBox
    Friend WithEvents lbl_Nom_value As System.Windows.Forms.Label
    Friend WithEvents Lbl_Auth_cap As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btn_save As System.Windows.Forms.Button
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    Friend WithEvents lbl_classname As System.Windows.Forms.Label
End Class
