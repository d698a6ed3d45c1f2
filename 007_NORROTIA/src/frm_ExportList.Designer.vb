<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_ExportList
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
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

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim ttp_Base_ExportList As WebControl.CBalloonToolTip = New WebControl.CBalloonToolTip
        Me.GradientPanel2 = New UIComponents.GradientPanel
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.lvw_BoardMasterList = New WebControl.WebListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.DOM = New System.Windows.Forms.ColumnHeader
        Me.TOM = New System.Windows.Forms.ColumnHeader
        Me.Place = New System.Windows.Forms.ColumnHeader
        Me.MeetId = New System.Windows.Forms.ColumnHeader
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.btn_Delete = New System.Windows.Forms.Button
        Me.btn_Close = New System.Windows.Forms.Button
        Me.btnNew = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.DeleteRowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker
        Me.GradientPanel2.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GradientPanel2
        '
        Me.GradientPanel2.BackColor = System.Drawing.Color.Transparent
        Me.GradientPanel2.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.GradientPanel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GradientPanel2.Controls.Add(Me.GroupBox5)
        Me.GradientPanel2.Controls.Add(Me.GroupBox4)
        Me.GradientPanel2.Controls.Add(Me.GroupBox1)
        Me.GradientPanel2.Controls.Add(Me.Label3)
        Me.GradientPanel2.CornerType = UIComponents.CornerType.Square
        Me.GradientPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GradientPanel2.Gradient.End = System.Drawing.Color.White
        Me.GradientPanel2.Gradient.Start = System.Drawing.Color.Silver
        Me.GradientPanel2.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GradientPanel2.Location = New System.Drawing.Point(0, 0)
        Me.GradientPanel2.Name = "GradientPanel2"
        Me.GradientPanel2.Size = New System.Drawing.Size(1010, 722)
        Me.GradientPanel2.TabIndex = 0
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.lvw_BoardMasterList)
        Me.GroupBox5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox5.Location = New System.Drawing.Point(0, 103)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(1010, 587)
        Me.GroupBox5.TabIndex = 4
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Documentos"
        '
        'lvw_BoardMasterList
        '
        ttp_Base_ExportList.BackColor = CType(-1, Long)
        ttp_Base_ExportList.Centered = False
        ttp_Base_ExportList.DelayTime = 500
        ttp_Base_ExportList.ForeColor = CType(-1, Long)
        ttp_Base_ExportList.Icon = WebControl.CBalloonToolTip.ttIconType.tt_None
        ttp_Base_ExportList.PopupOnDemand = False
        ttp_Base_ExportList.Style = WebControl.CBalloonToolTip.ttStyleEnum.tt_Standard
        ttp_Base_ExportList.TipFont = Nothing
        ttp_Base_ExportList.TipText = Nothing
        ttp_Base_ExportList.Title = Nothing
        ttp_Base_ExportList.VisibleTime = 0
        Me.lvw_BoardMasterList.BaloonToolTip = ttp_Base_ExportList
        Me.lvw_BoardMasterList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.DOM, Me.TOM, Me.Place, Me.MeetId})
        Me.lvw_BoardMasterList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvw_BoardMasterList.EditableColumn = 0
        Me.lvw_BoardMasterList.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lvw_BoardMasterList.FullRowSelect = True
        Me.lvw_BoardMasterList.HideSelection = False
        Me.lvw_BoardMasterList.Location = New System.Drawing.Point(3, 16)
        Me.lvw_BoardMasterList.MultiSelect = False
        Me.lvw_BoardMasterList.Name = "lvw_BoardMasterList"
        Me.lvw_BoardMasterList.Size = New System.Drawing.Size(1004, 568)
        Me.lvw_BoardMasterList.TabIndex = 2
        Me.lvw_BoardMasterList.TextBox = Nothing
        Me.lvw_BoardMasterList.UseCompatibleStateImageBehavior = False
        Me.lvw_BoardMasterList.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Registro"
        '
        'DOM
        '
        Me.DOM.Text = "Fecha"
        Me.DOM.Width = 121
        '
        'TOM
        '
        Me.TOM.Text = "Horario"
        Me.TOM.Width = 67
        '
        'Place
        '
        Me.Place.Text = "Lugar"
        Me.Place.Width = 214
        '
        'MeetId
        '
        Me.MeetId.Text = "MeetId"
        Me.MeetId.Width = 0
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.btn_Delete)
        Me.GroupBox4.Controls.Add(Me.btn_Close)
        Me.GroupBox4.Controls.Add(Me.btnNew)
        Me.GroupBox4.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox4.Location = New System.Drawing.Point(0, 41)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(1010, 62)
        Me.GroupBox4.TabIndex = 3
        Me.GroupBox4.TabStop = False
        '
        'btn_Delete
        '
        Me.btn_Delete.BackColor = System.Drawing.Color.Transparent
        Me.btn_Delete.Image = Global.Resources.W23AC_Resource.delete
        Me.btn_Delete.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Delete.Location = New System.Drawing.Point(12, 19)
        Me.btn_Delete.Name = "btn_Delete"
        Me.btn_Delete.Size = New System.Drawing.Size(65, 40)
        Me.btn_Delete.TabIndex = 6
        Me.btn_Delete.Text = "Eliminar"
        Me.btn_Delete.UseVisualStyleBackColor = True
        '
        'btn_Close
        '
        Me.btn_Close.Image = Global.Resources.W23AC_Resource.close
        Me.btn_Close.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Close.Location = New System.Drawing.Point(494, 19)
        Me.btn_Close.Name = "btn_Close"
        Me.btn_Close.Size = New System.Drawing.Size(65, 40)
        Me.btn_Close.TabIndex = 5
        Me.btn_Close.Text = "Salir"
        Me.btn_Close.UseVisualStyleBackColor = True
        '
        'btnNew
        '
        Me.btnNew.BackColor = System.Drawing.Color.Transparent
        Me.btnNew.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNew.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnNew.Location = New System.Drawing.Point(565, 19)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Size = New System.Drawing.Size(65, 40)
        Me.btnNew.TabIndex = 8
        Me.btnNew.Text = "Crear"
        Me.btnNew.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1010, 41)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Legajo Società Semplice  "
        Me.GroupBox1.Visible = False
        '
        'Label3
        '
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Green
        Me.Label3.Location = New System.Drawing.Point(0, 0)
        Me.Label3.Margin = New System.Windows.Forms.Padding(0, 0, 0, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(1010, 22)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "Relación de libro(s)"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DeleteRowToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(156, 26)
        '
        'DeleteRowToolStripMenuItem
        '
        Me.DeleteRowToolStripMenuItem.Image = Global.Resources.W23AC_Resource.delete
        Me.DeleteRowToolStripMenuItem.Name = "DeleteRowToolStripMenuItem"
        Me.DeleteRowToolStripMenuItem.Size = New System.Drawing.Size(155, 22)
        Me.DeleteRowToolStripMenuItem.Text = "Borrar Registro"
        '
        'frm_ExportList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1010, 722)
        Me.Controls.Add(Me.GradientPanel2)
        Me.DoubleBuffered = True
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_ExportList"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "AC - Administrador de Libros"
        Me.GradientPanel2.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GradientPanel2 As UIComponents.GradientPanel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lvw_BoardMasterList As WebControl.WebListView
    Friend WithEvents DOM As System.Windows.Forms.ColumnHeader
    Friend WithEvents TOM As System.Windows.Forms.ColumnHeader
    Friend WithEvents Place As System.Windows.Forms.ColumnHeader
    Friend WithEvents MeetId As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnNew As System.Windows.Forms.Button
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents btn_Delete As System.Windows.Forms.Button
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents DeleteRowToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
End Class
