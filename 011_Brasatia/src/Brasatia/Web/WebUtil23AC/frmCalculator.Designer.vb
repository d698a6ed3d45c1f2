Namespace Brasatia.Web.WebUtil23AC
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCalculator
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing Then
			If components IsNot Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(disposing)
	End Sub

	Private components As System.ComponentModel.IContainer

	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.txtData = New System.Windows.Forms.TextBox()
		Me.c7 = New System.Windows.Forms.Button()
		Me.c8 = New System.Windows.Forms.Button()
		Me.c9 = New System.Windows.Forms.Button()
		Me.cDiv = New System.Windows.Forms.Button()
		Me.cMul = New System.Windows.Forms.Button()
		Me.c5 = New System.Windows.Forms.Button()
		Me.c6 = New System.Windows.Forms.Button()
		Me.c4 = New System.Windows.Forms.Button()
		Me.c1 = New System.Windows.Forms.Button()
		Me.cSub = New System.Windows.Forms.Button()
		Me.c2 = New System.Windows.Forms.Button()
		Me.c3 = New System.Windows.Forms.Button()
		Me.cDot = New System.Windows.Forms.Button()
		Me.cPlus = New System.Windows.Forms.Button()
		Me.c0 = New System.Windows.Forms.Button()
		Me.cPer = New System.Windows.Forms.Button()
		Me.SuspendLayout()
		Me.txtData.BackColor = System.Drawing.Color.White
		Me.txtData.Dock = System.Windows.Forms.DockStyle.Fill
		Me.txtData.MaxLength = 1024
		Me.txtData.Name = "txtData"
		Me.txtData.ReadOnly = True
		Me.txtData.Size = New System.Drawing.Size(276, 25)
		Me.txtData.TabIndex = 16
		Me.txtData.TabStop = False
		Me.txtData.Text = ""
		Me.txtData.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.c7.Anchor = System.Windows.Forms.AnchorStyles.None
		Me.c7.Font = New System.Drawing.Font("Arial", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.c7.Location = New System.Drawing.Point(40, 72)
		Me.c7.Name = "c7"
		Me.c7.Size = New System.Drawing.Size(40, 40)
		Me.c7.TabIndex = 0
		Me.c7.TabStop = False
		Me.c7.Text = "7"
		Me.c8.Anchor = System.Windows.Forms.AnchorStyles.None
		Me.c8.Font = New System.Drawing.Font("Arial", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.c8.Location = New System.Drawing.Point(96, 72)
		Me.c8.Name = "c8"
		Me.c8.Size = New System.Drawing.Size(40, 40)
		Me.c8.TabIndex = 1
		Me.c8.TabStop = False
		Me.c8.Text = "8"
		Me.c9.Anchor = System.Windows.Forms.AnchorStyles.None
		Me.c9.Font = New System.Drawing.Font("Arial", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.c9.Location = New System.Drawing.Point(152, 72)
		Me.c9.Name = "c9"
		Me.c9.Size = New System.Drawing.Size(40, 40)
		Me.c9.TabIndex = 2
		Me.c9.TabStop = False
		Me.c9.Text = "9"
		Me.cDiv.Anchor = System.Windows.Forms.AnchorStyles.None
		Me.cDiv.Font = New System.Drawing.Font("Arial", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cDiv.Location = New System.Drawing.Point(208, 72)
		Me.cDiv.Name = "cDiv"
		Me.cDiv.Size = New System.Drawing.Size(40, 40)
		Me.cDiv.TabIndex = 3
		Me.cDiv.TabStop = False
		Me.cDiv.Text = "/"
		Me.cMul.Anchor = System.Windows.Forms.AnchorStyles.None
		Me.cMul.Font = New System.Drawing.Font("Arial", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cMul.Location = New System.Drawing.Point(208, 120)
		Me.cMul.Name = "cMul"
		Me.cMul.Size = New System.Drawing.Size(40, 40)
		Me.cMul.TabIndex = 7
		Me.cMul.TabStop = False
		Me.cMul.Text = "*"
		Me.c5.Anchor = System.Windows.Forms.AnchorStyles.None
		Me.c5.Font = New System.Drawing.Font("Arial", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.c5.Location = New System.Drawing.Point(96, 120)
		Me.c5.Name = "c5"
		Me.c5.Size = New System.Drawing.Size(40, 40)
		Me.c5.TabIndex = 5
		Me.c5.TabStop = False
		Me.c5.Text = "5"
		Me.c6.Anchor = System.Windows.Forms.AnchorStyles.None
		Me.c6.Font = New System.Drawing.Font("Arial", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.c6.Location = New System.Drawing.Point(152, 120)
		Me.c6.Name = "c6"
		Me.c6.Size = New System.Drawing.Size(40, 40)
		Me.c6.TabIndex = 6
		Me.c6.TabStop = False
		Me.c6.Text = "6"
		Me.c4.Anchor = System.Windows.Forms.AnchorStyles.None
		Me.c4.Font = New System.Drawing.Font("Arial", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.c4.Location = New System.Drawing.Point(40, 120)
		Me.c4.Name = "c4"
		Me.c4.Size = New System.Drawing.Size(40, 40)
		Me.c4.TabIndex = 4
		Me.c4.TabStop = False
		Me.c4.Text = "4"
		Me.c1.Anchor = System.Windows.Forms.AnchorStyles.None
		Me.c1.Font = New System.Drawing.Font("Arial", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.c1.Location = New System.Drawing.Point(40, 168)
		Me.c1.Name = "c1"
		Me.c1.Size = New System.Drawing.Size(40, 40)
		Me.c1.TabIndex = 8
		Me.c1.TabStop = False
		Me.c1.Text = "1"
		Me.cSub.Anchor = System.Windows.Forms.AnchorStyles.None
		Me.cSub.Font = New System.Drawing.Font("Arial", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cSub.Location = New System.Drawing.Point(208, 168)
		Me.cSub.Name = "cSub"
		Me.cSub.Size = New System.Drawing.Size(40, 40)
		Me.cSub.TabIndex = 11
		Me.cSub.TabStop = False
		Me.cSub.Text = "-"
		Me.c2.Anchor = System.Windows.Forms.AnchorStyles.None
		Me.c2.Font = New System.Drawing.Font("Arial", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.c2.Location = New System.Drawing.Point(96, 168)
		Me.c2.Name = "c2"
		Me.c2.Size = New System.Drawing.Size(40, 40)
		Me.c2.TabIndex = 9
		Me.c2.TabStop = False
		Me.c2.Text = "2"
		Me.c3.Anchor = System.Windows.Forms.AnchorStyles.None
		Me.c3.Font = New System.Drawing.Font("Arial", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.c3.Location = New System.Drawing.Point(152, 168)
		Me.c3.Name = "c3"
		Me.c3.Size = New System.Drawing.Size(40, 40)
		Me.c3.TabIndex = 10
		Me.c3.TabStop = False
		Me.c3.Text = "3"
		Me.cDot.Anchor = System.Windows.Forms.AnchorStyles.None
		Me.cDot.Font = New System.Drawing.Font("Arial", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cDot.Location = New System.Drawing.Point(40, 216)
		Me.cDot.Name = "cDot"
		Me.cDot.Size = New System.Drawing.Size(40, 40)
		Me.cDot.TabIndex = 12
		Me.cDot.TabStop = False
		Me.cDot.Text = "."
		Me.cPlus.Anchor = System.Windows.Forms.AnchorStyles.None
		Me.cPlus.Font = New System.Drawing.Font("Arial", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cPlus.Location = New System.Drawing.Point(208, 216)
		Me.cPlus.Name = "cPlus"
		Me.cPlus.Size = New System.Drawing.Size(40, 40)
		Me.cPlus.TabIndex = 15
		Me.cPlus.TabStop = False
		Me.cPlus.Text = "+"
		Me.c0.Anchor = System.Windows.Forms.AnchorStyles.None
		Me.c0.Font = New System.Drawing.Font("Arial", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.c0.Location = New System.Drawing.Point(96, 216)
		Me.c0.Name = "c0"
		Me.c0.Size = New System.Drawing.Size(40, 40)
		Me.c0.TabIndex = 13
		Me.c0.TabStop = False
		Me.c0.Text = "0"
		Me.cPer.Anchor = System.Windows.Forms.AnchorStyles.None
		Me.cPer.Font = New System.Drawing.Font("Arial", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cPer.Location = New System.Drawing.Point(152, 216)
		Me.cPer.Name = "cPer"
		Me.cPer.Size = New System.Drawing.Size(40, 40)
		Me.cPer.TabIndex = 14
		Me.cPer.TabStop = False
		Me.cPer.Text = "%"
		Me.AutoScaleBaseSize = New System.Drawing.Size(6, 13)
		Me.ClientSize = New System.Drawing.Size(294, 303)
		Me.ControlBox = True
		Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.c7, Me.txtData, Me.c8, Me.c9, Me.cDiv, Me.cMul, Me.c5, Me.c6, Me.c4, Me.c1, Me.cSub, Me.c2, Me.c3, Me.cDot, Me.cPlus, Me.c0, Me.cPer})
		Me.KeyPreview = True
		Me.Name = "frmCalculator"
		Me.Text = "Calculator "
		Me.ResumeLayout(False)
	End Sub
	Friend WithEvents txtData As System.Windows.Forms.TextBox
	Friend WithEvents c7 As System.Windows.Forms.Button
	Friend WithEvents c8 As System.Windows.Forms.Button
	Friend WithEvents c9 As System.Windows.Forms.Button
	Friend WithEvents cDiv As System.Windows.Forms.Button
	Friend WithEvents cMul As System.Windows.Forms.Button
	Friend WithEvents c5 As System.Windows.Forms.Button
	Friend WithEvents c6 As System.Windows.Forms.Button
	Friend WithEvents c4 As System.Windows.Forms.Button
	Friend WithEvents c1 As System.Windows.Forms.Button
	Friend WithEvents cSub As System.Windows.Forms.Button
	Friend WithEvents c2 As System.Windows.Forms.Button
	Friend WithEvents c3 As System.Windows.Forms.Button
	Friend WithEvents cDot As System.Windows.Forms.Button
	Friend WithEvents cPlus As System.Windows.Forms.Button
	Friend WithEvents c0 As System.Windows.Forms.Button
	Friend WithEvents cPer As System.Windows.Forms.Button
#End Region
End Class
End Namespace
