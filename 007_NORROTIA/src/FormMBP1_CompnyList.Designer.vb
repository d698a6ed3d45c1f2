<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormMBP1_CompnyList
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
        Me.GradientPanel1 = New UIComponents.GradientPanel
        Me.chk_SelectAll = New WebControl.WebCheckBox
        Me.chk_DigiSignByToken = New WebControl.WebCheckBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.lvw_FormMBP1_CompanyList = New System.Windows.Forms.ListView
        Me.DirID = New System.Windows.Forms.ColumnHeader
        Me.ID = New System.Windows.Forms.ColumnHeader
        Me.Shareholding = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.btn_Close = New WebControl.WebButton
        Me.btn_Print = New WebControl.WebButton
        Me.GradientPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GradientPanel1
        '
        Me.GradientPanel1.BackColor = System.Drawing.Color.Transparent
        Me.GradientPanel1.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.GradientPanel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GradientPanel1.Controls.Add(Me.chk_SelectAll)
        Me.GradientPanel1.Controls.Add(Me.chk_DigiSignByToken)
        Me.GradientPanel1.Controls.Add(Me.Label1)
        Me.GradientPanel1.Controls.Add(Me.Label2)
        Me.GradientPanel1.Controls.Add(Me.lvw_FormMBP1_CompanyList)
        Me.GradientPanel1.Controls.Add(Me.btn_Close)
        Me.GradientPanel1.Controls.Add(Me.btn_Print)
        Me.GradientPanel1.CornerType = UIComponents.CornerType.None
        Me.GradientPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GradientPanel1.Gradient.End = System.Drawing.Color.White
        Me.GradientPanel1.Gradient.Start = System.Drawing.Color.Silver
        Me.GradientPanel1.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.GradientPanel1.Location = New System.Drawing.Point(0, 0)
        Me.GradientPanel1.Name = "GradientPanel1"
        Me.GradientPanel1.Size = New System.Drawing.Size(386, 385)
        Me.GradientPanel1.TabIndex = 1
        '
        'chk_SelectAll
        '
        Me.chk_SelectAll.AutoSize = True
        Me.chk_SelectAll.Location = New System.Drawing.Point(14, 50)
        Me.chk_SelectAll.Name = "chk_SelectAll"
        Me.chk_SelectAll.Size = New System.Drawing.Size(117, 17)
        Me.chk_SelectAll.TabIndex = 0
        Me.chk_SelectAll.Tag = ""
        Me.chk_SelectAll.Text = "Select all listing"
        Me.chk_SelectAll.UseVisualStyleBackColor = True
        '
        'chk_DigiSignByToken
        '
        Me.chk_DigiSignByToken.AutoSize = True
        Me.chk_DigiSignByToken.Location = New System.Drawing.Point(154, 50)
        Me.chk_DigiSignByToken.Name = "chk_DigiSignByToken"
        Me.chk_DigiSignByToken.Size = New System.Drawing.Size(209, 17)
        Me.chk_DigiSignByToken.TabIndex = 0
        Me.chk_DigiSignByToken.Tag = ""
        Me.chk_DigiSignByToken.Text = "Selected Digital Signature by e-Keymedia"
        Me.chk_DigiSignByToken.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(11, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(143, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Please Select The Contract"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Green
        Me.Label2.Location = New System.Drawing.Point(11, 31)
        Me.Label2.Margin = New System.Windows.Forms.Padding(1, 2, 0, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(113, 14)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Please Select Output "
        '
        'lvw_FormMBP1_CompanyList
        '
        Me.lvw_FormMBP1_CompanyList.CheckBoxes = True
        Me.lvw_FormMBP1_CompanyList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.DirID, Me.ID, Me.Shareholding, Me.ColumnHeader2})
        Me.lvw_FormMBP1_CompanyList.FullRowSelect = True
        Me.lvw_FormMBP1_CompanyList.Location = New System.Drawing.Point(14, 69)
        Me.lvw_FormMBP1_CompanyList.MultiSelect = False
        Me.lvw_FormMBP1_CompanyList.Name = "lvw_FormMBP1_CompanyList"
        Me.lvw_FormMBP1_CompanyList.Size = New System.Drawing.Size(360, 272)
        Me.lvw_FormMBP1_CompanyList.TabIndex = 1
        Me.lvw_FormMBP1_CompanyList.UseCompatibleStateImageBehavior = False
        Me.lvw_FormMBP1_CompanyList.View = System.Windows.Forms.View.Details
        '
        'DirID
        '
        Me.DirID.Text = "Company"
        Me.DirID.Width = 295
        '
        'ID
        '
        Me.ID.Width = 0
        '
        'Shareholding
        '
        Me.Shareholding.Text = "Shareholding"
        Me.Shareholding.Width = 0
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = ""
        Me.ColumnHeader2.Width = 0
        '
        'btn_Close
        '
        Me.btn_Close.cuteColor1 = System.Drawing.Color.LightGray
        Me.btn_Close.cuteColor2 = System.Drawing.Color.DarkGray
        Me.btn_Close.cuteFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular)
        Me.btn_Close.cuteTransParent1 = 150
        Me.btn_Close.cuteTransParent2 = 200
        Me.btn_Close.Image = Global.NORROTIA.My.Resources.Resources.close
        Me.btn_Close.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Close.Location = New System.Drawing.Point(137, 347)
        Me.btn_Close.Name = "btn_Close"
        Me.btn_Close.Size = New System.Drawing.Size(119, 28)
        Me.btn_Close.TabIndex = 0
        Me.btn_Close.Text = "ปิดหน้าจอนี้"
        Me.btn_Close.UseVisualStyleBackColor = True
        '
        'btn_Print
        '
        Me.btn_Print.cuteColor1 = System.Drawing.Color.LightGray
        Me.btn_Print.cuteColor2 = System.Drawing.Color.DarkGray
        Me.btn_Print.cuteFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular)
        Me.btn_Print.cuteTransParent1 = 150
        Me.btn_Print.cuteTransParent2 = 200
        Me.btn_Print.Image = Global.NORROTIA.My.Resources.Resources.Report
        Me.btn_Print.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Print.Location = New System.Drawing.Point(10, 347)
        Me.btn_Print.Name = "btn_Print"
        Me.btn_Print.Size = New System.Drawing.Size(119, 28)
        Me.btn_Print.TabIndex = 0
        Me.btn_Print.Text = "สั่งเอกสาร"
        Me.btn_Print.UseVisualStyleBackColor = True
        '
        'FormMBP1_CompnyList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(386, 385)
        Me.Controls.Add(Me.GradientPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.KeyPreview = True
        Me.Name = "FormMBP1_CompnyList"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "เลือกรายการบริษัทของ frm_mutualfund_input"
        Me.GradientPanel1.ResumeLayout(False)
        Me.GradientPanel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GradientPanel1 As UIComponents.GradientPanel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lvw_FormMBP1_CompanyList As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents DirID As System.Windows.Forms.ColumnHeader
    Friend WithEvents ID As System.Windows.Forms.ColumnHeader
    Friend WithEvents btn_Close As WebControl.WebButton
    Friend WithEvents btn_Print As WebControl.WebButton
    Friend WithEvents chk_SelectAll As WebControl.WebCheckBox
    Friend WithEvents chk_DigiSignByToken As WebControl.WebCheckBox
    Friend WithEvents Shareholding As System.Windows.Forms.ColumnHeader
End Class
