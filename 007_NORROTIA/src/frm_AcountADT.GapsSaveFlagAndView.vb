' Members that frm_AcountADT uses and no piece declares, written from their callers.
' The named values below (table, column, key, message and caption names) are values the code
' hides behind names: plain stand-ins holding an empty value (0, "" or False).
' Controls the code uses that no piece declares are made with the form (New), not placed on it.
Partial Public Class frm_AcountADT
    Private Const blnSaveData As Boolean = False
    Friend WithEvents frmfullview As New Form
End Class
