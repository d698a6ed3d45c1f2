' Members that frm_FormMBP1_NewOrUpdate uses and no piece declares, written from their callers.
' The named values below (table, column, key, message and caption names) are values the code
' hides behind names: plain stand-ins holding an empty value (0, "" or False).
' Controls the code uses that no piece declares are made with the form (New), not placed on it.
Partial Public Class frm_FormMBP1_NewOrUpdate
    Friend WithEvents mdi As New Form
    Private Const msg_titles As String = ""
    Private Const tr As String = ""
    Private Const id_row As String = ""
End Class
