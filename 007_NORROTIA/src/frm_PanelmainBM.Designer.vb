<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_PanelmainBM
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
    Friend WithEvents tbcDocsCont As System.Windows.Forms.TabControl
    Friend WithEvents tbDoc1 As System.Windows.Forms.TabPage
    Friend WithEvents tbDoc2 As System.Windows.Forms.TabPage
    Friend WithEvents tbDoc3 As System.Windows.Forms.TabPage
    Friend WithEvents tbDoc4 As System.Windows.Forms.TabPage
    Friend WithEvents AxFramerControl4 As AxDSOFramer.AxFramerControl
    Friend WithEvents AxFramerControl5 As AxDSOFramer.AxFramerControl
    Friend WithEvents AxFramerControl6 As AxDSOFramer.AxFramerControl
    Friend WithEvents AxFramerControl7 As AxDSOFramer.AxFramerControl

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_PanelmainBM))
        Me.tbcDocsCont = New System.Windows.Forms.TabControl
        Me.tbDoc4 = New System.Windows.Forms.TabPage
        Me.AxFramerControl7 = New AxDSOFramer.AxFramerControl
        Me.tbDoc1 = New System.Windows.Forms.TabPage
        Me.AxFramerControl4 = New AxDSOFramer.AxFramerControl
        Me.tbDoc2 = New System.Windows.Forms.TabPage
        Me.AxFramerControl5 = New AxDSOFramer.AxFramerControl
        Me.tbDoc3 = New System.Windows.Forms.TabPage
        Me.AxFramerControl6 = New AxDSOFramer.AxFramerControl
        Me.bkw_Search = New System.ComponentModel.BackgroundWorker
        Me.tmr_Search = New System.Windows.Forms.Timer(Me.components)
        Me.tbDoc4.SuspendLayout()
        CType(Me.AxFramerControl7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbDoc1.SuspendLayout()
        CType(Me.AxFramerControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbDoc2.SuspendLayout()
        CType(Me.AxFramerControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbDoc3.SuspendLayout()
        CType(Me.AxFramerControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tbcDocsCont
        '
        Me.tbcDocsCont.AllowDrop = True
        Me.tbcDocsCont.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbcDocsCont.Location = New System.Drawing.Point(0, 0)
        Me.tbcDocsCont.Name = "tbcDocsCont"
        Me.tbcDocsCont.SelectedIndex = 0
        Me.tbcDocsCont.Size = New System.Drawing.Size(702, 522)
        Me.tbcDocsCont.TabIndex = 0
        '
        'tbDoc4
        '
        Me.tbDoc4.Controls.Add(Me.AxFramerControl7)
        Me.tbDoc4.Location = New System.Drawing.Point(4, 22)
        Me.tbDoc4.Name = "tbDoc4"
        Me.tbDoc4.Size = New System.Drawing.Size(694, 496)
        Me.tbDoc4.TabIndex = 5
        Me.tbDoc4.Tag = 4
        Me.tbDoc4.Text = "Bookmark Preview"
        '
        'AxFramerControl7
        '
        Me.AxFramerControl7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AxFramerControl7.Enabled = True
        Me.AxFramerControl7.Location = New System.Drawing.Point(0, 0)
        Me.AxFramerControl7.Name = "AxFramerControl7"
        Me.AxFramerControl7.OcxState = CType(resources.GetObject("AxFramerControl7.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxFramerControl7.Size = New System.Drawing.Size(694, 496)
        Me.AxFramerControl7.TabIndex = 0
        '
        'tbDoc1
        '
        Me.tbDoc1.Controls.Add(Me.AxFramerControl4)
        Me.tbDoc1.Location = New System.Drawing.Point(4, 22)
        Me.tbDoc1.Name = "tbDoc1"
        Me.tbDoc1.Size = New System.Drawing.Size(694, 496)
        Me.tbDoc1.TabIndex = 2
        Me.tbDoc1.Tag = 2
        Me.tbDoc1.Text = "Document Preview"
        '
        'AxFramerControl4
        '
        Me.AxFramerControl4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AxFramerControl4.Enabled = True
        Me.AxFramerControl4.Location = New System.Drawing.Point(0, 0)
        Me.AxFramerControl4.Name = "AxFramerControl4"
        Me.AxFramerControl4.OcxState = CType(resources.GetObject("AxFramerControl4.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxFramerControl4.Size = New System.Drawing.Size(694, 496)
        Me.AxFramerControl4.TabIndex = 0
        '
        'tbDoc2
        '
        Me.tbDoc2.Controls.Add(Me.AxFramerControl5)
        Me.tbDoc2.Location = New System.Drawing.Point(4, 22)
        Me.tbDoc2.Name = "tbDoc2"
        Me.tbDoc2.Size = New System.Drawing.Size(694, 496)
        Me.tbDoc2.TabIndex = 3
        Me.tbDoc2.Tag = 3
        Me.tbDoc2.Text = "Previous Invitation"
        '
        'AxFramerControl5
        '
        Me.AxFramerControl5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AxFramerControl5.Enabled = True
        Me.AxFramerControl5.Location = New System.Drawing.Point(0, 0)
        Me.AxFramerControl5.Name = "AxFramerControl5"
        Me.AxFramerControl5.OcxState = CType(resources.GetObject("AxFramerControl5.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxFramerControl5.Size = New System.Drawing.Size(694, 496)
        Me.AxFramerControl5.TabIndex = 0
        '
        'tbDoc3
        '
        Me.tbDoc3.Controls.Add(Me.AxFramerControl6)
        Me.tbDoc3.Location = New System.Drawing.Point(4, 22)
        Me.tbDoc3.Name = "tbDoc3"
        Me.tbDoc3.Size = New System.Drawing.Size(694, 496)
        Me.tbDoc3.TabIndex = 4
        Me.tbDoc3.Tag = 3
        Me.tbDoc3.Text = "Previous Resolution"
        '
        'AxFramerControl6
        '
        Me.AxFramerControl6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AxFramerControl6.Enabled = True
        Me.AxFramerControl6.Location = New System.Drawing.Point(0, 0)
        Me.AxFramerControl6.Name = "AxFramerControl6"
        Me.AxFramerControl6.OcxState = CType(resources.GetObject("AxFramerControl6.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxFramerControl6.Size = New System.Drawing.Size(694, 496)
        Me.AxFramerControl6.TabIndex = 0
        '
        'bkw_Search
        '
        Me.bkw_Search.WorkerSupportsCancellation = True
        '
        'tmr_Search
        '
        Me.tmr_Search.Interval = 1000
        '
        'frm_PanelmainBM
        '
        Me.AllowDrop = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(702, 522)
        Me.Controls.Add(Me.tbcDocsCont)
        Me.DockableAreas = WeifenLuo.WinFormsUI.DockAreas.Document
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_PanelmainBM"
        Me.tbDoc4.ResumeLayout(False)
        CType(Me.AxFramerControl7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbDoc1.ResumeLayout(False)
        CType(Me.AxFramerControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbDoc2.ResumeLayout(False)
        CType(Me.AxFramerControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbDoc3.ResumeLayout(False)
        CType(Me.AxFramerControl6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents bkw_Search As System.ComponentModel.BackgroundWorker
    Friend WithEvents tmr_Search As System.Windows.Forms.Timer
End Class
