Imports RegistrationCommn.LanguageConstant
Imports RegistrationCommn.LanguageFunctions
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_FormGNL3_NewOrUpdate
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
        Me.WebButton2 = New WebControl.WebButton
        Me.WebButton1 = New WebControl.WebButton
        Me.lvw_FormGNL3_2_Data = New System.Windows.Forms.ListView
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader
        Me.ID = New System.Windows.Forms.ColumnHeader
        Me.GradientPanel1 = New UIComponents.GradientPanel
        Me.btn_update = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.bkw_loaddata = New System.ComponentModel.BackgroundWorker
        Me.Label1 = New System.Windows.Forms.Label
        Me.GradientPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'WebButton2
        '
        Me.WebButton2.cuteColor1 = System.Drawing.Color.LightGray
        Me.WebButton2.cuteColor2 = System.Drawing.Color.DarkGray
        Me.WebButton2.cuteFont = New System.Drawing.Font(STR_Arial, CSng(12), System.Drawing.FontStyle.Bold)
        Me.WebButton2.cuteTransParent1 = NUM_ZERO
        Me.WebButton2.cuteTransParent2 = 60
        Me.WebButton2.Image = Global.NORROTIA.My.Resources.Resources.close
        Me.WebButton2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.WebButton2.Location = New System.Drawing.Point(247, 13)
        Me.WebButton2.Name = "WebButton2"
        Me.WebButton2.Size = New System.Drawing.Size(97, 33)
        Me.WebButton2.TabIndex = 1
        Me.WebButton2.Text = " خروج"
        Me.WebButton2.UseVisualStyleBackColor = True
        '
        'WebButton1
        '
        Me.WebButton1.cuteColor1 = System.Drawing.Color.LightGray
        Me.WebButton1.cuteColor2 = System.Drawing.Color.DarkGray
        Me.WebButton1.cuteFont = New System.Drawing.Font(STR_Arial, CSng(12), System.Drawing.FontStyle.Bold)
        Me.WebButton1.cuteTransParent1 = NUM_ZERO
        Me.WebButton1.cuteTransParent2 = 60
        Me.WebButton1.Image = Global.NORROTIA.My.Resources.Resources.NewDoc
        Me.WebButton1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.WebButton1.Location = New System.Drawing.Point(9, 13)
        Me.WebButton1.Name = "WebButton1"
        Me.WebButton1.Size = New System.Drawing.Size(105, 33)
        Me.WebButton1.TabIndex = 0
        Me.WebButton1.Text = " جديد"
        Me.WebButton1.UseVisualStyleBackColor = True
        '
        'lvw_FormGNL3_2_Data
        '
        Me.lvw_FormGNL3_2_Data.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader2, Me.ColumnHeader4, Me.ColumnHeader5, Me.ID})
        Me.lvw_FormGNL3_2_Data.FullRowSelect = True
        Me.lvw_FormGNL3_2_Data.Location = New System.Drawing.Point(9, 59)
        Me.lvw_FormGNL3_2_Data.MultiSelect = False
        Me.lvw_FormGNL3_2_Data.Name = "lvw_FormGNL3_2_Data"
        Me.lvw_FormGNL3_2_Data.Size = New System.Drawing.Size(503, 397)
        Me.lvw_FormGNL3_2_Data.TabIndex = 4
        Me.lvw_FormGNL3_2_Data.UseCompatibleStateImageBehavior = False
        Me.lvw_FormGNL3_2_Data.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "ID"
        Me.ColumnHeader2.Width = 33
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.DisplayIndex = 2
        Me.ColumnHeader4.Text = "Nom"
        Me.ColumnHeader4.Width = 144
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.DisplayIndex = 1
        Me.ColumnHeader5.Text = "Code"
        Me.ColumnHeader5.Width = 129
        '
        'ID
        '
        Me.ID.DisplayIndex = 3
        Me.ID.Text = ""
        Me.ID.Width = 0
        '
        'GradientPanel1
        '
        Me.GradientPanel1.BackColor = System.Drawing.Color.Transparent
        Me.GradientPanel1.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.GradientPanel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GradientPanel1.Controls.Add(Me.Label1)
        Me.GradientPanel1.Controls.Add(Me.btn_update)
        Me.GradientPanel1.Controls.Add(Me.Label2)
        Me.GradientPanel1.Controls.Add(Me.lvw_FormGNL3_2_Data)
        Me.GradientPanel1.Controls.Add(Me.WebButton2)
        Me.GradientPanel1.Controls.Add(Me.WebButton1)
        Me.GradientPanel1.CornerType = UIComponents.CornerType.Oval
        Me.GradientPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GradientPanel1.Gradient.[End] = System.Drawing.Color.White
        Me.GradientPanel1.Gradient.Start = System.Drawing.Color.Silver
        Me.GradientPanel1.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GradientPanel1.Location = New System.Drawing.Point(0, 0)
        Me.GradientPanel1.Name = "GradientPanel1"
        Me.GradientPanel1.Size = New System.Drawing.Size(521, 465)
        Me.GradientPanel1.TabIndex = 5
        '
        'btn_update
        '
        Me.btn_update.Image = Global.NORROTIA.My.Resources.Resources.EditDoc
        Me.btn_update.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_update.Location = New System.Drawing.Point(120, 13)
        Me.btn_update.Name = "btn_update"
        Me.btn_update.Size = New System.Drawing.Size(121, 33)
        Me.btn_update.TabIndex = 3
        Me.btn_update.Text = "تعديل"
        Me.btn_update.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Green
        Me.Label2.Location = New System.Drawing.Point(9, 440)
        Me.Label2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(42, 14)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = ">>>>"
        '
        'bkw_loaddata
        '
        Me.bkw_loaddata.WorkerSupportsCancellation = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial Black", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Maroon
        Me.Label1.Location = New System.Drawing.Point(303, 29)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(209, 14)
        Me.Label1.TabIndex = 12
        Me.Label1.Tag = ""
        Me.Label1.Text = "تعريف النماذج المالية"
        '
        'frm_FormGNL3_NewOrUpdate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(521, 465)
        Me.Controls.Add(Me.GradientPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "frm_FormGNL3_NewOrUpdate"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_FormGNL3_NewOrUpdate"
        Me.GradientPanel1.ResumeLayout(False)
        Me.GradientPanel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lvw_FormGNL3_2_Data As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents WebButton1 As WebControl.WebButton
    Friend WithEvents WebButton2 As WebControl.WebButton
    Friend WithEvents ID As System.Windows.Forms.ColumnHeader
    Friend WithEvents GradientPanel1 As UIComponents.GradientPanel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btn_update As System.Windows.Forms.Button
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents bkw_loaddata As System.ComponentModel.BackgroundWorker
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
