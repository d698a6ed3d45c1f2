<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RegisterKmp_Ex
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
        Dim CBalloonToolTip6 As WebControl.CBalloonToolTip
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RegisterKmp_Ex))
        CBalloonToolTip6 = New WebControl.CBalloonToolTip
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.tbcDocsCont = New System.Windows.Forms.TabControl
        Me.tbDoc4 = New System.Windows.Forms.TabPage
        Me.AxFramerControl1 = New AxDSOFramer.AxFramerControl
        Me.tbDoc1 = New System.Windows.Forms.TabPage
        Me.AxFramerControl2Kmpmoneyfin = New AxDSOFramer.AxFramerControl
        Me.tbDoc2 = New System.Windows.Forms.TabPage
        Me.AxFramerControl3 = New AxDSOFramer.AxFramerControl
        Me.tbDoc3 = New System.Windows.Forms.TabPage
        Me.AxFramerControl4 = New AxDSOFramer.AxFramerControl
        Me.cmb_NameOfDir = New WebControl.WebCombo
        Me.lbl_NameOfDir = New System.Windows.Forms.Label
        Me.btn_delete = New System.Windows.Forms.Button
        Me.btn_NView = New System.Windows.Forms.Button
        Me.btn_save = New System.Windows.Forms.Button
        Me.btn_Close = New System.Windows.Forms.Button
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker
        Me.btn_export = New System.Windows.Forms.Button
        Me.btn_print = New System.Windows.Forms.Button
        Me.GroupBox2.SuspendLayout()
        Me.tbDoc4.SuspendLayout()
        CType(Me.AxFramerControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbDoc1.SuspendLayout()
        CType(Me.AxFramerControl2Kmpmoneyfin, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbDoc2.SuspendLayout()
        CType(Me.AxFramerControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbDoc3.SuspendLayout()
        CType(Me.AxFramerControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Green
        Me.Label1.Location = New System.Drawing.Point(32, 9)
        Me.Label1.Margin = New System.Windows.Forms.Padding(5, 0, 5, 2)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(83, 22)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "التشغيـــل"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Green
        Me.Label2.Location = New System.Drawing.Point(394, 9)
        Me.Label2.Margin = New System.Windows.Forms.Padding(5, 0, 5, 2)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(272, 22)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "الاضافات  على رأس المال المدفوع"
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                        Or System.Windows.Forms.AnchorStyles.Left) _
                        Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.tbcDocsCont)
        Me.GroupBox2.Location = New System.Drawing.Point(13, 81)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(832, 664)
        Me.GroupBox2.TabIndex = 15
        Me.GroupBox2.TabStop = False
        '
        'tbcDocsCont
        '
        Me.tbcDocsCont.AllowDrop = True
        Me.tbcDocsCont.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbcDocsCont.Location = New System.Drawing.Point(3, 13)
        Me.tbcDocsCont.Name = "tbcDocsCont"
        Me.tbcDocsCont.SelectedIndex = 0
        Me.tbcDocsCont.Size = New System.Drawing.Size(826, 648)
        Me.tbcDocsCont.TabIndex = 3
        '
        'tbDoc4
        '
        Me.tbDoc4.Controls.Add(Me.AxFramerControl1)
        Me.tbDoc4.Location = New System.Drawing.Point(4, 22)
        Me.tbDoc4.Name = "tbDoc4"
        Me.tbDoc4.Size = New System.Drawing.Size(818, 622)
        Me.tbDoc4.TabIndex = 7
        Me.tbDoc4.Tag = 4
        Me.tbDoc4.Text = "التعيين والترشيـــــح"
        '
        'AxFramerControl1
        '
        Me.AxFramerControl1.Enabled = True
        Me.AxFramerControl1.Location = New System.Drawing.Point(0, 0)
        Me.AxFramerControl1.Name = "AxFramerControl1"
        Me.AxFramerControl1.OcxState = CType(resources.GetObject("AxFramerControl1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxFramerControl1.Size = New System.Drawing.Size(818, 622)
        Me.AxFramerControl1.TabIndex = 6
        '
        'tbDoc1
        '
        Me.tbDoc1.Controls.Add(Me.AxFramerControl2Kmpmoneyfin)
        Me.tbDoc1.Location = New System.Drawing.Point(4, 22)
        Me.tbDoc1.Name = "tbDoc1"
        Me.tbDoc1.Size = New System.Drawing.Size(818, 622)
        Me.tbDoc1.TabIndex = 4
        Me.tbDoc1.Tag = 1
        Me.tbDoc1.Text = "التشغيــــــل"
        '
        'AxFramerControl2Kmpmoneyfin
        '
        Me.AxFramerControl2Kmpmoneyfin.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AxFramerControl2Kmpmoneyfin.Enabled = True
        Me.AxFramerControl2Kmpmoneyfin.Location = New System.Drawing.Point(0, 0)
        Me.AxFramerControl2Kmpmoneyfin.Name = "AxFramerControl2Kmpmoneyfin"
        Me.AxFramerControl2Kmpmoneyfin.OcxState = CType(resources.GetObject("AxFramerControl2Kmpmoneyfin.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxFramerControl2Kmpmoneyfin.Size = New System.Drawing.Size(818, 622)
        Me.AxFramerControl2Kmpmoneyfin.TabIndex = 2
        '
        'tbDoc2
        '
        Me.tbDoc2.Controls.Add(Me.AxFramerControl3)
        Me.tbDoc2.Location = New System.Drawing.Point(4, 22)
        Me.tbDoc2.Name = "tbDoc2"
        Me.tbDoc2.Size = New System.Drawing.Size(818, 622)
        Me.tbDoc2.TabIndex = 5
        Me.tbDoc2.Tag = 2
        Me.tbDoc2.Text = "الاضافات  على رأس المال"
        '
        'AxFramerControl3
        '
        Me.AxFramerControl3.Enabled = True
        Me.AxFramerControl3.Location = New System.Drawing.Point(-1, -1)
        Me.AxFramerControl3.Name = "AxFramerControl3"
        Me.AxFramerControl3.OcxState = CType(resources.GetObject("AxFramerControl3.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxFramerControl3.Size = New System.Drawing.Size(825, 592)
        Me.AxFramerControl3.TabIndex = 1
        '
        'tbDoc3
        '
        Me.tbDoc3.Controls.Add(Me.AxFramerControl4)
        Me.tbDoc3.Location = New System.Drawing.Point(4, 22)
        Me.tbDoc3.Name = "tbDoc3"
        Me.tbDoc3.Size = New System.Drawing.Size(818, 622)
        Me.tbDoc3.TabIndex = 6
        Me.tbDoc3.Tag = 3
        Me.tbDoc3.Text = "الإستثمار في صورة شركة تحت التأسيس"
        '
        'AxFramerControl4
        '
        Me.AxFramerControl4.Enabled = True
        Me.AxFramerControl4.Location = New System.Drawing.Point(0, 0)
        Me.AxFramerControl4.Name = "AxFramerControl4"
        Me.AxFramerControl4.OcxState = CType(resources.GetObject("AxFramerControl4.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxFramerControl4.Size = New System.Drawing.Size(818, 622)
        Me.AxFramerControl4.TabIndex = 3
        '
        'cmb_NameOfDir
        '
        Me.cmb_NameOfDir.BackColor = System.Drawing.Color.White
        CBalloonToolTip6.BackColor = CType(14745598, Long)
        CBalloonToolTip6.Centered = False
        CBalloonToolTip6.DelayTime = 100
        CBalloonToolTip6.ForeColor = CType(0, Long)
        CBalloonToolTip6.Icon = WebControl.CBalloonToolTip.ttIconType.ttNoIcon
        CBalloonToolTip6.PopupOnDemand = False
        CBalloonToolTip6.Style = WebControl.CBalloonToolTip.ttStyleEnum.ttBalloon
        CBalloonToolTip6.TipFont = Nothing
        CBalloonToolTip6.TipText = Nothing
        CBalloonToolTip6.Title = Nothing
        CBalloonToolTip6.VisibleTime = 8000
        Me.cmb_NameOfDir.BaloonToolTip = CBalloonToolTip6
        Me.cmb_NameOfDir.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_NameOfDir.EnterColor = System.Drawing.Color.Lavender
        Me.cmb_NameOfDir.EnterForeColor = System.Drawing.Color.Black
        Me.cmb_NameOfDir.ForeColor = System.Drawing.Color.Black
        Me.cmb_NameOfDir.FormattingEnabled = True
        Me.cmb_NameOfDir.LeaveColor = System.Drawing.Color.White
        Me.cmb_NameOfDir.LeaveForeColor = System.Drawing.Color.Black
        Me.cmb_NameOfDir.Location = New System.Drawing.Point(151, 46)
        Me.cmb_NameOfDir.Name = "cmb_NameOfDir"
        Me.cmb_NameOfDir.Size = New System.Drawing.Size(704, 25)
        Me.cmb_NameOfDir.TabIndex = 17
        '
        'lbl_NameOfDir
        '
        Me.lbl_NameOfDir.AutoSize = True
        Me.lbl_NameOfDir.Font = New System.Drawing.Font("Arial Unicode MS", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_NameOfDir.Location = New System.Drawing.Point(25, 49)
        Me.lbl_NameOfDir.Name = "lbl_NameOfDir"
        Me.lbl_NameOfDir.Size = New System.Drawing.Size(117, 19)
        Me.lbl_NameOfDir.TabIndex = 18
        Me.lbl_NameOfDir.Tag = "(NumDirectr:222)"
        Me.lbl_NameOfDir.Text = "اســــم الدليــــل :"
        '
        'btn_delete
        '
        Me.btn_delete.Font = New System.Drawing.Font("Arial Unicode MS", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_delete.Image = Global.NORROTIA.My.Resources.Resources.delete1
        Me.btn_delete.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_delete.Location = New System.Drawing.Point(132, 755)
        Me.btn_delete.Name = "btn_delete"
        Me.btn_delete.Size = New System.Drawing.Size(168, 31)
        Me.btn_delete.TabIndex = 21
        Me.btn_delete.Text = "Delete"
        Me.btn_delete.UseVisualStyleBackColor = True
        '
        'btn_NView
        '
        Me.btn_NView.Font = New System.Drawing.Font("Arial Unicode MS", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_NView.Location = New System.Drawing.Point(663, 755)
        Me.btn_NView.Name = "btn_NView"
        Me.btn_NView.Size = New System.Drawing.Size(180, 31)
        Me.btn_NView.TabIndex = 20
        Me.btn_NView.Text = "&new view"
        Me.btn_NView.UseVisualStyleBackColor = True
        '
        'btn_save
        '
        Me.btn_save.BackColor = System.Drawing.Color.Transparent
        Me.btn_save.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_save.Image = Global.NORROTIA.My.Resources.Resources.save
        Me.btn_save.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_save.Location = New System.Drawing.Point(306, 755)
        Me.btn_save.Name = "btn_save"
        Me.btn_save.Size = New System.Drawing.Size(211, 31)
        Me.btn_save.TabIndex = 19
        Me.btn_save.Text = "&Save all data"
        Me.btn_save.UseVisualStyleBackColor = False
        '
        'btn_Close
        '
        Me.btn_Close.BackColor = System.Drawing.Color.Transparent
        Me.btn_Close.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Close.Image = Global.NORROTIA.My.Resources.Resources.close
        Me.btn_Close.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_Close.Location = New System.Drawing.Point(4, 755)
        Me.btn_Close.Name = "btn_Close"
        Me.btn_Close.Size = New System.Drawing.Size(122, 31)
        Me.btn_Close.TabIndex = 24
        Me.btn_Close.Text = "Close"
        Me.btn_Close.UseVisualStyleBackColor = False
        '
        'BackgroundWorker1
        '
        Me.BackgroundWorker1.WorkerSupportsCancellation = True
        '
        'btn_export
        '
        Me.btn_export.BackColor = System.Drawing.Color.Transparent
        Me.btn_export.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_export.Image = Global.NORROTIA.My.Resources.Resources.xls1
        Me.btn_export.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_export.Location = New System.Drawing.Point(510, 14)
        Me.btn_export.Name = "btn_export"
        Me.btn_export.Size = New System.Drawing.Size(170, 31)
        Me.btn_export.TabIndex = 22
        Me.btn_export.Text = "تصدير إلي اكسيل"
        Me.btn_export.UseVisualStyleBackColor = False
        '
        'btn_print
        '
        Me.btn_print.Font = New System.Drawing.Font("Arial Unicode MS", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_print.Image = Global.NORROTIA.My.Resources.Resources.NewDoc
        Me.btn_print.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_print.Location = New System.Drawing.Point(686, 12)
        Me.btn_print.Name = "btn_print"
        Me.btn_print.Size = New System.Drawing.Size(153, 31)
        Me.btn_print.TabIndex = 25
        Me.btn_print.Text = "طباعة كل البيانات"
        Me.btn_print.UseVisualStyleBackColor = True
        '
        'RegisterKmp_Ex
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(852, 796)
        Me.Controls.Add(Me.btn_print)
        Me.Controls.Add(Me.btn_export)
        Me.Controls.Add(Me.btn_delete)
        Me.Controls.Add(Me.btn_NView)
        Me.Controls.Add(Me.btn_save)
        Me.Controls.Add(Me.btn_Close)
        Me.Controls.Add(Me.cmb_NameOfDir)
        Me.Controls.Add(Me.lbl_NameOfDir)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Name = "RegisterKmp_Ex"
        Me.Text = "الـسـجـل"
        Me.GroupBox2.ResumeLayout(False)
        Me.tbDoc4.ResumeLayout(False)
        CType(Me.AxFramerControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbDoc1.ResumeLayout(False)
        CType(Me.AxFramerControl2Kmpmoneyfin, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbDoc2.ResumeLayout(False)
        CType(Me.AxFramerControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbDoc3.ResumeLayout(False)
        CType(Me.AxFramerControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents tbcDocsCont As System.Windows.Forms.TabControl
    Friend WithEvents tbDoc1 As System.Windows.Forms.TabPage
    Friend WithEvents tbDoc2 As System.Windows.Forms.TabPage
    Friend WithEvents tbDoc3 As System.Windows.Forms.TabPage
    Friend WithEvents tbDoc4 As System.Windows.Forms.TabPage
    Friend WithEvents AxFramerControl2Kmpmoneyfin As AxDSOFramer.AxFramerControl
    Friend WithEvents AxFramerControl3 As AxDSOFramer.AxFramerControl
    Friend WithEvents AxFramerControl4 As AxDSOFramer.AxFramerControl
    Friend WithEvents AxFramerControl1 As AxDSOFramer.AxFramerControl
    Friend WithEvents cmb_NameOfDir As WebControl.WebCombo
    Friend WithEvents lbl_NameOfDir As System.Windows.Forms.Label
    Friend WithEvents btn_delete As System.Windows.Forms.Button
    Friend WithEvents btn_NView As System.Windows.Forms.Button
    Friend WithEvents btn_save As System.Windows.Forms.Button
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents btn_export As System.Windows.Forms.Button
    Friend WithEvents btn_print As System.Windows.Forms.Button
End Class
