' A name that the pieces of this class use and no piece declares, written from its callers: the id
' column of the template table that the list reads and the duplicate-name check filters on.
Partial Public Class frm_TempMaslist
    Private Const COLUMN_ID As String = "ID"
End Class
