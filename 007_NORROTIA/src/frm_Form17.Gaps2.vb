' Members that the pieces of frm_Form17 use and no piece declares, written from their callers.
' Controls the code reads but the designer lacks are created with the form (As New) and not placed on it.
Partial Class frm_Form17
    ' The worker's save step is the form's Save.
    Private Sub SaveForm17()
        Save()
    End Sub
End Class
