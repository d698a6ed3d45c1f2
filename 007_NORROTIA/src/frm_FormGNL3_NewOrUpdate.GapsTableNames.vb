' Names that the pieces of this class use and no piece declares, written from their callers. They hold
' table and column names the code hides: plain stand-ins holding "".
Partial Public Class frm_FormGNL3_NewOrUpdate
    Private NotInheritable Class TableName
        Public Const TABLE_NAME_ZFORMGNL3 As String = ""
    End Class
    Private Const FIELD_ID As String = ""
End Class
