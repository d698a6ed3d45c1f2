' More members Frm_Share_Capital uses and no piece declares, written from their callers.
Partial Public Class Frm_Share_Capital
    ' The id column of the increase rows is a name the code hides, as tagColumnpkh: a plain stand-in holding "".
    Private Const idColumn As String = ""

    Private Sub SetControls()
        ' No piece shows which controls change state once the figures are loaded: nothing changes.
    End Sub

    Private Sub SaveDetails()
        ' The sheet rows are queued by savetoformcontxbrl and the Save* steps after it; nothing more is queued here.
    End Sub
End Class
