' The Tbl_27INC column that holds a cell's row key.
Partial Public Class FormINC29Capitalstruct
    Private Const FIELD_ID As String = "TagValue"
End Class
