' Names that the pieces of this class use and no piece declares, written from their callers. They hold
' table and column names the code hides: plain stand-ins holding "".
Partial Public Class frm_TempMaslist
    Private Const COLUMN_ID As String = "ID"
End Class
