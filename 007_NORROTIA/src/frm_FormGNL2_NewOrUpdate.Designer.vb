<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_FormGNL2_NewOrUpdate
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
        Me.WebButton2 = New WebControl.WebButton
        Me.WebButton1 = New WebControl.WebButton
        Me.lvw_FormGNL2_2_Data = New System.Windows.Forms.ListView
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.ID = New System.Windows.Forms.ColumnHeader
        Me.GradientPanel1 = New UIComponents.GradientPanel
        Me.Label7 = New System.Windows.Forms.Label
        Me.btn_update = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.bkw_loaddata = New System.ComponentModel.BackgroundWorker
        Me.GradientPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'WebButton2
        '
        Me.WebButton2.cuteColor1 = System.Drawing.Color.LightGray
        Me.WebButton2.cuteColor2 = System.Drawing.Color.DarkGray
        Me.WebButton2.cuteFont = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular)
        Me.WebButton2.cuteTransParent1 = False
        Me.WebButton2.cuteTransParent2 = False
        Me.WebButton2.Image = Global.NORROTIA.My.Resources.Resources.close
        Me.WebButton2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.WebButton2.Location = New System.Drawing.Point(206, 151)
        Me.WebButton2.Name = "WebButton2"
        Me.WebButton2.Size = New System.Drawing.Size(128, 31)
        Me.WebButton2.TabIndex = 5
        Me.WebButton2.Text = "Annuler Calcul"
        Me.WebButton2.UseVisualStyleBackColor = True
        '
        'WebButton1
        '
        Me.WebButton1.cuteColor1 = System.Drawing.Color.LightGray
        Me.WebButton1.cuteColor2 = System.Drawing.Color.DarkGray
        Me.WebButton1.cuteFont = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular)
        Me.WebButton1.cuteTransParent1 = False
        Me.WebButton1.cuteTransParent2 = False
        Me.WebButton1.Image = Global.NORROTIA.My.Resources.Resources.NewDoc
        Me.WebButton1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.WebButton1.Location = New System.Drawing.Point(1, 152)
        Me.WebButton1.Name = "WebButton1"
        Me.WebButton1.Size = New System.Drawing.Size(128, 31)
        Me.WebButton1.TabIndex = 4
        Me.WebButton1.Text = "Nouveau Calcul"
        Me.WebButton1.UseVisualStyleBackColor = True
        '
        'lvw_FormGNL2_2_Data
        '
        Me.lvw_FormGNL2_2_Data.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader2, Me.ColumnHeader3, Me.ID})
        Me.lvw_FormGNL2_2_Data.FullRowSelect = True
        Me.lvw_FormGNL2_2_Data.Location = New System.Drawing.Point(1, 71)
        Me.lvw_FormGNL2_2_Data.MultiSelect = False
        Me.lvw_FormGNL2_2_Data.Name = "lvw_FormGNL2_2_Data"
        Me.lvw_FormGNL2_2_Data.Size = New System.Drawing.Size(755, 77)
        Me.lvw_FormGNL2_2_Data.TabIndex = 3
        Me.lvw_FormGNL2_2_Data.UseCompatibleStateImageBehavior = False
        Me.lvw_FormGNL2_2_Data.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = ""
        Me.ColumnHeader2.Width = 0
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.DisplayIndex = 1
        Me.ColumnHeader3.Text = "Date de calcul"
        Me.ColumnHeader3.Width = 249
        '
        'ID
        '
        Me.ID.DisplayIndex = 2
        Me.ID.Text = ""
        Me.ID.Width = 0
        '
        'GradientPanel1
        '
        Me.GradientPanel1.BackColor = System.Drawing.Color.Transparent
        Me.GradientPanel1.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.GradientPanel1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.GradientPanel1.Controls.Add(Me.Label7)
        Me.GradientPanel1.Controls.Add(Me.btn_update)
        Me.GradientPanel1.Controls.Add(Me.Label2)
        Me.GradientPanel1.Controls.Add(Me.lvw_FormGNL2_2_Data)
        Me.GradientPanel1.Controls.Add(Me.WebButton2)
        Me.GradientPanel1.Controls.Add(Me.WebButton1)
        Me.GradientPanel1.CornerType = UIComponents.CornerType.ContinuousCurve
        Me.GradientPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GradientPanel1.Gradient.End = System.Drawing.Color.White
        Me.GradientPanel1.Gradient.Start = System.Drawing.Color.Silver
        Me.GradientPanel1.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal
        Me.GradientPanel1.Location = New System.Drawing.Point(0, 0)
        Me.GradientPanel1.Name = "GradientPanel1"
        Me.GradientPanel1.Size = New System.Drawing.Size(757, 193)
        Me.GradientPanel1.TabIndex = 15
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Maroon
        Me.Label7.Location = New System.Drawing.Point(4, 15)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(179, 23)
        Me.Label7.TabIndex = 13
        Me.Label7.Tag = ""
        Me.Label7.Text = "Liste des calculs"
        '
        'btn_update
        '
        Me.btn_update.Image = Global.NORROTIA.My.Resources.Resources.EditDoc
        Me.btn_update.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_update.Location = New System.Drawing.Point(522, 152)
        Me.btn_update.Name = "btn_update"
        Me.btn_update.Size = New System.Drawing.Size(128, 31)
        Me.btn_update.TabIndex = 6
        Me.btn_update.Text = "Editer"
        Me.btn_update.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Green
        Me.Label2.Location = New System.Drawing.Point(524, 46)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(191, 23)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "Créer un nouveau calcul"
        '
        'bkw_loaddata
        '
        Me.bkw_loaddata.WorkerSupportsCancellation = True
        '
        'frm_FormGNL2_NewOrUpdate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(757, 193)
        Me.Controls.Add(Me.GradientPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.KeyPreview = True
        Me.Name = "frm_FormGNL2_NewOrUpdate"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_FormGNL2_NewOrUpdate"
        Me.GradientPanel1.ResumeLayout(False)
        Me.GradientPanel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lvw_FormGNL2_2_Data As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents WebButton1 As WebControl.WebButton
    Friend WithEvents WebButton2 As WebControl.WebButton
    Friend WithEvents ID As System.Windows.Forms.ColumnHeader
    Friend WithEvents GradientPanel1 As UIComponents.GradientPanel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btn_update As System.Windows.Forms.Button
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents bkw_loaddata As System.ComponentModel.BackgroundWorker
    Friend WithEvents Label7 As System.Windows.Forms.Label
End Class
