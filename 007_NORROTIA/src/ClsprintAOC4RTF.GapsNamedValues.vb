' Members that ClsprintAOC4RTF uses and no piece declares, written from their callers.
' The named values below (table, column, key, message and caption names) are values the code
' hides behind names: plain stand-ins holding an empty value (0, "" or False).
Partial Public Class ClsprintAOC4RTF
    Private Const gstrCoRegnNo As Integer = 0
    Private Const gver As String = ""
    Private Const gintMapCode As String = ""
    Private Const gDtFyrday As String = ""
End Class
