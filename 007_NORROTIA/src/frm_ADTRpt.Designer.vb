<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_ADTRpt
    Inherits WeifenLuo.WinFormsUI.DockContent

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

    Friend WithEvents tbcDocsCont As System.Windows.Forms.TabControl
    Friend WithEvents tbDoc1 As System.Windows.Forms.TabPage
    Friend WithEvents tbDoc2 As System.Windows.Forms.TabPage
    Friend WithEvents tbDoc3 As System.Windows.Forms.TabPage
    Friend WithEvents tbDoc4 As System.Windows.Forms.TabPage
    Friend WithEvents vwDoc As AxDSOFramer.AxFramerControl
    Friend WithEvents vwPreview As AxDSOFramer.AxFramerControl
    Friend WithEvents wrdDocument As AxDSOFramer.AxFramerControl
    Friend WithEvents wrdPreview As AxDSOFramer.AxFramerControl

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_ADTRpt))
        Me.tbcDocsCont = New System.Windows.Forms.TabControl()
        Me.tbDoc4 = New System.Windows.Forms.TabPage()
        Me.wrdPreview = New AxDSOFramer.AxFramerControl()
        Me.tbDoc1 = New System.Windows.Forms.TabPage()
        Me.vwDoc = New AxDSOFramer.AxFramerControl()
        Me.tbDoc2 = New System.Windows.Forms.TabPage()
        Me.vwPreview = New AxDSOFramer.AxFramerControl()
        Me.tbDoc3 = New System.Windows.Forms.TabPage()
        Me.wrdDocument = New AxDSOFramer.AxFramerControl()
        Me.bkw_Search = New System.ComponentModel.BackgroundWorker()
        Me.tmr_Search = New System.Windows.Forms.Timer(Me.components)
        Me.tbDoc4.SuspendLayout()
        CType(Me.wrdPreview, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbDoc1.SuspendLayout()
        CType(Me.vwDoc, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbDoc2.SuspendLayout()
        CType(Me.vwPreview, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbDoc3.SuspendLayout()
        CType(Me.wrdDocument, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tbcDocsCont
        '
        Me.tbcDocsCont.AllowDrop = True
        Me.tbcDocsCont.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbcDocsCont.Location = New System.Drawing.Point(0, 0)
        Me.tbcDocsCont.Name = "tbcDocsCont"
        Me.tbcDocsCont.SelectedIndex = 0
        Me.tbcDocsCont.Size = New System.Drawing.Size(838, 453)
        Me.tbcDocsCont.TabIndex = 0
        '
        'tbDoc4
        '
        Me.tbDoc4.Controls.Add(Me.wrdPreview)
        Me.tbDoc4.Location = New System.Drawing.Point(4, 22)
        Me.tbDoc4.Name = "tbDoc4"
        Me.tbDoc4.Size = New System.Drawing.Size(830, 427)
        Me.tbDoc4.TabIndex = 5
        Me.tbDoc4.Tag = 0
        Me.tbDoc4.Text = "WordPreview"
        '
        'wrdPreview
        '
        Me.wrdPreview.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wrdPreview.Enabled = True
        Me.wrdPreview.Location = New System.Drawing.Point(0, 0)
        Me.wrdPreview.Name = "wrdPreview"
        Me.wrdPreview.OcxState = CType(resources.GetObject("wrdPreview.OcxState"), System.Windows.Forms.AxHost.State)
        Me.wrdPreview.Size = New System.Drawing.Size(830, 427)
        Me.wrdPreview.TabIndex = 0
        '
        'tbDoc1
        '
        Me.tbDoc1.Controls.Add(Me.vwDoc)
        Me.tbDoc1.Location = New System.Drawing.Point(4, 22)
        Me.tbDoc1.Name = "tbDoc1"
        Me.tbDoc1.Size = New System.Drawing.Size(830, 427)
        Me.tbDoc1.TabIndex = 0
        Me.tbDoc1.Tag = 0
        Me.tbDoc1.Text = "Working"
        '
        'vwDoc
        '
        Me.vwDoc.Dock = System.Windows.Forms.DockStyle.Fill
        Me.vwDoc.Enabled = True
        Me.vwDoc.Location = New System.Drawing.Point(0, 0)
        Me.vwDoc.Name = "vwDoc"
        Me.vwDoc.OcxState = CType(resources.GetObject("vwDoc.OcxState"), System.Windows.Forms.AxHost.State)
        Me.vwDoc.Size = New System.Drawing.Size(830, 427)
        Me.vwDoc.TabIndex = 0
        '
        'tbDoc2
        '
        Me.tbDoc2.Controls.Add(Me.vwPreview)
        Me.tbDoc2.Location = New System.Drawing.Point(4, 22)
        Me.tbDoc2.Name = "tbDoc2"
        Me.tbDoc2.Size = New System.Drawing.Size(830, 427)
        Me.tbDoc2.TabIndex = 1
        Me.tbDoc2.Tag = 0
        Me.tbDoc2.Text = "PreviewForBookmark"
        '
        'vwPreview
        '
        Me.vwPreview.Dock = System.Windows.Forms.DockStyle.Fill
        Me.vwPreview.Enabled = True
        Me.vwPreview.Location = New System.Drawing.Point(0, 0)
        Me.vwPreview.Name = "vwPreview"
        Me.vwPreview.OcxState = CType(resources.GetObject("vwPreview.OcxState"), System.Windows.Forms.AxHost.State)
        Me.vwPreview.Size = New System.Drawing.Size(830, 427)
        Me.vwPreview.TabIndex = 1
        '
        'tbDoc3
        '
        Me.tbDoc3.Controls.Add(Me.wrdDocument)
        Me.tbDoc3.Location = New System.Drawing.Point(4, 22)
        Me.tbDoc3.Name = "tbDoc3"
        Me.tbDoc3.Size = New System.Drawing.Size(830, 427)
        Me.tbDoc3.TabIndex = 2
        Me.tbDoc3.Tag = 0
        Me.tbDoc3.Text = "Document"
        '
        'wrdDocument
        '
        Me.wrdDocument.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wrdDocument.Enabled = True
        Me.wrdDocument.Location = New System.Drawing.Point(0, 0)
        Me.wrdDocument.Name = "wrdDocument"
        Me.wrdDocument.OcxState = CType(resources.GetObject("wrdDocument.OcxState"), System.Windows.Forms.AxHost.State)
        Me.wrdDocument.Size = New System.Drawing.Size(830, 427)
        Me.wrdDocument.TabIndex = 2
        '
        'bkw_Search
        '
        Me.bkw_Search.WorkerSupportsCancellation = True
        '
        'tmr_Search
        '
        Me.tmr_Search.Interval = 500
        '
        'frm_ADTRpt
        '
        Me.AllowDrop = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(838, 453)
        Me.Controls.Add(Me.tbcDocsCont)
        Me.DockableAreas = WeifenLuo.WinFormsUI.DockAreas.DockLeft
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_ADTRpt"
        Me.tbDoc4.ResumeLayout(False)
        CType(Me.wrdPreview, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbDoc1.ResumeLayout(False)
        CType(Me.vwDoc, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbDoc2.ResumeLayout(False)
        CType(Me.vwPreview, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbDoc3.ResumeLayout(False)
        CType(Me.wrdDocument, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents bkw_Search As System.ComponentModel.BackgroundWorker
    Friend WithEvents tmr_Search As System.Windows.Forms.Timer
End Class
