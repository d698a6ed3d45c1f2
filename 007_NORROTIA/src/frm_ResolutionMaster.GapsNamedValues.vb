' Members that frm_ResolutionMaster uses and no piece declares, written from their callers.
' The named values below (table, column, key, message and caption names) are values the code
' hides behind names: plain stand-ins holding an empty value (0, "" or False).
Partial Public Class frm_ResolutionMaster
    Private Const gc_strMessageboxCaption As String = ""
    Private Const gc_strMandatoryFieldMsg As String = ""
End Class
