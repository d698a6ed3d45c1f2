<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Panelleft
    Inherits WeifenLuo.WinFormsUI.DockContent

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
        Me.components = New System.ComponentModel.Container
        Me.GradientPanel1 = New UIComponents.GradientPanel
        Me.Label2 = New System.Windows.Forms.Label
        Me.btn_Close = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.trv_temp = New System.Windows.Forms.TreeView
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.AddProductToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AddResolutionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DeleteItemToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.addsubResolution = New System.Windows.Forms.ToolStripMenuItem
        Me.RenameItemToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.GradientPanel1.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GradientPanel1
        '
        Me.GradientPanel1.BackColor = System.Drawing.Color.Transparent
        Me.GradientPanel1.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.GradientPanel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GradientPanel1.Controls.Add(Me.Label2)
        Me.GradientPanel1.Controls.Add(Me.btn_Close)
        Me.GradientPanel1.Controls.Add(Me.Label1)
        Me.GradientPanel1.Controls.Add(Me.trv_temp)
        Me.GradientPanel1.CornerType = UIComponents.CornerType.Rect
        Me.GradientPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GradientPanel1.Gradient.End = System.Drawing.Color.White
        Me.GradientPanel1.Gradient.Start = System.Drawing.Color.Silver
        Me.GradientPanel1.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal
        Me.GradientPanel1.Location = New System.Drawing.Point(0, 0)
        Me.GradientPanel1.Name = "GradientPanel1"
        Me.GradientPanel1.Size = New System.Drawing.Size(211, 610)
        Me.GradientPanel1.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Maroon
        Me.Label2.Location = New System.Drawing.Point(0, 0)
        Me.Label2.Margin = New System.Windows.Forms.Padding(3, 3, 3, 3)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(190, 17)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Resolution Creator"
        '
        'btn_Close
        '
        Me.btn_Close.Image = Global.NORROTIA.My.Resources.close
        Me.btn_Close.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Close.Location = New System.Drawing.Point(185, -1)
        Me.btn_Close.Name = "btn_Close"
        Me.btn_Close.Size = New System.Drawing.Size(27, 22)
        Me.btn_Close.TabIndex = 4
        Me.btn_Close.Text = "x"
        Me.btn_Close.UseVisualStyleBackColor = False
        Me.btn_Close.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.ForestGreen
        Me.Label1.Location = New System.Drawing.Point(0, 17)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(209, 17)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Resolution Structure Incidence"
        '
        'trv_temp
        '
        Me.trv_temp.AllowDrop = True
        Me.trv_temp.Location = New System.Drawing.Point(0, 34)
        Me.trv_temp.Name = "trv_temp"
        Me.trv_temp.ShowNodeToolTips = True
        Me.trv_temp.ShowRootLines = False
        Me.trv_temp.Size = New System.Drawing.Size(209, 574)
        Me.trv_temp.TabIndex = 0
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddProductToolStripMenuItem, Me.AddResolutionToolStripMenuItem, Me.DeleteItemToolStripMenuItem, Me.addsubResolution, Me.RenameItemToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(220, 120)
        '
        'AddProductToolStripMenuItem
        '
        Me.AddProductToolStripMenuItem.Image = Global.NORROTIA.My.Resources.add_file
        Me.AddProductToolStripMenuItem.Name = "AddProductToolStripMenuItem"
        Me.AddProductToolStripMenuItem.Size = New System.Drawing.Size(219, 22)
        Me.AddProductToolStripMenuItem.Text = "Add Description"
        '
        'AddResolutionToolStripMenuItem
        '
        Me.AddResolutionToolStripMenuItem.Image = Global.NORROTIA.My.Resources.add_file
        Me.AddResolutionToolStripMenuItem.Name = "AddResolutionToolStripMenuItem"
        Me.AddResolutionToolStripMenuItem.Size = New System.Drawing.Size(219, 22)
        Me.AddResolutionToolStripMenuItem.Text = "Add Resolution"
        '
        'DeleteItemToolStripMenuItem
        '
        Me.DeleteItemToolStripMenuItem.Image = Global.NORROTIA.My.Resources.delete
        Me.DeleteItemToolStripMenuItem.Name = "DeleteItemToolStripMenuItem"
        Me.DeleteItemToolStripMenuItem.Size = New System.Drawing.Size(219, 22)
        Me.DeleteItemToolStripMenuItem.Text = "Delete Item"
        '
        'addsubResolution
        '
        Me.addsubResolution.Image = Global.NORROTIA.My.Resources.add_file
        Me.addsubResolution.Name = "addsubResolution"
        Me.addsubResolution.Size = New System.Drawing.Size(219, 22)
        Me.addsubResolution.Text = "Add Subresolution"
        Me.addsubResolution.Visible = False
        '
        'RenameItemToolStripMenuItem
        '
        Me.RenameItemToolStripMenuItem.Image = Global.NORROTIA.My.Resources.EditDoc
        Me.RenameItemToolStripMenuItem.Name = "RenameItemToolStripMenuItem"
        Me.RenameItemToolStripMenuItem.Size = New System.Drawing.Size(219, 22)
        Me.RenameItemToolStripMenuItem.Text = "Rename Item"
        '
        'frm_Panelleft
        '
        Me.AllowDrop = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.ClientSize = New System.Drawing.Size(211, 610)
        Me.Controls.Add(Me.GradientPanel1)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Panelleft"
        Me.ShowHint = WeifenLuo.WinFormsUI.DockState.DockLeftAutoHide
        Me.TabText = "Resolution Structure Incidence"
        Me.Text = "Resolution Structure Incidence"
        Me.GradientPanel1.ResumeLayout(False)
        Me.GradientPanel1.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents trv_temp As System.Windows.Forms.TreeView
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents AddProductToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddResolutionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteItemToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GradientPanel1 As UIComponents.GradientPanel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    Friend WithEvents addsubResolution As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents RenameItemToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
