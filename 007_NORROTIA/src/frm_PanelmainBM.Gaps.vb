' Members that the pieces of frm_PanelmainBM use and no piece declares, written from their callers.
' Controls the code reads but the designer lacks are created with the form (As New) and not placed on it.
Partial Class frm_PanelmainBM
    Private frm_PanelMaintabBM As Object
End Class
