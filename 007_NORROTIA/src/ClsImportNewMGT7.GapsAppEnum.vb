' Members that ClsImportNewMGT7 uses and no piece declares, written from their callers.
' The named values below (table, column, key, message and caption names) are values the code
' hides behind names: plain stand-ins holding an empty value (0, "" or False).
Partial Public Class ClsImportNewMGT7
    Private NotInheritable Class AppEnum
        Friend Const [No] As Integer = 0
        Friend Const [Yes] As Integer = 0
    End Class
End Class
