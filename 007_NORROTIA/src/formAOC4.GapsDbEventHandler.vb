' Members that the pieces of formAOC4 use and no piece declares, written from their callers.
' Controls the code reads but the designer lacks are created with the form (As New) and not placed on it.
Partial Class formAOC4
    Private Sub xFormDBEventHandler()
    End Sub
End Class
