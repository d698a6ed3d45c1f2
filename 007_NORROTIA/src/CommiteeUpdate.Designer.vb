<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CommiteeUpdate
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

    Friend WithEvents GradientPanel1 As UIComponents.GradientPanel
    Friend WithEvents btn_update As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents listCommiteeMaster As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ID As System.Windows.Forms.ColumnHeader
    Friend WithEvents WebButton2 As WebControl.WebButton
    Friend WithEvents WebButton1 As WebControl.WebButton
    Friend WithEvents Label7 As System.Windows.Forms.Label
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GradientPanel1 = New UIComponents.GradientPanel
        Me.Label7 = New System.Windows.Forms.Label
        Me.btn_update = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.listCommiteeMaster = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ID = New System.Windows.Forms.ColumnHeader
        Me.WebButton2 = New WebControl.WebButton
        Me.WebButton1 = New WebControl.WebButton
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
        Me.GradientPanel1.Controls.Add(Me.listCommiteeMaster)
        Me.GradientPanel1.Controls.Add(Me.WebButton2)
        Me.GradientPanel1.Controls.Add(Me.WebButton1)
        Me.GradientPanel1.CornerType = UIComponents.CornerType.TopLeftBottomRightAndDownDiagonal
        Me.GradientPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GradientPanel1.Gradient.End = System.Drawing.Color.White
        Me.GradientPanel1.Gradient.Start = System.Drawing.Color.Silver
        Me.GradientPanel1.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.BackwardDiagonal
        Me.GradientPanel1.Location = New System.Drawing.Point(0, 0)
        Me.GradientPanel1.Name = "GradientPanel1"
        Me.GradientPanel1.Size = New System.Drawing.Size(389, 324)
        Me.GradientPanel1.TabIndex = 0
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Maroon
        Me.Label7.Location = New System.Drawing.Point(254, 4)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(128, 13)
        Me.Label7.TabIndex = 10
        Me.Label7.Tag = ""
        Me.Label7.Text = "Commitee Compostion"
        '
        'btn_update
        '
        Me.btn_update.Image = Global.NORROTIA.My.Resources.Resources.EditDoc
        Me.btn_update.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_update.Location = New System.Drawing.Point(304, 128)
        Me.btn_update.Name = "btn_update"
        Me.btn_update.Size = New System.Drawing.Size(78, 23)
        Me.btn_update.TabIndex = 1
        Me.btn_update.Text = "Update"
        Me.btn_update.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Green
        Me.Label2.Location = New System.Drawing.Point(10, 4)
        Me.Label2.Margin = New System.Windows.Forms.Padding(0, 0, 0, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(110, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "List Of Commitee"
        '
        'listCommiteeMaster
        '
        Me.listCommiteeMaster.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.listCommiteeMaster.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ID})
        Me.listCommiteeMaster.FullRowSelect = True
        Me.listCommiteeMaster.Location = New System.Drawing.Point(8, 20)
        Me.listCommiteeMaster.MultiSelect = False
        Me.listCommiteeMaster.Name = "listCommiteeMaster"
        Me.listCommiteeMaster.Size = New System.Drawing.Size(374, 100)
        Me.listCommiteeMaster.TabIndex = 2
        Me.listCommiteeMaster.UseCompatibleStateImageBehavior = False
        Me.listCommiteeMaster.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Commitee"
        Me.ColumnHeader1.Width = 300
        '
        'ID
        '
        Me.ID.Text = ""
        Me.ID.Width = 0
        '
        'WebButton2
        '
        Me.WebButton2.cuteColor1 = System.Drawing.Color.LightGray
        Me.WebButton2.cuteColor2 = System.Drawing.Color.DarkGray
        Me.WebButton2.cuteFont = CType(New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Bold), System.Drawing.Font)
        Me.WebButton2.cuteTransParent1 = 175
        Me.WebButton2.cuteTransParent2 = 175
        Me.WebButton2.Image = Global.NORROTIA.My.Resources.Resources.close
        Me.WebButton2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.WebButton2.Location = New System.Drawing.Point(8, 128)
        Me.WebButton2.Name = "WebButton2"
        Me.WebButton2.Size = New System.Drawing.Size(78, 24)
        Me.WebButton2.TabIndex = 6
        Me.WebButton2.Text = "Close"
        Me.WebButton2.UseVisualStyleBackColor = True
        '
        'WebButton1
        '
        Me.WebButton1.cuteColor1 = System.Drawing.Color.LightGray
        Me.WebButton1.cuteColor2 = System.Drawing.Color.DarkGray
        Me.WebButton1.cuteFont = CType(New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Bold), System.Drawing.Font)
        Me.WebButton1.cuteTransParent1 = 175
        Me.WebButton1.cuteTransParent2 = 175
        Me.WebButton1.Image = Global.NORROTIA.My.Resources.Resources.NewDoc
        Me.WebButton1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.WebButton1.Location = New System.Drawing.Point(92, 128)
        Me.WebButton1.Name = "WebButton1"
        Me.WebButton1.Size = New System.Drawing.Size(82, 23)
        Me.WebButton1.TabIndex = 7
        Me.WebButton1.Text = "New"
        Me.WebButton1.UseVisualStyleBackColor = True
        '
        'CommiteeUpdate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(389, 324)
        Me.Controls.Add(Me.GradientPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "CommiteeUpdate"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "CommiteeUpdate"
        Me.GradientPanel1.ResumeLayout(False)
        Me.GradientPanel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
