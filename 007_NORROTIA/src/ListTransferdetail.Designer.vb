<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ListTransferdetail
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ListTransferdetail))
        Me.listShareApplicationMaster = New System.Windows.Forms.ListView()
        Me.Id = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Sharectaegory = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.shreMemName = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.TranferA = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.TransferAmt = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lbl_Namehol = New System.Windows.Forms.Label()
        Me.txt_search = New WebControl.WebTextBox()
        Me.lst_director = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.bkw_loaddata = New System.ComponentModel.BackgroundWorker()
        Me.btn_update = New System.Windows.Forms.Button()
        Me.btn_Close = New WebControl.WebButton()
        Me.btn_New = New WebControl.WebButton()
        Me.SuspendLayout()
        '
        'listShareApplicationMaster
        '
        Me.listShareApplicationMaster.AutoArrange = False
        Me.listShareApplicationMaster.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.Id, Me.Sharectaegory, Me.shreMemName, Me.TranferA, Me.TransferAmt})
        Me.listShareApplicationMaster.FullRowSelect = True
        Me.listShareApplicationMaster.Location = New System.Drawing.Point(10, 49)
        Me.listShareApplicationMaster.MultiSelect = False
        Me.listShareApplicationMaster.Name = "listShareApplicationMaster"
        Me.listShareApplicationMaster.Size = New System.Drawing.Size(621, 310)
        Me.listShareApplicationMaster.TabIndex = 4
        Me.listShareApplicationMaster.UseCompatibleStateImageBehavior = False
        Me.listShareApplicationMaster.View = System.Windows.Forms.View.Details
        '
        'Id
        '
        Me.Id.Text = ""
        Me.Id.Width = 0
        '
        'Sharectaegory
        '
        Me.Sharectaegory.Text = "Share Category"
        Me.Sharectaegory.Width = 230
        '
        'shreMemName
        '
        Me.shreMemName.Text = "Name"
        Me.shreMemName.Width = 200
        '
        'TranferA
        '
        Me.TranferA.Text = "Transfer From"
        Me.TranferA.Width = 70
        '
        'TransferAmt
        '
        Me.TransferAmt.Text = "Transfer To"
        Me.TransferAmt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TransferAmt.Width = 100
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Calibri", 22.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Green
        Me.Label2.Location = New System.Drawing.Point(18, 10)
        Me.Label2.Margin = New System.Windows.Forms.Padding(8, 5, 8, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(365, 36)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Transfer Share Detail"
        '
        'lbl_Namehol
        '
        Me.lbl_Namehol.AutoSize = True
        Me.lbl_Namehol.Font = New System.Drawing.Font("MS Reference Sans Serif", 11.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Namehol.Location = New System.Drawing.Point(430, 13)
        Me.lbl_Namehol.Name = "lbl_Namehol"
        Me.lbl_Namehol.Size = New System.Drawing.Size(190, 18)
        Me.lbl_Namehol.TabIndex = 1
        Me.lbl_Namehol.Tag = "Paid_Amount"
        Me.lbl_Namehol.Text = "Search Transfer"
        '
        'txt_search
        '
        Me.txt_search.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.NONE
        Me.txt_search.BackColor = System.Drawing.Color.White
        Me.txt_search.Backcolor1 = System.Drawing.Color.White
        Me.txt_search.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_search.ConnectToListView = False
        Me.txt_search.CustomInputTypeString = Nothing
        Me.txt_search.EnterColor = System.Drawing.Color.White
        Me.txt_search.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_search.EnterForeColor = System.Drawing.Color.Black
        Me.txt_search.ForeColor = System.Drawing.Color.Black
        Me.txt_search.HelpString = ""
        Me.txt_search.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.NONE
        Me.txt_search.IsValidated = False
        Me.txt_search.LeaveColor = System.Drawing.Color.White
        Me.txt_search.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_search.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_search.ListView = Me.lst_director
        Me.txt_search.Location = New System.Drawing.Point(430, 32)
        Me.txt_search.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_search.MandatoryField = False
        Me.txt_search.Max = CType(0, Long)
        Me.txt_search.MaxLength = 20
        Me.txt_search.Min = CType(0, Long)
        Me.txt_search.Name = "txt_search"
        Me.txt_search.OnEnterBackMoveFocus = False
        Me.txt_search.OnLeftRightMoveFocus = False
        Me.txt_search.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.ALL
        Me.txt_search.RegularExpression = Nothing
        Me.txt_search.RegularExpressionErrorMessage = Nothing
        Me.txt_search.SearchColumnIndex = 0
        Me.txt_search.ShowHelp = False
        Me.txt_search.ShowMessage = False
        Me.txt_search.Size = New System.Drawing.Size(200, 20)
        Me.txt_search.TabIndex = 103
        '
        'lst_director
        '
        Me.lst_director.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader4})
        Me.lst_director.Font = New System.Drawing.Font("MS Reference Sans Serif", 11.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lst_director.FullRowSelect = True
        Me.lst_director.HideSelection = False
        Me.lst_director.Location = New System.Drawing.Point(430, 53)
        Me.lst_director.Name = "lst_director"
        Me.lst_director.Size = New System.Drawing.Size(200, 112)
        Me.lst_director.TabIndex = 104
        Me.lst_director.UseCompatibleStateImageBehavior = False
        Me.lst_director.View = System.Windows.Forms.View.Details
        Me.lst_director.Visible = False
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "ColumnHeader1"
        Me.ColumnHeader1.Width = 172
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "ColumnHeader4"
        Me.ColumnHeader4.Width = 0
        '
        'bkw_loaddata
        '
        Me.bkw_loaddata.WorkerSupportsCancellation = True
        '
        'btn_update
        '
        Me.btn_update.Image = Global.NORROTIA.My.Resources.Resources.EditDoc
        Me.btn_update.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_update.Location = New System.Drawing.Point(472, 361)
        Me.btn_update.Name = "btn_update"
        Me.btn_update.Size = New System.Drawing.Size(69, 26)
        Me.btn_update.TabIndex = 187
        Me.btn_update.Text = "&Update"
        Me.btn_update.UseVisualStyleBackColor = True
        '
        'btn_Close
        '
        Me.btn_Close.cuteColor1 = System.Drawing.Color.LightGray
        Me.btn_Close.cuteColor2 = System.Drawing.Color.DarkGray
        Me.btn_Close.cuteFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold)
        Me.btn_Close.cuteTransParent1 = 150
        Me.btn_Close.cuteTransParent2 = 50
        Me.btn_Close.Image = Global.NORROTIA.My.Resources.Resources.close
        Me.btn_Close.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_Close.Location = New System.Drawing.Point(568, 361)
        Me.btn_Close.Name = "btn_Close"
        Me.btn_Close.Size = New System.Drawing.Size(63, 26)
        Me.btn_Close.TabIndex = 189
        Me.btn_Close.Text = "&Cancel"
        Me.btn_Close.UseVisualStyleBackColor = True
        '
        'btn_New
        '
        Me.btn_New.cuteColor1 = System.Drawing.Color.LightGray
        Me.btn_New.cuteColor2 = System.Drawing.Color.DarkGray
        Me.btn_New.cuteFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold)
        Me.btn_New.cuteTransParent1 = 150
        Me.btn_New.cuteTransParent2 = 50
        Me.btn_New.Image = Global.NORROTIA.My.Resources.Resources.NewDoc
        Me.btn_New.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_New.Location = New System.Drawing.Point(379, 361)
        Me.btn_New.Name = "btn_New"
        Me.btn_New.Size = New System.Drawing.Size(90, 26)
        Me.btn_New.TabIndex = 190
        Me.btn_New.Text = "&New"
        Me.btn_New.UseVisualStyleBackColor = True
        '
        'ListTransferdetail
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(648, 390)
        Me.Controls.Add(Me.btn_update)
        Me.Controls.Add(Me.btn_Close)
        Me.Controls.Add(Me.btn_New)
        Me.Controls.Add(Me.lst_director)
        Me.Controls.Add(Me.txt_search)
        Me.Controls.Add(Me.lbl_Namehol)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.listShareApplicationMaster)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "ListTransferdetail"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Share Transfer Report"
        Me.Id = New System.Windows.Forms.ColumnHeader()
        Me.Sharectaegory = New System.Windows.Forms.ColumnHeader()
        Me.shreMemName = New System.Windows.Forms.ColumnHeader()
        Me.TranferA = New System.Windows.Forms.ColumnHeader()
        Me.TransferAmt = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents listShareApplicationMaster As System.Windows.Forms.ListView
    Friend WithEvents Id As System.Windows.Forms.ColumnHeader
    Friend WithEvents Sharectaegory As System.Windows.Forms.ColumnHeader
    Friend WithEvents shreMemName As System.Windows.Forms.ColumnHeader
    Friend WithEvents TranferA As System.Windows.Forms.ColumnHeader
    Friend WithEvents TransferAmt As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lbl_Namehol As System.Windows.Forms.Label
    Friend WithEvents txt_search As WebControl.WebTextBox
    Friend WithEvents lst_director As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents bkw_loaddata As System.ComponentModel.BackgroundWorker
    Friend WithEvents btn_update As System.Windows.Forms.Button
    Friend WithEvents btn_Close As WebControl.WebButton
    Friend WithEvents btn_New As WebControl.WebButton
End Class
