' Members that frm_NewOrUpdate uses and no piece declares, written from their callers.
' The named values below (table, column, key, message and caption names) are values the code
' hides behind names: plain stand-ins holding an empty value (0, "" or False).
' Controls the code uses that no piece declares are made with the form (New), not placed on it.
Partial Public Class frm_NewOrUpdate
    Friend WithEvents _f17_frmParent As New Form
    Private Const _frmcaption As String = ""
    Private Const _namtc As String = ""
    Private Const _kytke As String = ""
    Private NotInheritable Class Form17_Table_Name
        Friend Const [F17_Table_DL] As String = ""
    End Class
    Private NotInheritable Class options
        Friend NotInheritable Class Utility
            Friend Const [Option_Var_Table] As String = ""
        End Class
    End Class
End Class
