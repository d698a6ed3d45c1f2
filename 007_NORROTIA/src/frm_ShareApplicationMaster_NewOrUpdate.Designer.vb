<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_ShareApplicationMaster_NewOrUpdate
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_ShareApplicationMaster_NewOrUpdate))
        Me.GradientPanel1 = New UIComponents.GradientPanel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.listShareApplicationMaster = New System.Windows.Forms.ListView()
        Me.Id = New System.Windows.Forms.ColumnHeader()
        Me.FirstApplicantName = New System.Windows.Forms.ColumnHeader()
        Me.TypeofShare = New System.Windows.Forms.ColumnHeader()
        Me.CategoryofShare = New System.Windows.Forms.ColumnHeader()
        Me.ShareApplied = New System.Windows.Forms.ColumnHeader()
        Me.ApplcationDate = New System.Windows.Forms.ColumnHeader()
        Me.CIN = New System.Windows.Forms.ColumnHeader()
        Me.btn_update = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btn_Close = New WebControl.WebButton()
        Me.btn_New = New WebControl.WebButton()
        Me.GradientPanel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GradientPanel1
        '
        Me.GradientPanel1.BackColor = System.Drawing.Color.Transparent
        Me.GradientPanel1.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.GradientPanel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GradientPanel1.Controls.Add(Me.Label7)
        Me.GradientPanel1.Controls.Add(Me.GroupBox1)
        Me.GradientPanel1.Controls.Add(Me.btn_update)
        Me.GradientPanel1.Controls.Add(Me.Label2)
        Me.GradientPanel1.Controls.Add(Me.btn_Close)
        Me.GradientPanel1.Controls.Add(Me.btn_New)
        Me.GradientPanel1.CornerType = UIComponents.CornerType.SharpCorner
        Me.GradientPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GradientPanel1.Gradient.End = System.Drawing.Color.White
        Me.GradientPanel1.Gradient.Start = System.Drawing.Color.Silver
        Me.GradientPanel1.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal
        Me.GradientPanel1.Location = New System.Drawing.Point(0, 0)
        Me.GradientPanel1.Name = "GradientPanel1"
        Me.GradientPanel1.Size = New System.Drawing.Size(993, 542)
        Me.GradientPanel1.TabIndex = 2
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Maroon
        Me.Label7.Location = New System.Drawing.Point(11, 15)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(209, 19)
        Me.Label7.TabIndex = 12
        Me.Label7.Tag = ""
        Me.Label7.Text = "List of Share Application Form"
        Me.Label7.Visible = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.listShareApplicationMaster)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 79)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(979, 411)
        Me.GroupBox1.TabIndex = 5
        Me.GroupBox1.TabStop = False
        '
        'listShareApplicationMaster
        '
        Me.listShareApplicationMaster.AutoArrange = False
        Me.listShareApplicationMaster.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.Id, Me.FirstApplicantName, Me.TypeofShare, Me.CategoryofShare, Me.ShareApplied, Me.ApplcationDate, Me.CIN})
        Me.listShareApplicationMaster.FullRowSelect = True
        Me.listShareApplicationMaster.Location = New System.Drawing.Point(8, 19)
        Me.listShareApplicationMaster.MultiSelect = False
        Me.listShareApplicationMaster.Name = "listShareApplicationMaster"
        Me.listShareApplicationMaster.Size = New System.Drawing.Size(963, 385)
        Me.listShareApplicationMaster.TabIndex = 2
        Me.listShareApplicationMaster.UseCompatibleStateImageBehavior = False
        Me.listShareApplicationMaster.View = System.Windows.Forms.View.Details
        '
        'Id
        '
        Me.Id.Text = ""
        Me.Id.Width = 0
        '
        'FirstApplicantName
        '
        Me.FirstApplicantName.Text = "Appl. Date"
        Me.FirstApplicantName.Width = 23
        '
        'TypeofShare
        '
        Me.TypeofShare.Text = "Appl. No."
        Me.TypeofShare.Width = 115
        '
        'CategoryofShare
        '
        Me.CategoryofShare.Text = "CIN"
        Me.CategoryofShare.Width = 99
        '
        'ShareApplied
        '
        Me.ShareApplied.Text = "Share Type"
        Me.ShareApplied.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ShareApplied.Width = 28
        '
        'ApplcationDate
        '
        Me.ApplcationDate.Text = "Share Category"
        Me.ApplcationDate.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ApplcationDate.Width = 41
        '
        'CIN
        '
        Me.CIN.Text = "No. of Share Applied"
        Me.CIN.Width = 109
        '
        'btn_update
        '
        Me.btn_update.Image = Global.NORROTIA.My.Resources.Resources.EditDoc
        Me.btn_update.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.btn_update.Location = New System.Drawing.Point(736, 492)
        Me.btn_update.Name = "btn_update"
        Me.btn_update.Size = New System.Drawing.Size(115, 37)
        Me.btn_update.TabIndex = 3
        Me.btn_update.Text = "Edit"
        Me.btn_update.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Green
        Me.Label2.Location = New System.Drawing.Point(468, 21)
        Me.Label2.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(314, 22)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "SHARE APPLICATION FORM"
        '
        'btn_Close
        '
        Me.btn_Close.cuteColor1 = System.Drawing.Color.LightGray
        Me.btn_Close.cuteColor2 = System.Drawing.Color.DarkGray
        Me.btn_Close.cuteFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold)
        Me.btn_Close.cuteTransParent1 = 35
        Me.btn_Close.cuteTransParent2 = 255
        Me.btn_Close.Image = Global.NORROTIA.My.Resources.Resources.close
        Me.btn_Close.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.btn_Close.Location = New System.Drawing.Point(869, 492)
        Me.btn_Close.Name = "btn_Close"
        Me.btn_Close.Size = New System.Drawing.Size(116, 36)
        Me.btn_Close.TabIndex = 21
        Me.btn_Close.Text = "Close"
        Me.btn_Close.UseVisualStyleBackColor = True
        '
        'btn_New
        '
        Me.btn_New.cuteColor1 = System.Drawing.Color.LightGray
        Me.btn_New.cuteColor2 = System.Drawing.Color.DarkGray
        Me.btn_New.cuteFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold)
        Me.btn_New.cuteTransParent1 = 35
        Me.btn_New.cuteTransParent2 = 255
        Me.btn_New.Image = Global.NORROTIA.My.Resources.Resources.NewDoc
        Me.btn_New.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.btn_New.Location = New System.Drawing.Point(616, 492)
        Me.btn_New.Name = "btn_New"
        Me.btn_New.Size = New System.Drawing.Size(116, 37)
        Me.btn_New.TabIndex = 20
        Me.btn_New.Text = "New"
        Me.btn_New.UseVisualStyleBackColor = True
        '
        'frm_ShareApplicationMaster_NewOrUpdate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(993, 542)
        Me.Controls.Add(Me.GradientPanel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frm_ShareApplicationMaster_NewOrUpdate"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "List of Share Application Master"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.GradientPanel1.ResumeLayout(False)
        Me.GradientPanel1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GradientPanel1 As UIComponents.GradientPanel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents listShareApplicationMaster As System.Windows.Forms.ListView
    Friend WithEvents FirstApplicantName As System.Windows.Forms.ColumnHeader
    Friend WithEvents ApplcationDate As System.Windows.Forms.ColumnHeader
    Friend WithEvents Id As System.Windows.Forms.ColumnHeader
    Friend WithEvents CIN As System.Windows.Forms.ColumnHeader
    Friend WithEvents TypeofShare As System.Windows.Forms.ColumnHeader
    Friend WithEvents CategoryofShare As System.Windows.Forms.ColumnHeader
    Friend WithEvents ShareApplied As System.Windows.Forms.ColumnHeader
    Friend WithEvents btn_update As System.Windows.Forms.Button
    Friend WithEvents btn_Close As WebControl.WebButton
    Friend WithEvents btn_New As WebControl.WebButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
End Class
