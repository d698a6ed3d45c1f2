<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Designationmas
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
        Me.components = New System.ComponentModel.Container
        Me.txt_Desiname = New WebControl.WebTextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.GradientPanel1 = New UIComponents.GradientPanel
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.lst_designation = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.btn_clear = New System.Windows.Forms.Button
        Me.btn_add = New System.Windows.Forms.Button
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.DeleteDesignationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FormCaption1 = New UIComponents.FormCaption
        Me.FormRegionExtenderProvider1 = New UIComponents.FormRegionExtenderProvider(Me.components)
        Me.bkw_loadData = New System.ComponentModel.BackgroundWorker
        Me.GradientPanel1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'txt_Desiname
        '
        Me.txt_Desiname.AutoFormat = CType(512, WebControl.WebTextBox.AUTOFORMAT_SETTINGS)
        Me.txt_Desiname.BackColor = System.Drawing.Color.White
        Me.txt_Desiname.Backcolor1 = System.Drawing.Color.White
        Me.txt_Desiname.ConnectToListView = True
        Me.txt_Desiname.CustomInputTypeString = Nothing
        Me.txt_Desiname.EnterColor = System.Drawing.Color.White
        Me.txt_Desiname.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_Desiname.EnterForeColor = System.Drawing.Color.Black
        Me.txt_Desiname.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Desiname.ForeColor = System.Drawing.Color.Black
        Me.txt_Desiname.HelpString = ""
        Me.txt_Desiname.InputType = CType(0, WebControl.WebTextBox.INPUTTYPES_SETTINGS)
        Me.txt_Desiname.IsValidated = True
        Me.txt_Desiname.LeaveColor = System.Drawing.Color.White
        Me.txt_Desiname.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_Desiname.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_Desiname.ListView = Nothing
        Me.txt_Desiname.Location = New System.Drawing.Point(130, 17)
        Me.txt_Desiname.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_Desiname.MandatoryField = True
        Me.txt_Desiname.Max = 0
        Me.txt_Desiname.Min = 0
        Me.txt_Desiname.Name = "txt_Desiname"
        Me.txt_Desiname.OnEnterBackMoveFocus = True
        Me.txt_Desiname.OnLeftRightMoveFocus = True
        Me.txt_Desiname.Precision = CType(0, WebControl.WebTextBox.PRECISION_SETTINGS)
        Me.txt_Desiname.RegularExpression = Nothing
        Me.txt_Desiname.RegularExpressionErrorMessage = Nothing
        Me.txt_Desiname.SearchColumnIndex = 0
        Me.txt_Desiname.ShowHelp = True
        Me.txt_Desiname.ShowMessage = True
        Me.txt_Desiname.Size = New System.Drawing.Size(290, 22)
        Me.txt_Desiname.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(15, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(110, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Designation"
        '
        'GradientPanel1
        '
        Me.GradientPanel1.BackColor = System.Drawing.Color.Transparent
        Me.GradientPanel1.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.GradientPanel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GradientPanel1.Controls.Add(Me.Label2)
        Me.GradientPanel1.Controls.Add(Me.Label20)
        Me.GradientPanel1.Controls.Add(Me.GroupBox2)
        Me.GradientPanel1.Controls.Add(Me.GroupBox1)
        Me.GradientPanel1.CornerType = UIComponents.CornerType.Rectangle
        Me.GradientPanel1.Gradient.End = System.Drawing.Color.White
        Me.GradientPanel1.Gradient.Start = System.Drawing.Color.Silver
        Me.GradientPanel1.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal
        Me.GradientPanel1.Location = New System.Drawing.Point(0, 27)
        Me.GradientPanel1.Name = "GradientPanel1"
        Me.GradientPanel1.Size = New System.Drawing.Size(720, 418)
        Me.GradientPanel1.TabIndex = 9
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Green
        Me.Label2.Location = New System.Drawing.Point(16, 50)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(91, 13)
        Me.Label2.TabIndex = 19
        Me.Label2.Text = "Designation"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Maroon
        Me.Label20.Location = New System.Drawing.Point(6, 4)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(114, 13)
        Me.Label20.TabIndex = 17
        Me.Label20.Tag = "Verdana,8.25,Regular,Point,0"
        Me.Label20.Text = "Search Designation"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.lst_designation)
        Me.GroupBox2.Location = New System.Drawing.Point(5, 64)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(708, 330)
        Me.GroupBox2.TabIndex = 18
        Me.GroupBox2.TabStop = False
        '
        'lst_designation
        '
        Me.lst_designation.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader4, Me.ColumnHeader2, Me.ColumnHeader3})
        Me.lst_designation.FullRowSelect = True
        Me.lst_designation.Location = New System.Drawing.Point(2, 9)
        Me.lst_designation.Name = "lst_designation"
        Me.lst_designation.Size = New System.Drawing.Size(702, 317)
        Me.lst_designation.TabIndex = 0
        Me.lst_designation.UseCompatibleStateImageBehavior = False
        Me.lst_designation.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Designation Name"
        Me.ColumnHeader1.Width = 250
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Designation Code"
        Me.ColumnHeader4.Width = 259
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Designation"
        Me.ColumnHeader2.Width = 300
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Created By"
        Me.ColumnHeader3.Width = 300
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btn_clear)
        Me.GroupBox1.Controls.Add(Me.btn_add)
        Me.GroupBox1.Controls.Add(Me.txt_Desiname)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(5, 5)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(708, 43)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'btn_clear
        '
        Me.btn_clear.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_clear.Image = Global.NORROTIA.My.Resources.Resources.NewDoc
        Me.btn_clear.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_clear.Location = New System.Drawing.Point(430, 15)
        Me.btn_clear.Name = "btn_clear"
        Me.btn_clear.Size = New System.Drawing.Size(82, 25)
        Me.btn_clear.TabIndex = 3
        Me.btn_clear.Text = "New  "
        Me.btn_clear.UseVisualStyleBackColor = True
        '
        'btn_add
        '
        Me.btn_add.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_add.Image = Global.NORROTIA.My.Resources.Resources.save
        Me.btn_add.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_add.Location = New System.Drawing.Point(520, 15)
        Me.btn_add.Name = "btn_add"
        Me.btn_add.Size = New System.Drawing.Size(80, 25)
        Me.btn_add.TabIndex = 1
        Me.btn_add.Text = "Save"
        Me.btn_add.UseVisualStyleBackColor = True
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DeleteDesignationToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(215, 26)
        '
        'DeleteDesignationToolStripMenuItem
        '
        Me.DeleteDesignationToolStripMenuItem.Image = Global.NORROTIA.My.Resources.Resources.delete
        Me.DeleteDesignationToolStripMenuItem.Name = "DeleteDesignationToolStripMenuItem"
        Me.DeleteDesignationToolStripMenuItem.Size = New System.Drawing.Size(214, 22)
        Me.DeleteDesignationToolStripMenuItem.Text = "Delete Designation"
        '
        'FormCaption1
        '
        Me.FormCaption1.BackColor = System.Drawing.SystemColors.Control
        Me.FormCaption1.ControlBox = True
        Me.FormCaption1.Location = New System.Drawing.Point(0, 0)
        Me.FormCaption1.MaximizeBox = True
        Me.FormCaption1.MinimizeBox = True
        Me.FormCaption1.Name = "FormCaption1"
        Me.FormCaption1.Size = New System.Drawing.Size(720, 24)
        Me.FormCaption1.TabIndex = 8
        '
        'FormRegionExtenderProvider1
        '
        Me.FormRegionExtenderProvider1.Form = Me
        Me.FormRegionExtenderProvider1.ShowFormAsRegion = False
        '
        'bkw_loadData
        '
        Me.bkw_loadData.WorkerSupportsCancellation = True
        '
        'Frm_Designationmas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(721, 442)
        Me.Controls.Add(Me.FormCaption1)
        Me.Controls.Add(Me.GradientPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = "Frm_Designationmas"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Designation"
        Me.GradientPanel1.ResumeLayout(False)
        Me.GradientPanel1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txt_Desiname As WebControl.WebTextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GradientPanel1 As UIComponents.GradientPanel
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents lst_designation As System.Windows.Forms.ListView
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents btn_add As System.Windows.Forms.Button
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents FormCaption1 As UIComponents.FormCaption
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents FormRegionExtenderProvider1 As UIComponents.FormRegionExtenderProvider
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents DeleteDesignationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents bkw_loadData As System.ComponentModel.BackgroundWorker
    Friend WithEvents btn_clear As System.Windows.Forms.Button
End Class
