' Members that frm_Resolutiontype uses and no piece declares, written from their callers.
' The named values below (table, column, key, message and caption names) are values the code
' hides behind names: plain stand-ins holding an empty value (0, "" or False).
Partial Public Class frm_Resolutiontype
    Private Const STR_MSGBOXTITLE As String = ""
End Class
