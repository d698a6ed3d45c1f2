' Members that FormSH_3 uses and no piece declares, written from their callers.
' The named values below (table, column, key, message and caption names) are values the code
' hides behind names: plain stand-ins holding an empty value (0, "" or False).
Partial Public Class FormSH_3
    Private Const _isServer As String = ""
    Private Const _accountof As String = ""
End Class
