' Members that the pieces of frm_demoform use and no piece declares, written from their callers.
' Controls the code reads but the designer lacks are created with the form (As New) and not placed on it.
Partial Class frm_demoform
    Private gVerMsg As Object
End Class
