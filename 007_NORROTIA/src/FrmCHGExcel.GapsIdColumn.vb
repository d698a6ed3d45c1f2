' The sheet column of the record id, named like the other COLUMN_ values in
' FrmCHGExcel.Gaps.vb: the column after them.
Partial Class FrmCHGExcel
    Friend COLUMN_ID As String = "U"
End Class
