' Members that Frm_chklistdir uses and no piece declares, written from their callers.
' The named values below (table, column, key, message and caption names) are values the code
' hides behind names: plain stand-ins holding an empty value (0, "" or False).
' Controls the code uses that no piece declares are made with the form (New), not placed on it.
Partial Public Class Frm_chklistdir
    ' The documents open as children of the main window.
    Friend ReadOnly Property MDIParent1 As Form
        Get
            Return gg_MdiMain
        End Get
    End Property
End Class
