' Round 2 (r2b): the sheet column of the record id, named like the other COLUMN_ values in
' FrmCHGExcel.Gaps.vb; a value no file shows: plain stand-in ("").
Partial Class FrmCHGExcel
    Friend COLUMN_ID As String = ""
End Class
