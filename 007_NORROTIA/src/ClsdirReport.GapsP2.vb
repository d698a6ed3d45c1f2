' Members that ClsdirReport uses and no piece declares, written from their callers.
' The named values below (table, column, key, message and caption names) are values the code
' hides behind names: plain stand-ins holding an empty value (0, "" or False).
Partial Public Class ClsdirReport
    Private Const intpara As Integer = 0
    Private Const MB_EXCLAMATION As String = ""
    Private Const fldCPIAppID As String = ""
End Class
