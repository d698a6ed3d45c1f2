' Members that the pieces of frm_Form5_NewOrUpdate use and no piece declares, written from their callers.
' Controls the code reads but the designer lacks are created with the form (As New) and not placed on it.
Partial Class frm_Form5_NewOrUpdate
    Private myINFORMATION_ID As Object
    Private myUserID As Object
    Private mymsgheader As Object
    Private Sub toLVW(ByVal p1 As Object)
    End Sub
End Class
