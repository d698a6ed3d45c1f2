<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_worddoc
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_worddoc))
        Me.GradientPanel1 = New UIComponents.GradientPanel
        Me.Label2 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.btn_upload = New System.Windows.Forms.Button
        Me.txt_doc = New WebControl.WebTextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Lst_Doc = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader
        Me.lblmessage2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.FormCaption1 = New UIComponents.FormCaption
        Me.FormRegionExtenderProvider1 = New UIComponents.FormRegionExtenderProvider(Me.components)
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.DeleteDesignationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.GradientPanel1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GradientPanel1
        '
        Me.GradientPanel1.BackColor = System.Drawing.Color.Transparent
        Me.GradientPanel1.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.GradientPanel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GradientPanel1.Controls.Add(Me.Label2)
        Me.GradientPanel1.Controls.Add(Me.GroupBox2)
        Me.GradientPanel1.Controls.Add(Me.GroupBox1)
        Me.GradientPanel1.Controls.Add(Me.lblmessage2)
        Me.GradientPanel1.Controls.Add(Me.Label1)
        Me.GradientPanel1.CornerType = UIComponents.CornerType.DiagonalBottomRight
        Me.GradientPanel1.Gradient.End = System.Drawing.Color.White
        Me.GradientPanel1.Gradient.Start = System.Drawing.Color.Silver
        Me.GradientPanel1.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.GradientPanel1.Location = New System.Drawing.Point(2, 154)
        Me.GradientPanel1.Name = "GradientPanel1"
        Me.GradientPanel1.Size = New System.Drawing.Size(519, 219)
        Me.GradientPanel1.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Maroon
        Me.Label2.Location = New System.Drawing.Point(27, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(49, 15)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Label2"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.btn_upload)
        Me.GroupBox2.Controls.Add(Me.txt_doc)
        Me.GroupBox2.Location = New System.Drawing.Point(7, 162)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(502, 44)
        Me.GroupBox2.TabIndex = 12
        Me.GroupBox2.TabStop = False
        '
        'btn_upload
        '
        Me.btn_upload.Location = New System.Drawing.Point(425, 11)
        Me.btn_upload.Name = "btn_upload"
        Me.btn_upload.Size = New System.Drawing.Size(64, 23)
        Me.btn_upload.TabIndex = 1
        Me.btn_upload.Text = "Upload"
        Me.btn_upload.UseVisualStyleBackColor = True
        '
        'txt_doc
        '
        Me.txt_doc.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.Off
        Me.txt_doc.BackColor = System.Drawing.Color.White
        Me.txt_doc.Backcolor1 = System.Drawing.Color.White
        Me.txt_doc.ConnectToListView = False
        Me.txt_doc.CustomInputTypeString = Nothing
        Me.txt_doc.EnterColor = System.Drawing.Color.White
        Me.txt_doc.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_doc.EnterForeColor = System.Drawing.Color.Black
        Me.txt_doc.ForeColor = System.Drawing.Color.Black
        Me.txt_doc.HelpString = ""
        Me.txt_doc.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.Alphabet
        Me.txt_doc.IsValidated = False
        Me.txt_doc.LeaveColor = System.Drawing.Color.White
        Me.txt_doc.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_doc.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_doc.ListView = Nothing
        Me.txt_doc.Location = New System.Drawing.Point(6, 13)
        Me.txt_doc.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_doc.MandatoryField = False
        Me.txt_doc.Max = CType(0, Double)
        Me.txt_doc.Min = CType(0, Double)
        Me.txt_doc.Name = "txt_doc"
        Me.txt_doc.OnEnterBackMoveFocus = False
        Me.txt_doc.OnLeftRightMoveFocus = False
        Me.txt_doc.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.NonNegativeAmt
        Me.txt_doc.RegularExpression = Nothing
        Me.txt_doc.RegularExpressionErrorMessage = Nothing
        Me.txt_doc.SearchColumnIndex = 0
        Me.txt_doc.ShowHelp = False
        Me.txt_doc.ShowMessage = False
        Me.txt_doc.Size = New System.Drawing.Size(413, 22)
        Me.txt_doc.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Lst_Doc)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 30)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(502, 125)
        Me.GroupBox1.TabIndex = 5
        Me.GroupBox1.TabStop = False
        '
        'Lst_Doc
        '
        Me.Lst_Doc.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader4, Me.ColumnHeader2, Me.ColumnHeader5})
        Me.Lst_Doc.FullRowSelect = True
        Me.Lst_Doc.Location = New System.Drawing.Point(6, 9)
        Me.Lst_Doc.Name = "Lst_Doc"
        Me.Lst_Doc.Size = New System.Drawing.Size(481, 107)
        Me.Lst_Doc.TabIndex = 0
        Me.Lst_Doc.UseCompatibleStateImageBehavior = False
        Me.Lst_Doc.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Name of Document"
        Me.ColumnHeader1.Width = 238
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Id"
        Me.ColumnHeader4.Width = 0
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Document location"
        Me.ColumnHeader2.Width = 74
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "Contents"
        Me.ColumnHeader5.Width = 151
        '
        'lblmessage2
        '
        Me.lblmessage2.AutoSize = True
        Me.lblmessage2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblmessage2.ForeColor = System.Drawing.Color.Red
        Me.lblmessage2.Location = New System.Drawing.Point(16, 8)
        Me.lblmessage2.Name = "lblmessage2"
        Me.lblmessage2.Size = New System.Drawing.Size(49, 15)
        Me.lblmessage2.TabIndex = 4
        Me.lblmessage2.Text = "Label2"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label1.Location = New System.Drawing.Point(7, 154)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(49, 13)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "Label3"
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "frm_worddoc")
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'FormCaption1
        '
        Me.FormCaption1.BackColor = System.Drawing.SystemColors.Control
        Me.FormCaption1.ControlBox = False
        Me.FormCaption1.Location = New System.Drawing.Point(2, 7)
        Me.FormCaption1.MaximizeBox = False
        Me.FormCaption1.MinimizeBox = False
        Me.FormCaption1.Name = "FormCaption1"
        Me.FormCaption1.Size = New System.Drawing.Size(375, 22)
        Me.FormCaption1.TabIndex = 9
        '
        'FormRegionExtenderProvider1
        '
        Me.FormRegionExtenderProvider1.Form = Me
        Me.FormRegionExtenderProvider1.ShowFormAsRegion = False
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DeleteDesignationToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(112, 26)
        '
        'DeleteDesignationToolStripMenuItem
        '
        Me.DeleteDesignationToolStripMenuItem.Image = Global.NORROTIA.My.Resources.Resources.delete
        Me.DeleteDesignationToolStripMenuItem.Name = "DeleteDesignationToolStripMenuItem"
        Me.DeleteDesignationToolStripMenuItem.Size = New System.Drawing.Size(111, 22)
        Me.DeleteDesignationToolStripMenuItem.Text = "Delete"
        '
        'Frm_worddoc
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(521, 374)
        Me.Controls.Add(Me.FormCaption1)
        Me.Controls.Add(Me.GradientPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "Frm_worddoc"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Label3"
        Me.GradientPanel1.ResumeLayout(False)
        Me.GradientPanel1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GradientPanel1 As UIComponents.GradientPanel
    Friend WithEvents lblmessage2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents btn_upload As System.Windows.Forms.Button
    Friend WithEvents txt_doc As WebControl.WebTextBox
    Friend WithEvents Lst_Doc As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents FormCaption1 As UIComponents.FormCaption
    Friend WithEvents FormRegionExtenderProvider1 As UIComponents.FormRegionExtenderProvider
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents DeleteDesignationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
