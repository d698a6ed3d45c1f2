<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmCHGExcel
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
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

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmCHGExcel))
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.btn_NView = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.tbcDocsCont = New System.Windows.Forms.TabControl
        Me.tbDoc4 = New System.Windows.Forms.TabPage
        Me.NrtfTreeDoc4 = New AxDSOFramer.AxFramerControl
        Me.tbDoc1 = New System.Windows.Forms.TabPage
        Me.NrtfTreeDoc1 = New AxDSOFramer.AxFramerControl
        Me.tbDoc2 = New System.Windows.Forms.TabPage
        Me.NrtfTreeDoc2 = New AxDSOFramer.AxFramerControl
        Me.tbDoc3 = New System.Windows.Forms.TabPage
        Me.NrtfTreeDoc3 = New AxDSOFramer.AxFramerControl
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.btn_OK = New System.Windows.Forms.Button
        Me.Label4 = New System.Windows.Forms.Label
        Me.dtp_Dated = New System.Windows.Forms.DateTimePicker
        Me.Label5 = New System.Windows.Forms.Label
        Me.dtp_from = New System.Windows.Forms.DateTimePicker
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker
        Me.btn_delete = New System.Windows.Forms.Button
        Me.Label7 = New System.Windows.Forms.Label
        Me.btn_save = New System.Windows.Forms.Button
        Me.btn_Close = New System.Windows.Forms.Button
        Me.btn_export = New System.Windows.Forms.Button
        Me.btn_print = New System.Windows.Forms.Button
        Me.GroupBox2.SuspendLayout()
        Me.tbDoc4.SuspendLayout()
        CType(Me.NrtfTreeDoc4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbDoc1.SuspendLayout()
        CType(Me.NrtfTreeDoc1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbDoc2.SuspendLayout()
        CType(Me.NrtfTreeDoc2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbDoc3.SuspendLayout()
        CType(Me.NrtfTreeDoc3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Green
        Me.Label3.Location = New System.Drawing.Point(161, 5)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(420, 14)
        Me.Label3.TabIndex = 16
        Me.Label3.Text = "TABLERO RESUMEN DE PROCESOS JUDICIALES Y JUDICADURALES"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Green
        Me.Label1.Location = New System.Drawing.Point(211, 56)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(288, 14)
        Me.Label1.TabIndex = 17
        Me.Label1.Text = "CORPORACION EJEMPLO Y SUBSIDIARIAS"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Green
        Me.Label2.Location = New System.Drawing.Point(290, 30)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(92, 14)
        Me.Label2.TabIndex = 18
        Me.Label2.Text = "VISOR DE WORD"
        '
        'btn_NView
        '
        Me.btn_NView.Font = New System.Drawing.Font("Arial", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_NView.Location = New System.Drawing.Point(13, 57)
        Me.btn_NView.Name = "btn_NView"
        Me.btn_NView.Size = New System.Drawing.Size(171, 28)
        Me.btn_NView.TabIndex = 33
        Me.btn_NView.Text = "11.6.2 INSCRITAS"
        Me.btn_NView.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.GroupBox2.Controls.Add(Me.tbcDocsCont)
        Me.GroupBox2.Location = New System.Drawing.Point(13, 89)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(921, 520)
        Me.GroupBox2.TabIndex = 35
        Me.GroupBox2.TabStop = False
        '
        'tbcDocsCont
        '
        Me.tbcDocsCont.AllowDrop = False
        Me.tbcDocsCont.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbcDocsCont.Location = New System.Drawing.Point(4, 13)
        Me.tbcDocsCont.Name = "tbcDocsCont"
        Me.tbcDocsCont.SelectedIndex = 0
        Me.tbcDocsCont.Size = New System.Drawing.Size(913, 503)
        Me.tbcDocsCont.TabIndex = 3
        '
        'tbDoc4
        '
        Me.tbDoc4.Controls.Add(Me.NrtfTreeDoc4)
        Me.tbDoc4.Location = New System.Drawing.Point(4, 22)
        Me.tbDoc4.Name = "tbDoc4"
        Me.tbDoc4.Size = New System.Drawing.Size(905, 477)
        Me.tbDoc4.TabIndex = 3
        Me.tbDoc4.Tag = 3
        Me.tbDoc4.Text = "Documento 4"
        '
        'NrtfTreeDoc4
        '
        Me.NrtfTreeDoc4.Enabled = False
        Me.NrtfTreeDoc4.Location = New System.Drawing.Point(0, 0)
        Me.NrtfTreeDoc4.Name = "NrtfTreeDoc4"
        Me.NrtfTreeDoc4.OcxState = CType(resources.GetObject("NrtfTreeDoc4.OcxState"), System.Windows.Forms.AxHost.State)
        Me.NrtfTreeDoc4.Size = New System.Drawing.Size(667, 379)
        Me.NrtfTreeDoc4.TabIndex = 0
        '
        'tbDoc1
        '
        Me.tbDoc1.Controls.Add(Me.NrtfTreeDoc1)
        Me.tbDoc1.Location = New System.Drawing.Point(4, 22)
        Me.tbDoc1.Name = "tbDoc1"
        Me.tbDoc1.Size = New System.Drawing.Size(905, 477)
        Me.tbDoc1.TabIndex = 0
        Me.tbDoc1.Tag = 1
        Me.tbDoc1.Text = "Documento 1"
        '
        'NrtfTreeDoc1
        '
        Me.NrtfTreeDoc1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NrtfTreeDoc1.Enabled = False
        Me.NrtfTreeDoc1.Location = New System.Drawing.Point(0, 0)
        Me.NrtfTreeDoc1.Name = "NrtfTreeDoc1"
        Me.NrtfTreeDoc1.OcxState = CType(resources.GetObject("NrtfTreeDoc1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.NrtfTreeDoc1.Size = New System.Drawing.Size(905, 477)
        Me.NrtfTreeDoc1.TabIndex = 0
        '
        'tbDoc2
        '
        Me.tbDoc2.Controls.Add(Me.NrtfTreeDoc2)
        Me.tbDoc2.Location = New System.Drawing.Point(4, 22)
        Me.tbDoc2.Name = "tbDoc2"
        Me.tbDoc2.Size = New System.Drawing.Size(905, 477)
        Me.tbDoc2.TabIndex = 1
        Me.tbDoc2.Tag = 2
        Me.tbDoc2.Text = "Documento 2"
        '
        'NrtfTreeDoc2
        '
        Me.NrtfTreeDoc2.Enabled = False
        Me.NrtfTreeDoc2.Location = New System.Drawing.Point(0, 0)
        Me.NrtfTreeDoc2.Name = "NrtfTreeDoc2"
        Me.NrtfTreeDoc2.OcxState = CType(resources.GetObject("NrtfTreeDoc2.OcxState"), System.Windows.Forms.AxHost.State)
        Me.NrtfTreeDoc2.Size = New System.Drawing.Size(905, 477)
        Me.NrtfTreeDoc2.TabIndex = 0
        '
        'tbDoc3
        '
        Me.tbDoc3.Controls.Add(Me.NrtfTreeDoc3)
        Me.tbDoc3.Location = New System.Drawing.Point(4, 22)
        Me.tbDoc3.Name = "tbDoc3"
        Me.tbDoc3.Size = New System.Drawing.Size(905, 477)
        Me.tbDoc3.TabIndex = 2
        Me.tbDoc3.Tag = 3
        Me.tbDoc3.Text = "Documento 3"
        '
        'NrtfTreeDoc3
        '
        Me.NrtfTreeDoc3.Enabled = False
        Me.NrtfTreeDoc3.Location = New System.Drawing.Point(0, 0)
        Me.NrtfTreeDoc3.Name = "NrtfTreeDoc3"
        Me.NrtfTreeDoc3.OcxState = CType(resources.GetObject("NrtfTreeDoc3.OcxState"), System.Windows.Forms.AxHost.State)
        Me.NrtfTreeDoc3.Size = New System.Drawing.Size(905, 477)
        Me.NrtfTreeDoc3.TabIndex = 0
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label6)
        Me.GroupBox5.Controls.Add(Me.btn_OK)
        Me.GroupBox5.Controls.Add(Me.Label4)
        Me.GroupBox5.Controls.Add(Me.dtp_Dated)
        Me.GroupBox5.Controls.Add(Me.Label5)
        Me.GroupBox5.Controls.Add(Me.dtp_from)
        Me.GroupBox5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.ForeColor = System.Drawing.Color.Black
        Me.GroupBox5.Location = New System.Drawing.Point(531, 21)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(403, 62)
        Me.GroupBox5.TabIndex = 40
        Me.GroupBox5.TabStop = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(162, 14)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(205, 14)
        Me.Label6.TabIndex = 22
        Me.Label6.Tag = ""
        Me.Label6.Text = "CAMPOS DE SELECCION"
        '
        'btn_OK
        '
        Me.btn_OK.BackColor = System.Drawing.Color.Transparent
        Me.btn_OK.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_OK.Image = Global.NORROTIA.My.Resources.Brasatia_Imagenes.Import
        Me.btn_OK.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_OK.Location = New System.Drawing.Point(329, 11)
        Me.btn_OK.Name = "btn_OK"
        Me.btn_OK.Size = New System.Drawing.Size(66, 47)
        Me.btn_OK.TabIndex = 34
        Me.btn_OK.Text = "Ok"
        Me.btn_OK.UseVisualStyleBackColor = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(2, 17)
        Me.Label4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(31, 14)
        Me.Label4.TabIndex = 30
        Me.Label4.Text = "Desde:"
        '
        'dtp_Dated
        '
        Me.dtp_Dated.Checked = False
        Me.dtp_Dated.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtp_Dated.Location = New System.Drawing.Point(38, 14)
        Me.dtp_Dated.Name = "dtp_Dated"
        Me.dtp_Dated.ShowCheckBox = True
        Me.dtp_Dated.Size = New System.Drawing.Size(112, 20)
        Me.dtp_Dated.TabIndex = 31
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(8, 37)
        Me.Label5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(25, 14)
        Me.Label5.TabIndex = 32
        Me.Label5.Text = "Hasta"
        '
        'dtp_from
        '
        Me.dtp_from.Checked = False
        Me.dtp_from.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtp_from.Location = New System.Drawing.Point(38, 37)
        Me.dtp_from.Name = "dtp_from"
        Me.dtp_from.ShowCheckBox = True
        Me.dtp_from.Size = New System.Drawing.Size(112, 20)
        Me.dtp_from.TabIndex = 33
        '
        'BackgroundWorker1
        '
        Me.BackgroundWorker1.WorkerSupportsCancellation = True
        '
        'btn_delete
        '
        Me.btn_delete.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_delete.Image = Global.NORROTIA.My.Resources.Brasatia_Imagenes.delete1
        Me.btn_delete.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_delete.Location = New System.Drawing.Point(848, 4)
        Me.btn_delete.Name = "btn_delete"
        Me.btn_delete.Size = New System.Drawing.Size(39, 35)
        Me.btn_delete.TabIndex = 49
        Me.btn_delete.Text = "delete"
        Me.btn_delete.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Maroon
        Me.Label7.Location = New System.Drawing.Point(455, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(73, 14)
        Me.Label7.TabIndex = 51
        Me.Label7.Tag = ""
        Me.Label7.Text = "ABOGADOS"
        '
        'btn_save
        '
        Me.btn_save.BackColor = System.Drawing.Color.Transparent
        Me.btn_save.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_save.Image = Global.NORROTIA.My.Resources.Brasatia_Imagenes.save
        Me.btn_save.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_save.Location = New System.Drawing.Point(893, 4)
        Me.btn_save.Name = "btn_save"
        Me.btn_save.Size = New System.Drawing.Size(39, 35)
        Me.btn_save.TabIndex = 37
        Me.btn_save.Text = "Ok"
        Me.btn_save.UseVisualStyleBackColor = False
        '
        'btn_Close
        '
        Me.btn_Close.BackColor = System.Drawing.Color.Transparent
        Me.btn_Close.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Close.Image = Global.NORROTIA.My.Resources.Brasatia_Imagenes.close
        Me.btn_Close.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Close.Location = New System.Drawing.Point(938, 4)
        Me.btn_Close.Name = "btn_Close"
        Me.btn_Close.Size = New System.Drawing.Size(38, 35)
        Me.btn_Close.TabIndex = 50
        Me.btn_Close.Text = "Ok"
        Me.btn_Close.UseVisualStyleBackColor = False
        '
        'btn_export
        '
        Me.btn_export.BackColor = System.Drawing.Color.Transparent
        Me.btn_export.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_export.Image = Global.NORROTIA.My.Resources.Brasatia_Imagenes.xls1
        Me.btn_export.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_export.Location = New System.Drawing.Point(983, 5)
        Me.btn_export.Name = "btn_export"
        Me.btn_export.Size = New System.Drawing.Size(84, 34)
        Me.btn_export.TabIndex = 52
        Me.btn_export.Text = "Expotar"
        Me.btn_export.UseVisualStyleBackColor = False
        '
        'btn_print
        '
        Me.btn_print.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_print.Image = Global.NORROTIA.My.Resources.Brasatia_Imagenes.NewDoc
        Me.btn_print.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_print.Location = New System.Drawing.Point(462, 19)
        Me.btn_print.Name = "btn_print"
        Me.btn_print.Size = New System.Drawing.Size(45, 52)
        Me.btn_print.TabIndex = 53
        Me.btn_print.Text = "Ok"
        Me.btn_print.UseVisualStyleBackColor = True
        '
        'FrmCHGExcel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(944, 616)
        Me.Controls.Add(Me.btn_print)
        Me.Controls.Add(Me.btn_export)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.btn_delete)
        Me.Controls.Add(Me.btn_NView)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.btn_save)
        Me.Controls.Add(Me.btn_Close)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.KeyPreview = True
        Me.Name = "FrmCHGExcel"
        Me.Text = "VISOR DE WORD"
        Me.GroupBox2.ResumeLayout(False)
        Me.tbDoc4.ResumeLayout(False)
        CType(Me.NrtfTreeDoc4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbDoc1.ResumeLayout(False)
        CType(Me.NrtfTreeDoc1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbDoc2.ResumeLayout(False)
        CType(Me.NrtfTreeDoc2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbDoc3.ResumeLayout(False)
        CType(Me.NrtfTreeDoc3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.docTarget = New AxDSOFramer.AxFramerControl()
        Me.Controls.Add(Me.docTarget)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btn_NView As System.Windows.Forms.Button
    Friend WithEvents btn_save As System.Windows.Forms.Button
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents tbcDocsCont As System.Windows.Forms.TabControl
    Friend WithEvents tbDoc1 As System.Windows.Forms.TabPage
    Friend WithEvents tbDoc2 As System.Windows.Forms.TabPage
    Friend WithEvents tbDoc3 As System.Windows.Forms.TabPage
    Friend WithEvents tbDoc4 As System.Windows.Forms.TabPage
    Friend WithEvents NrtfTreeDoc1 As AxDSOFramer.AxFramerControl
    Friend WithEvents NrtfTreeDoc2 As AxDSOFramer.AxFramerControl
    Friend WithEvents NrtfTreeDoc3 As AxDSOFramer.AxFramerControl
    Friend WithEvents NrtfTreeDoc4 As AxDSOFramer.AxFramerControl
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents btn_OK As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents dtp_Dated As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents dtp_from As System.Windows.Forms.DateTimePicker
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents btn_delete As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents btn_export As System.Windows.Forms.Button
    Friend WithEvents btn_print As System.Windows.Forms.Button
End Class
