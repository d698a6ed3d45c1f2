<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Cos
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
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle35 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle36 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle37 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle33 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle35 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle36 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle37 = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Cos))
        Me.grd_shareSplit = New GenericDataGridView.GenericDataGridView(Me.components)
        Me.chk = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.btn_Save = New System.Windows.Forms.Button
        Me.btn_Close = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.lbl_MeeName = New System.Windows.Forms.Label
        Me.dtp_trnsDate = New System.Windows.Forms.DateTimePicker
        Me.lbl_dateTrns = New System.Windows.Forms.Label
        CType(Me.grd_shareSplit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grd_shareSplit
        '
        Me.grd_shareSplit.AllowUserToAddRows = False
        Me.grd_shareSplit.AllowUserToDeleteRows = False
        DataGridViewCellStyle31.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle31.ForeColor = System.Drawing.Color.Black
        Me.grd_shareSplit.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle31
        Me.grd_shareSplit.ChangeEscape = False
        Me.grd_shareSplit.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle29.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle29.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle29.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle29.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle29.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle29.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grd_shareSplit.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle29
        Me.grd_shareSplit.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grd_shareSplit.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.chk, Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.Column2, Me.Column1, Me.Column4, Me.Column3, Me.DataGridViewTextBoxColumn3})
        Me.grd_shareSplit.DataColumns = Nothing
        Me.grd_shareSplit.DataColumnsTable = Nothing
        Me.grd_shareSplit.DataConnection = Nothing
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle30.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle30.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle30.ForeColor = System.Drawing.Color.Blue
        DataGridViewCellStyle30.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle30.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle30.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grd_shareSplit.DefaultCellStyle = DataGridViewCellStyle30
        Me.grd_shareSplit.Location = New System.Drawing.Point(8, 95)
        Me.grd_shareSplit.Name = "grd_shareSplit"
        DataGridViewCellStyle33.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle33.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle33.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle33.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle33.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle33.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle33.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grd_shareSplit.RowHeadersDefaultCellStyle = DataGridViewCellStyle33
        Me.grd_shareSplit.RowHeadersVisible = False
        DataGridViewCellStyle32.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle32.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle32.NullValue = Nothing
        Me.grd_shareSplit.RowsDefaultCellStyle = DataGridViewCellStyle32
        Me.grd_shareSplit.Size = New System.Drawing.Size(688, 201)
        Me.grd_shareSplit.TabIndex = 101
        '
        'chk
        '
        Me.chk.HeaderText = "Sel"
        Me.chk.Name = "chk"
        Me.chk.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.chk.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'DataGridViewTextBoxColumn1
        '
        DataGridViewCellStyle35.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle35.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle35.ForeColor = System.Drawing.Color.Black
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle35
        Me.DataGridViewTextBoxColumn1.HeaderText = "From No."
        Me.DataGridViewTextBoxColumn1.Name = "DistinctiveNoFrom"
        Me.DataGridViewTextBoxColumn1.Width = 60
        '
        'DataGridViewTextBoxColumn2
        '
        DataGridViewCellStyle36.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle36.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle36.ForeColor = System.Drawing.Color.Black
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle36
        Me.DataGridViewTextBoxColumn2.HeaderText = "To No."
        Me.DataGridViewTextBoxColumn2.Name = "DistinctiveNoTo"
        Me.DataGridViewTextBoxColumn2.Width = 60
        '
        'Column2
        '
        Me.Column2.HeaderText = "No. of Shares"
        Me.Column2.Name = "NoofShareInCertific"
        Me.Column2.Width = 40
        '
        'Column1
        '
        Me.Column1.HeaderText = "Amt Payable"
        Me.Column1.Name = "Amtpayble"
        Me.Column1.Width = 60
        '
        'Column4
        '
        Me.Column4.HeaderText = "Amt Due"
        Me.Column4.Name = "Amtdue"
        '
        'Column3
        '
        Me.Column3.HeaderText = "Amt Payed"
        Me.Column3.Name = "FlagN1"
        Me.Column3.Width = 60
        '
        'DataGridViewTextBoxColumn3
        '
        DataGridViewCellStyle37.ForeColor = System.Drawing.Color.Black
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle37
        Me.DataGridViewTextBoxColumn3.FillWeight = 222.2223!
        Me.DataGridViewTextBoxColumn3.HeaderText = "ShareAllotmentId"
        Me.DataGridViewTextBoxColumn3.Name = "ShareAllotmentId"
        Me.DataGridViewTextBoxColumn3.Visible = False
        Me.DataGridViewTextBoxColumn3.Width = 5
        '
        'btn_Save
        '
        Me.btn_Save.BackColor = System.Drawing.Color.Transparent
        Me.btn_Save.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Save.Image = Global.NORROTIA.My.Resources.Resources.save
        Me.btn_Save.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btn_Save.Location = New System.Drawing.Point(132, 61)
        Me.btn_Save.Name = "btn_Save"
        Me.btn_Save.Size = New System.Drawing.Size(88, 32)
        Me.btn_Save.TabIndex = 106
        Me.btn_Save.Text = "Transfer"
        Me.btn_Save.UseVisualStyleBackColor = False
        '
        'btn_Close
        '
        Me.btn_Close.BackColor = System.Drawing.Color.Transparent
        Me.btn_Close.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Close.Image = Global.NORROTIA.My.Resources.Resources.close
        Me.btn_Close.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btn_Close.Location = New System.Drawing.Point(238, 61)
        Me.btn_Close.Name = "btn_Close"
        Me.btn_Close.Size = New System.Drawing.Size(88, 32)
        Me.btn_Close.TabIndex = 105
        Me.btn_Close.Text = "Close"
        Me.btn_Close.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(10, 35)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(78, 16)
        Me.Label1.TabIndex = 107
        Me.Label1.Tag = ""
        Me.Label1.Text = "Transferor"
        '
        'lbl_MeeName
        '
        Me.lbl_MeeName.AutoSize = True
        Me.lbl_MeeName.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_MeeName.Location = New System.Drawing.Point(132, 35)
        Me.lbl_MeeName.Name = "lbl_MeeName"
        Me.lbl_MeeName.Size = New System.Drawing.Size(78, 16)
        Me.lbl_MeeName.TabIndex = 108
        Me.lbl_MeeName.Tag = ""
        Me.lbl_MeeName.Text = "From No."
        '
        'dtp_trnsDate
        '
        Me.dtp_trnsDate.Checked = False
        Me.dtp_trnsDate.CustomFormat = "dd-MMMM-yyyy"
        Me.dtp_trnsDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtp_trnsDate.Location = New System.Drawing.Point(440, 32)
        Me.dtp_trnsDate.Name = "dtp_trnsDate"
        Me.dtp_trnsDate.ShowCheckBox = True
        Me.dtp_trnsDate.Size = New System.Drawing.Size(210, 22)
        Me.dtp_trnsDate.TabIndex = 109
        '
        'lbl_dateTrns
        '
        Me.lbl_dateTrns.AutoSize = True
        Me.lbl_dateTrns.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_dateTrns.Location = New System.Drawing.Point(350, 35)
        Me.lbl_dateTrns.Name = "lbl_dateTrns"
        Me.lbl_dateTrns.Size = New System.Drawing.Size(82, 16)
        Me.lbl_dateTrns.TabIndex = 110
        Me.lbl_dateTrns.Tag = "Folio No"
        Me.lbl_dateTrns.Text = "Trns. Date"
        '
        'Frm_Cos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(706, 299)
        Me.Controls.Add(Me.dtp_trnsDate)
        Me.Controls.Add(Me.lbl_dateTrns)
        Me.Controls.Add(Me.lbl_MeeName)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btn_Save)
        Me.Controls.Add(Me.btn_Close)
        Me.Controls.Add(Me.grd_shareSplit)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Frm_Cos"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Transfer Shares"
        CType(Me.grd_shareSplit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents grd_shareSplit As GenericDataGridView.GenericDataGridView
    Friend WithEvents btn_Save As System.Windows.Forms.Button
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lbl_MeeName As System.Windows.Forms.Label
    Friend WithEvents chk As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dtp_trnsDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents lbl_dateTrns As System.Windows.Forms.Label
End Class
