<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_CurrYearColm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing Then
                If components IsNot Nothing Then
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
        Dim ToolTip1 As Brasatia.Web.WebUtil23AC.WebBaloonTTip = New Brasatia.Web.WebUtil23AC.WebBaloonTTip
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_CurrYearColm))
        Me.GradientPanel2 = New UIComponents.GradientPanel
        Me.FormCaption1 = New UIComponents.FormCaption
        Me.Button1 = New System.Windows.Forms.Button
        Me.txt_colnum = New Brasatia.Web.WebUtil23AC.WebTextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.FormRegionExtenderProvider1 = New UIComponents.FormRegionExtenderProvider(Me.components)
        Me.sheet = New AxMicrosoft.Office.Interop.Owc11.AxSpreadsheet
        Me.GradientPanel2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.sheet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GradientPanel2
        '
        Me.GradientPanel2.BackColor = System.Drawing.Color.Transparent
        Me.GradientPanel2.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.GradientPanel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GradientPanel2.Controls.Add(Me.Button1)
        Me.GradientPanel2.Controls.Add(Me.txt_colnum)
        Me.GradientPanel2.Controls.Add(Me.Label2)
        Me.GradientPanel2.Controls.Add(Me.Label1)
        Me.GradientPanel2.Controls.Add(Me.GroupBox1)
        Me.GradientPanel2.CornerType = UIComponents.CornerType.Square
        Me.GradientPanel2.Gradient.End = System.Drawing.Color.White
        Me.GradientPanel2.Gradient.Start = System.Drawing.Color.Silver
        Me.GradientPanel2.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GradientPanel2.Location = New System.Drawing.Point(0, 30)
        Me.GradientPanel2.Name = "GradientPanel2"
        Me.GradientPanel2.Size = New System.Drawing.Size(416, 259)
        Me.GradientPanel2.TabIndex = 3
        '
        'FormCaption1
        '
        Me.FormCaption1.BackColor = System.Drawing.SystemColors.Control
        Me.FormCaption1.ControlBox = True
        Me.FormCaption1.Location = New System.Drawing.Point(344, 8)
        Me.FormCaption1.MaximizeBox = True
        Me.FormCaption1.MinimizeBox = True
        Me.FormCaption1.Name = "FormCaption1"
        Me.FormCaption1.Size = New System.Drawing.Size(56, 24)
        Me.FormCaption1.TabIndex = 5
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Verdana", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Image = Global.NORROTIA.My.Resources.Resources._Select
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(8, 8)
        Me.Button1.Name = "btn_Sel"
        Me.Button1.Size = New System.Drawing.Size(104, 24)
        Me.Button1.TabIndex = 3
        Me.Button1.Text = "Selects Columns"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'txt_colnum
        '
        Me.txt_colnum.BackColor = System.Drawing.Color.White
        Me.txt_colnum.Backcolor1 = System.Drawing.Color.White
        ToolTip1.BackColor = 14744317
        ToolTip1.Centered = False
        ToolTip1.DelayTime = 2000
        ToolTip1.ForeColor = 0
        ToolTip1.Icon = Brasatia.Web.WebUtil23AC.WebBaloonTTip.IconTypeEnum.Info
        ToolTip1.PopupOnDemand = False
        ToolTip1.Style = Brasatia.Web.WebUtil23AC.WebBaloonTTip.StyleEnum.Default
        ToolTip1.TipFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        ToolTip1.TipText = Nothing
        ToolTip1.Title = Nothing
        ToolTip1.VisibleTime = 5000
        Me.txt_colnum.BaloonToolTip = ToolTip1
        Me.txt_colnum.Centered = False
        Me.txt_colnum.DecimalPlace = CType(2, Short)
        Me.txt_colnum.EnterColor = System.Drawing.Color.White
        Me.txt_colnum.EnterForeColor = System.Drawing.Color.Black
        Me.txt_colnum.ForeColor = System.Drawing.Color.Black
        Me.txt_colnum.LeaveColor = System.Drawing.Color.White
        Me.txt_colnum.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_colnum.ListView = Nothing
        Me.txt_colnum.Location = New System.Drawing.Point(168, 16)
        Me.txt_colnum.Max = 90000000000.0R
        Me.txt_colnum.Min = -90000000000.0R
        Me.txt_colnum.Name = "txt_colnum"
        Me.txt_colnum.NumericOnly = False
        Me.txt_colnum.SearchColumnIndex = 0
        Me.txt_colnum.Size = New System.Drawing.Size(48, 24)
        Me.txt_colnum.StringFormat = Brasatia.Web.WebUtil23AC.WebString.StringCase.Upper
        Me.txt_colnum.TabIndex = 0
        Me.txt_colnum.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txt_colnum.ToolTipBackColor = System.Drawing.Color.LightYellow
        Me.txt_colnum.ToolTipDelayTime = 2000
        Me.txt_colnum.ToolTipFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.txt_colnum.ToolTipForeColor = System.Drawing.Color.Black
        Me.txt_colnum.ToolTipIconType = Brasatia.Web.WebUtil23AC.WebBaloonTTip.IconTypeEnum.Info
        Me.txt_colnum.ToolTipStyle = Brasatia.Web.WebUtil23AC.WebBaloonTTip.StyleEnum.Default
        Me.txt_colnum.ToolTipVisibleTime = 5000
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Green
        Me.Label2.Location = New System.Drawing.Point(304, 16)
        Me.Label2.Name = "txt_col"
        Me.Label2.Size = New System.Drawing.Size(5, 19)
        Me.Label2.TabIndex = 4
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(256, 24)
        Me.Label1.Name = "lbl_colNum"
        Me.Label1.Size = New System.Drawing.Size(40, 13)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Column"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.sheet)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 56)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(400, 184)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        '
        'FormRegionExtenderProvider1
        '
        Me.FormRegionExtenderProvider1.Form = Me
        Me.FormRegionExtenderProvider1.ShowFormAsRegion = False
        '
        'sheet
        '
        Me.sheet.DataSource = Nothing
        Me.sheet.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sheet.Enabled = True
        Me.sheet.Location = New System.Drawing.Point(3, 17)
        Me.sheet.Name = "sheet"
        Me.sheet.OcxState = CType(resources.GetObject("sheet.OcxState"), System.Windows.Forms.AxHost.State)
        Me.sheet.Size = New System.Drawing.Size(394, 164)
        Me.sheet.TabIndex = 0
        '
        'Frm_CurrYearColm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(400, 294)
        Me.Controls.Add(Me.FormCaption1)
        Me.Controls.Add(Me.GradientPanel2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = "Frm_CurrYearColm"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.GradientPanel2.ResumeLayout(False)
        Me.GradientPanel2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.sheet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GradientPanel2 As UIComponents.GradientPanel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents txt_colnum As Brasatia.Web.WebUtil23AC.WebTextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents sheet As AxMicrosoft.Office.Interop.Owc11.AxSpreadsheet
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents FormCaption1 As UIComponents.FormCaption
    Friend WithEvents FormRegionExtenderProvider1 As UIComponents.FormRegionExtenderProvider
End Class
