<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Browser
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
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btn_import = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Location = New System.Drawing.Point(180, 300)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.Size = New System.Drawing.Size(100, 43)
        Me.WebBrowser1.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial Narrow", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(2, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(134, 18)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Browser Script Started"
        '
        'btn_import
        '
        Me.btn_import.Font = New System.Drawing.Font("Arial Narrow", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_import.Image = Global.NORROTIA.My.Resources.Resources.Import
        Me.btn_import.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_import.Location = New System.Drawing.Point(6, 41)
        Me.btn_import.Name = "btn_import"
        Me.btn_import.Size = New System.Drawing.Size(117, 25)
        Me.btn_import.TabIndex = 26
        Me.btn_import.Text = "Read From File"
        Me.btn_import.UseVisualStyleBackColor = True
        '
        'Frm_Browser
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(130, 75)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btn_import)
        Me.Controls.Add(Me.WebBrowser1)
        Me.Name = "Frm_Browser"
        Me.Text = "Clear"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btn_import As System.Windows.Forms.Button
End Class
