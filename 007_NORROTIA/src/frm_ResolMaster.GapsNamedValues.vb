' Members that frm_ResolMaster uses and no piece declares, written from their callers.
' The named values below (table, column, key, message and caption names) are values the code
' hides behind names: plain stand-ins holding an empty value (0, "" or False).
Partial Public Class frm_ResolMaster
    Private Const BrasatiaMessageTitle As String = ""
End Class
