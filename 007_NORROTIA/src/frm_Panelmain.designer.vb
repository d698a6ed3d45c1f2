<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Panelmain
    Inherits WeifenLuo.WinFormsUI.DockContent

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

    Friend WithEvents tbcDocsCont As System.Windows.Forms.TabControl
    Friend WithEvents tbDoc1 As System.Windows.Forms.TabPage
    Friend WithEvents tbDoc2 As System.Windows.Forms.TabPage
    Friend WithEvents tbDoc3 As System.Windows.Forms.TabPage
    Friend WithEvents tbDoc4 As System.Windows.Forms.TabPage

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Panelmain))
        Me.tbcDocsCont = New System.Windows.Forms.TabControl
        Me.tbDoc4 = New System.Windows.Forms.TabPage
        Me.axFrameDManProcess1_doc = New AxDSOFramer.AxFramerControl
        Me.tbDoc1 = New System.Windows.Forms.TabPage
        Me.axFrameDManProcess1_edit = New AxDSOFramer.AxFramerControl
        Me.tbDoc2 = New System.Windows.Forms.TabPage
        Me.axFrameDManProcess2_edit = New AxDSOFramer.AxFramerControl
        Me.tbDoc3 = New System.Windows.Forms.TabPage
        Me.axFrameDManProcess2_doc = New AxDSOFramer.AxFramerControl
        Me.bkw_Search = New System.ComponentModel.BackgroundWorker
        Me.tmr_Search = New System.Windows.Forms.Timer(Me.components)
        Me.tbDoc4.SuspendLayout()
        CType(Me.axFrameDManProcess1_doc, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbDoc1.SuspendLayout()
        CType(Me.axFrameDManProcess1_edit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbDoc2.SuspendLayout()
        CType(Me.axFrameDManProcess2_edit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbDoc3.SuspendLayout()
        CType(Me.axFrameDManProcess2_doc, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tbcDocsCont
        '
        Me.tbcDocsCont.AllowDrop = True
        Me.tbcDocsCont.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbcDocsCont.Location = New System.Drawing.Point(0, 0)
        Me.tbcDocsCont.Name = "tbcDocsCont"
        Me.tbcDocsCont.SelectedIndex = 0
        Me.tbcDocsCont.Size = New System.Drawing.Size(768, 664)
        Me.tbcDocsCont.TabIndex = 0
        '
        'tbDoc4
        '
        Me.tbDoc4.Controls.Add(Me.axFrameDManProcess1_doc)
        Me.tbDoc4.Location = New System.Drawing.Point(4, 22)
        Me.tbDoc4.Name = "tbDoc4"
        Me.tbDoc4.Size = New System.Drawing.Size(760, 638)
        Me.tbDoc4.TabIndex = 3
        Me.tbDoc4.Tag = ""
        Me.tbDoc4.Text = "Microsoft Word"
        '
        'axFrameDManProcess1_doc
        '
        Me.axFrameDManProcess1_doc.Dock = System.Windows.Forms.DockStyle.Fill
        Me.axFrameDManProcess1_doc.Enabled = True
        Me.axFrameDManProcess1_doc.Location = New System.Drawing.Point(0, 0)
        Me.axFrameDManProcess1_doc.Name = "axFrameDManProcess1_doc"
        Me.axFrameDManProcess1_doc.OcxState = CType(resources.GetObject("axFrameDManProcess1_doc.OcxState"), System.Windows.Forms.AxHost.State)
        Me.axFrameDManProcess1_doc.Size = New System.Drawing.Size(760, 638)
        Me.axFrameDManProcess1_doc.TabIndex = 12
        '
        'tbDoc1
        '
        Me.tbDoc1.Controls.Add(Me.axFrameDManProcess1_edit)
        Me.tbDoc1.Location = New System.Drawing.Point(4, 22)
        Me.tbDoc1.Name = "tbDoc1"
        Me.tbDoc1.Size = New System.Drawing.Size(760, 638)
        Me.tbDoc1.TabIndex = 0
        Me.tbDoc1.Tag = "0"
        Me.tbDoc1.Text = "Microsoft Word"
        '
        'axFrameDManProcess1_edit
        '
        Me.axFrameDManProcess1_edit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.axFrameDManProcess1_edit.Enabled = True
        Me.axFrameDManProcess1_edit.Location = New System.Drawing.Point(0, 0)
        Me.axFrameDManProcess1_edit.Name = "axFrameDManProcess1_edit"
        Me.axFrameDManProcess1_edit.OcxState = CType(resources.GetObject("axFrameDManProcess1_edit.OcxState"), System.Windows.Forms.AxHost.State)
        Me.axFrameDManProcess1_edit.Size = New System.Drawing.Size(760, 638)
        Me.axFrameDManProcess1_edit.TabIndex = 10
        '
        'tbDoc2
        '
        Me.tbDoc2.Controls.Add(Me.axFrameDManProcess2_edit)
        Me.tbDoc2.Location = New System.Drawing.Point(4, 22)
        Me.tbDoc2.Name = "tbDoc2"
        Me.tbDoc2.Size = New System.Drawing.Size(760, 638)
        Me.tbDoc2.TabIndex = 1
        Me.tbDoc2.Tag = "0"
        Me.tbDoc2.Text = "Microsoft Word"
        '
        'axFrameDManProcess2_edit
        '
        Me.axFrameDManProcess2_edit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.axFrameDManProcess2_edit.Enabled = True
        Me.axFrameDManProcess2_edit.Location = New System.Drawing.Point(0, 0)
        Me.axFrameDManProcess2_edit.Name = "axFrameDManProcess2_edit"
        Me.axFrameDManProcess2_edit.OcxState = CType(resources.GetObject("axFrameDManProcess2_edit.OcxState"), System.Windows.Forms.AxHost.State)
        Me.axFrameDManProcess2_edit.Size = New System.Drawing.Size(760, 638)
        Me.axFrameDManProcess2_edit.TabIndex = 10
        '
        'tbDoc3
        '
        Me.tbDoc3.Controls.Add(Me.axFrameDManProcess2_doc)
        Me.tbDoc3.Location = New System.Drawing.Point(4, 22)
        Me.tbDoc3.Name = "tbDoc3"
        Me.tbDoc3.Size = New System.Drawing.Size(760, 638)
        Me.tbDoc3.TabIndex = 2
        Me.tbDoc3.Tag = ""
        Me.tbDoc3.Text = "Microsoft Word"
        '
        'axFrameDManProcess2_doc
        '
        Me.axFrameDManProcess2_doc.Dock = System.Windows.Forms.DockStyle.Fill
        Me.axFrameDManProcess2_doc.Enabled = True
        Me.axFrameDManProcess2_doc.Location = New System.Drawing.Point(0, 0)
        Me.axFrameDManProcess2_doc.Name = "axFrameDManProcess2_doc"
        Me.axFrameDManProcess2_doc.OcxState = CType(resources.GetObject("axFrameDManProcess2_doc.OcxState"), System.Windows.Forms.AxHost.State)
        Me.axFrameDManProcess2_doc.Size = New System.Drawing.Size(760, 638)
        Me.axFrameDManProcess2_doc.TabIndex = 10
        '
        'bkw_Search
        '
        Me.bkw_Search.WorkerSupportsCancellation = True
        '
        'tmr_Search
        '
        Me.tmr_Search.Interval = 500
        '
        'frm_Panelmain
        '
        Me.AllowDrop = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(768, 664)
        Me.Controls.Add(Me.tbcDocsCont)
        Me.DockableAreas = CType((WeifenLuo.WinFormsUI.DockAreas.Float Or WeifenLuo.WinFormsUI.DockAreas.DockRight), WeifenLuo.WinFormsUI.DockAreas)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Panelmain"
        Me.tbDoc4.ResumeLayout(False)
        CType(Me.axFrameDManProcess1_doc, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbDoc1.ResumeLayout(False)
        CType(Me.axFrameDManProcess1_edit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbDoc2.ResumeLayout(False)
        CType(Me.axFrameDManProcess2_edit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbDoc3.ResumeLayout(False)
        CType(Me.axFrameDManProcess2_doc, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents axFrameDManProcess1_doc As AxDSOFramer.AxFramerControl
    Friend WithEvents axFrameDManProcess2_edit As AxDSOFramer.AxFramerControl
    Friend WithEvents axFrameDManProcess2_doc As AxDSOFramer.AxFramerControl
    Friend WithEvents axFrameDManProcess1_edit As AxDSOFramer.AxFramerControl
    Friend WithEvents bkw_Search As System.ComponentModel.BackgroundWorker
    Friend WithEvents tmr_Search As System.Windows.Forms.Timer
End Class
