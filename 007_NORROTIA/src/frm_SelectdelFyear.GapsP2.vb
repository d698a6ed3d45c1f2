' Members that frm_SelectdelFyear uses and no piece declares, written from their callers.
' The named values below (table, column, key, message and caption names) are values the code
' hides behind names: plain stand-ins holding an empty value (0, "" or False).
Partial Public Class frm_SelectdelFyear
    Private Const Var_c As String = ""
    Private Const Var_sUserID1 As Integer = 0
End Class
