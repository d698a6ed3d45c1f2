<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_Update_DP3
    Inherits System.Windows.Forms.Form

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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GradientPanel1 = New UIComponents.GradientPanel
        Me.Label7 = New System.Windows.Forms.Label
        Me.btn_update = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.lvw_Form2_Data = New System.Windows.Forms.ListView
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ID = New System.Windows.Forms.ColumnHeader
        Me.btn_Close = New WebControl.WebButton
        Me.btn_New = New WebControl.WebButton
        Me.GradientPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GradientPanel1
        '
        Me.GradientPanel1.BackColor = System.Drawing.Color.Transparent
        Me.GradientPanel1.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.GradientPanel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GradientPanel1.Controls.Add(Me.Label7)
        Me.GradientPanel1.Controls.Add(Me.btn_update)
        Me.GradientPanel1.Controls.Add(Me.Label2)
        Me.GradientPanel1.Controls.Add(Me.lvw_Form2_Data)
        Me.GradientPanel1.Controls.Add(Me.btn_Close)
        Me.GradientPanel1.Controls.Add(Me.btn_New)
        Me.GradientPanel1.CornerType = UIComponents.CornerType.Box
        Me.GradientPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GradientPanel1.Gradient.End = System.Drawing.Color.White
        Me.GradientPanel1.Gradient.Start = System.Drawing.Color.Silver
        Me.GradientPanel1.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GradientPanel1.Location = New System.Drawing.Point(0, 0)
        Me.GradientPanel1.Name = "GradientPanel1"
        Me.GradientPanel1.Size = New System.Drawing.Size(604, 530)
        Me.GradientPanel1.TabIndex = 0
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Maroon
        Me.Label7.Location = New System.Drawing.Point(3, 11)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(221, 26)
        Me.Label7.TabIndex = 4
        Me.Label7.Tag = ""
        Me.Label7.Text = "New Booking DP3-F(2)"
        '
        'btn_update
        '
        Me.btn_update.Image = Global.NORROTIA.My.Resources.Resources.EditDoc
        Me.btn_update.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_update.Location = New System.Drawing.Point(227, 487)
        Me.btn_update.Name = "btn_update"
        Me.btn_update.Size = New System.Drawing.Size(126, 33)
        Me.btn_update.TabIndex = 3
        Me.btn_update.Text = "&Update"
        Me.btn_update.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Green
        Me.Label2.Location = New System.Drawing.Point(17, 48)
        Me.Label2.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(165, 19)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Double tab to update..."
        '
        'lvw_Form2_Data
        '
        Me.lvw_Form2_Data.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader2, Me.ID})
        Me.lvw_Form2_Data.FullRowSelect = True
        Me.lvw_Form2_Data.Location = New System.Drawing.Point(8, 70)
        Me.lvw_Form2_Data.MultiSelect = False
        Me.lvw_Form2_Data.Name = "lvw_Form2_Data"
        Me.lvw_Form2_Data.Size = New System.Drawing.Size(586, 408)
        Me.lvw_Form2_Data.TabIndex = 1
        Me.lvw_Form2_Data.UseCompatibleStateImageBehavior = False
        Me.lvw_Form2_Data.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Date Stamp"
        Me.ColumnHeader2.Width = 564
        '
        'ID
        '
        Me.ID.Width = 0
        '
        'btn_Close
        '
        Me.btn_Close.cuteColor1 = System.Drawing.Color.LightGray
        Me.btn_Close.cuteColor2 = System.Drawing.Color.DarkGray
        Me.btn_Close.cuteFont = CType(New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold), System.Drawing.Font)
        Me.btn_Close.cuteTransParent1 = 10
        Me.btn_Close.cuteTransParent2 = 100
        Me.btn_Close.Image = Global.NORROTIA.My.Resources.Resources.close
        Me.btn_Close.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Close.Location = New System.Drawing.Point(359, 487)
        Me.btn_Close.Name = "btn_Close"
        Me.btn_Close.Size = New System.Drawing.Size(105, 33)
        Me.btn_Close.TabIndex = 0
        Me.btn_Close.Text = "Close"
        Me.btn_Close.UseVisualStyleBackColor = True
        '
        'btn_New
        '
        Me.btn_New.cuteColor1 = System.Drawing.Color.LightGray
        Me.btn_New.cuteColor2 = System.Drawing.Color.DarkGray
        Me.btn_New.cuteFont = CType(New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold), System.Drawing.Font)
        Me.btn_New.cuteTransParent1 = 10
        Me.btn_New.cuteTransParent2 = 100
        Me.btn_New.Image = Global.NORROTIA.My.Resources.Resources.NewDoc
        Me.btn_New.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_New.Location = New System.Drawing.Point(97, 487)
        Me.btn_New.Name = "btn_New"
        Me.btn_New.Size = New System.Drawing.Size(124, 33)
        Me.btn_New.TabIndex = 0
        Me.btn_New.Text = "&New"
        Me.btn_New.UseVisualStyleBackColor = True
        '
        'Form_Update_DP3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(604, 530)
        Me.Controls.Add(Me.GradientPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "Form_Update_DP3"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Form_Update_DP3"
        Me.GradientPanel1.ResumeLayout(False)
        Me.GradientPanel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GradientPanel1 As UIComponents.GradientPanel
    Friend WithEvents btn_update As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lvw_Form2_Data As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ID As System.Windows.Forms.ColumnHeader
    Friend WithEvents btn_Close As WebControl.WebButton
    Friend WithEvents btn_New As WebControl.WebButton
    Friend WithEvents Label7 As System.Windows.Forms.Label
End Class
