<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_VariableFormatSetting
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
        Dim BaloonToolTip5 As WebControl.CBalloonToolTip = New WebControl.CBalloonToolTip()
        Dim BaloonToolTip1 As WebControl.CBalloonToolTip = New WebControl.CBalloonToolTip()
        Dim BaloonToolTip2 As WebControl.CBalloonToolTip = New WebControl.CBalloonToolTip()
        Me.GradientPanel1 = New UIComponents.GradientPanel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.cmb_Date = New WebControl.WebCombo()
        Me.cmb_time = New WebControl.WebCombo()
        Me.cmb_string = New WebControl.WebCombo()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btn_Close = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btn_Save = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.GradientPanel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GradientPanel1
        '
        Me.GradientPanel1.BackColor = System.Drawing.Color.Transparent
        Me.GradientPanel1.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.GradientPanel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GradientPanel1.Controls.Add(Me.Label5)
        Me.GradientPanel1.Controls.Add(Me.GroupBox1)
        Me.GradientPanel1.Controls.Add(Me.btn_Close)
        Me.GradientPanel1.Controls.Add(Me.Label1)
        Me.GradientPanel1.Controls.Add(Me.btn_Save)
        Me.GradientPanel1.CornerType = UIComponents.CornerType.None
        Me.GradientPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GradientPanel1.Gradient.End = System.Drawing.Color.White
        Me.GradientPanel1.Gradient.Start = System.Drawing.Color.Silver
        Me.GradientPanel1.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GradientPanel1.Location = New System.Drawing.Point(0, 0)
        Me.GradientPanel1.Name = "GradientPanel1"
        Me.GradientPanel1.Size = New System.Drawing.Size(505, 153)
        Me.GradientPanel1.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cmb_Date)
        Me.GroupBox1.Controls.Add(Me.cmb_time)
        Me.GroupBox1.Controls.Add(Me.cmb_string)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Location = New System.Drawing.Point(7, 11)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(485, 108)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'cmb_Date
        '
        Me.cmb_Date.BackColor = System.Drawing.Color.White
        BaloonToolTip5.BackColor = 14273984
        BaloonToolTip5.Centered = True
        BaloonToolTip5.DelayTime = 1000
        BaloonToolTip5.ForeColor = 0
        BaloonToolTip5.Icon = WebControl.CBalloonToolTip.ttIconType.TTINFO
        BaloonToolTip5.PopupOnDemand = True
        BaloonToolTip5.Style = WebControl.CBalloonToolTip.ttStyleEnum.STANDARD
        BaloonToolTip5.TipFont = Nothing
        BaloonToolTip5.TipText = Nothing
        BaloonToolTip5.Title = Nothing
        BaloonToolTip5.VisibleTime = 30000
        Me.cmb_Date.BaloonToolTip = BaloonToolTip5
        Me.cmb_Date.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_Date.EnterColor = System.Drawing.Color.Lavender
        Me.cmb_Date.EnterForeColor = System.Drawing.Color.Black
        Me.cmb_Date.ForeColor = System.Drawing.Color.Black
        Me.cmb_Date.FormattingEnabled = True
        Me.cmb_Date.LeaveColor = System.Drawing.Color.White
        Me.cmb_Date.LeaveForeColor = System.Drawing.Color.Black
        Me.cmb_Date.Location = New System.Drawing.Point(238, 22)
        Me.cmb_Date.Name = "cmb_Date"
        Me.cmb_Date.Size = New System.Drawing.Size(237, 21)
        Me.cmb_Date.TabIndex = 1
        '
        'cmb_time
        '
        Me.cmb_time.BackColor = System.Drawing.Color.White
        BaloonToolTip1.BackColor = 14273984
        BaloonToolTip1.Centered = True
        BaloonToolTip1.DelayTime = 1000
        BaloonToolTip1.ForeColor = 0
        BaloonToolTip1.Icon = WebControl.CBalloonToolTip.ttIconType.TTINFO
        BaloonToolTip1.PopupOnDemand = True
        BaloonToolTip1.Style = WebControl.CBalloonToolTip.ttStyleEnum.STANDARD
        BaloonToolTip1.TipFont = Nothing
        BaloonToolTip1.TipText = Nothing
        BaloonToolTip1.Title = Nothing
        BaloonToolTip1.VisibleTime = 30000
        Me.cmb_time.BaloonToolTip = BaloonToolTip1
        Me.cmb_time.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_time.EnterColor = System.Drawing.Color.Lavender
        Me.cmb_time.EnterForeColor = System.Drawing.Color.Black
        Me.cmb_time.ForeColor = System.Drawing.Color.Black
        Me.cmb_time.FormattingEnabled = True
        Me.cmb_time.LeaveColor = System.Drawing.Color.White
        Me.cmb_time.LeaveForeColor = System.Drawing.Color.Black
        Me.cmb_time.Location = New System.Drawing.Point(238, 49)
        Me.cmb_time.Name = "cmb_time"
        Me.cmb_time.Size = New System.Drawing.Size(237, 21)
        Me.cmb_time.TabIndex = 2
        '
        'cmb_string
        '
        Me.cmb_string.BackColor = System.Drawing.Color.White
        BaloonToolTip2.BackColor = 14273984
        BaloonToolTip2.Centered = True
        BaloonToolTip2.DelayTime = 1000
        BaloonToolTip2.ForeColor = 0
        BaloonToolTip2.Icon = WebControl.CBalloonToolTip.ttIconType.TTINFO
        BaloonToolTip2.PopupOnDemand = True
        BaloonToolTip2.Style = WebControl.CBalloonToolTip.ttStyleEnum.STANDARD
        BaloonToolTip2.TipFont = Nothing
        BaloonToolTip2.TipText = Nothing
        BaloonToolTip2.Title = Nothing
        BaloonToolTip2.VisibleTime = 30000
        Me.cmb_string.BaloonToolTip = BaloonToolTip2
        Me.cmb_string.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_string.EnterColor = System.Drawing.Color.Lavender
        Me.cmb_string.EnterForeColor = System.Drawing.Color.Black
        Me.cmb_string.ForeColor = System.Drawing.Color.Black
        Me.cmb_string.FormattingEnabled = True
        Me.cmb_string.LeaveColor = System.Drawing.Color.White
        Me.cmb_string.LeaveForeColor = System.Drawing.Color.Black
        Me.cmb_string.Location = New System.Drawing.Point(238, 76)
        Me.cmb_string.Name = "cmb_string"
        Me.cmb_string.Size = New System.Drawing.Size(237, 21)
        Me.cmb_string.TabIndex = 3
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(8, 83)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(167, 13)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "Display format of String variables"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(8, 56)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(152, 13)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "Display format of time variables"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(8, 29)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(156, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Display format of date variables"
        '
        'btn_Close
        '
        Me.btn_Close.Image = Global.NORROTIA.My.Resources.Resources.close
        Me.btn_Close.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Close.Location = New System.Drawing.Point(245, 125)
        Me.btn_Close.Name = "btn_Close"
        Me.btn_Close.Size = New System.Drawing.Size(120, 23)
        Me.btn_Close.TabIndex = 1
        Me.btn_Close.Text = "Close"
        Me.btn_Close.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Wingdings", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Green
        Me.Label1.Location = New System.Drawing.Point(-1, -1)
        Me.Label1.Margin = New System.Windows.Forms.Padding(0, 0, 0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(23, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "P"
        '
        'btn_Save
        '
        Me.btn_Save.BackColor = System.Drawing.Color.Transparent
        Me.btn_Save.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Save.Image = Global.NORROTIA.My.Resources.Resources.save
        Me.btn_Save.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Save.Location = New System.Drawing.Point(119, 125)
        Me.btn_Save.Name = "btn_Save"
        Me.btn_Save.Size = New System.Drawing.Size(120, 23)
        Me.btn_Save.TabIndex = 0
        Me.btn_Save.Text = "Save"
        Me.btn_Save.UseVisualStyleBackColor = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Wingdings", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Green
        Me.Label5.Location = New System.Drawing.Point(-1, -1)
        Me.Label5.Margin = New System.Windows.Forms.Padding(0, 0, 0, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(23, 13)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "P"
        '
        'frm_VariableFormatSetting
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(505, 153)
        Me.Controls.Add(Me.GradientPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_VariableFormatSetting"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.GradientPanel1.ResumeLayout(False)
        Me.GradientPanel1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GradientPanel1 As UIComponents.GradientPanel
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btn_Save As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmb_Date As WebControl.WebCombo
    Friend WithEvents cmb_time As WebControl.WebCombo
    Friend WithEvents cmb_string As WebControl.WebCombo
    Friend WithEvents Label5 As System.Windows.Forms.Label
End Class
