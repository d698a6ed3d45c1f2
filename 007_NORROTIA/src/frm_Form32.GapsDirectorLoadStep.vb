' Members that the pieces of frm_Form32 use and no piece declares, written from their callers.
' Controls the code reads but the designer lacks are created with the form (As New) and not placed on it.
Partial Class frm_Form32
    ' The worker's load step loads the director data.
    Private Sub LoadData()
        LoaddirData()
    End Sub
End Class
