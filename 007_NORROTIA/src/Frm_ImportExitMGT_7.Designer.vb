<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_ImportExitMGT_7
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
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.gdv_Import = New GenericDataGridView.GenericDataGridView(Me.components)
        Me.chek = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btn_Close = New System.Windows.Forms.Button()
        Me.btn_Save = New System.Windows.Forms.Button()
        Me.lbl_fyear = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lbl_cin = New System.Windows.Forms.Label()
        Me.lbl_frmAuthCapital = New System.Windows.Forms.Label()
        CType(Me.gdv_Import, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gdv_Import
        '
        Me.gdv_Import.AllowUserToAddRows = False
        Me.gdv_Import.AllowUserToDeleteRows = False
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        Me.gdv_Import.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.gdv_Import.ChangeEscape = False
        Me.gdv_Import.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.gdv_Import.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.gdv_Import.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.gdv_Import.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.chek, Me.Column1, Me.Column4})
        Me.gdv_Import.DataColumns = Nothing
        Me.gdv_Import.DataColumnsTable = Nothing
        Me.gdv_Import.DataConnection = Nothing
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Blue
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.gdv_Import.DefaultCellStyle = DataGridViewCellStyle3
        Me.gdv_Import.Location = New System.Drawing.Point(0, 76)
        Me.gdv_Import.Name = "gdv_Import"
        Me.gdv_Import.RowHeadersVisible = False
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.NullValue = Nothing
        Me.gdv_Import.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.gdv_Import.Size = New System.Drawing.Size(536, 287)
        Me.gdv_Import.TabIndex = 32
        '
        'chek
        '
        Me.chek.HeaderText = ""
        Me.chek.Name = "chek"
        Me.chek.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.chek.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.chek.Width = 20
        '
        'Column1
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Black
        Me.Column1.DefaultCellStyle = DataGridViewCellStyle5
        Me.Column1.HeaderText = "Form Name"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Width = 130
        '
        'Column4
        '
        Me.Column4.HeaderText = "Fid"
        Me.Column4.Name = "Column4"
        Me.Column4.Visible = False
        '
        'btn_Close
        '
        Me.btn_Close.BackColor = System.Drawing.Color.Transparent
        Me.btn_Close.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Close.Image = Global.NORROTIA.My.Resources.close
        Me.btn_Close.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Close.Location = New System.Drawing.Point(192, 40)
        Me.btn_Close.Name = "btn_Close"
        Me.btn_Close.Size = New System.Drawing.Size(96, 30)
        Me.btn_Close.TabIndex = 34
        Me.btn_Close.Text = "Close"
        Me.btn_Close.UseVisualStyleBackColor = False
        '
        'btn_Save
        '
        Me.btn_Save.BackColor = System.Drawing.Color.Transparent
        Me.btn_Save.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Save.Image = Global.NORROTIA.My.Resources.save
        Me.btn_Save.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Save.Location = New System.Drawing.Point(48, 40)
        Me.btn_Save.Name = "btn_Save"
        Me.btn_Save.Size = New System.Drawing.Size(96, 30)
        Me.btn_Save.TabIndex = 33
        Me.btn_Save.Text = "Import"
        Me.btn_Save.UseVisualStyleBackColor = False
        '
        'lbl_fyear
        '
        Me.lbl_fyear.AutoSize = True
        Me.lbl_fyear.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_fyear.ForeColor = System.Drawing.Color.DarkRed
        Me.lbl_fyear.Location = New System.Drawing.Point(208, 8)
        Me.lbl_fyear.Name = "lbl_fyear"
        Me.lbl_fyear.Size = New System.Drawing.Size(129, 13)
        Me.lbl_fyear.TabIndex = 35
        Me.lbl_fyear.Tag = ""
        Me.lbl_fyear.Text = "1 April 2010-30 March 2011"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(104, 61)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 13)
        Me.Label2.TabIndex = 36
        Me.Label2.Tag = ""
        Me.Label2.Text = "Company Name :"
        '
        'lbl_cin
        '
        Me.lbl_cin.AutoSize = True
        Me.lbl_cin.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_cin.ForeColor = System.Drawing.Color.DarkRed
        Me.lbl_cin.Location = New System.Drawing.Point(344, 8)
        Me.lbl_cin.Name = "lbl_cin"
        Me.lbl_cin.Size = New System.Drawing.Size(13, 13)
        Me.lbl_cin.TabIndex = 37
        Me.lbl_cin.Tag = ""
        Me.lbl_cin.Text = "--"
        '
        'lbl_frmAuthCapital
        '
        Me.lbl_frmAuthCapital.AutoSize = True
        Me.lbl_frmAuthCapital.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_frmAuthCapital.ForeColor = System.Drawing.Color.Black
        Me.lbl_frmAuthCapital.Location = New System.Drawing.Point(160, 8)
        Me.lbl_frmAuthCapital.Name = "lbl_frmAuthCapital"
        Me.lbl_frmAuthCapital.Size = New System.Drawing.Size(44, 13)
        Me.lbl_frmAuthCapital.TabIndex = 38
        Me.lbl_frmAuthCapital.Tag = ""
        Me.lbl_frmAuthCapital.Text = "Period"
        '
        'Frm_ImportExitMGT_7
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(535, 364)
        Me.Controls.Add(Me.lbl_fyear)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lbl_cin)
        Me.Controls.Add(Me.lbl_frmAuthCapital)
        Me.Controls.Add(Me.btn_Close)
        Me.Controls.Add(Me.btn_Save)
        Me.Controls.Add(Me.gdv_Import)
        Me.Name = "Frm_ImportExitMGT_7"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Import Wizard"
        CType(Me.gdv_Import, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents gdv_Import As GenericDataGridView.GenericDataGridView
    Friend WithEvents chek As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    Friend WithEvents btn_Save As System.Windows.Forms.Button
    Friend WithEvents lbl_fyear As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lbl_cin As System.Windows.Forms.Label
    Friend WithEvents lbl_frmAuthCapital As System.Windows.Forms.Label


End Class
