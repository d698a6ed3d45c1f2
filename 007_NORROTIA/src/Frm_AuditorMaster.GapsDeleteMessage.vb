' Members that the pieces of Frm_AuditorMaster use and no piece declares, written from their callers.
' Controls the code reads but the designer lacks are created with the form (As New) and not placed on it.
Partial Class Frm_AuditorMaster
    Private Const MSG_AUDITOR_DELETE As String = "Auditor deleted successfully."
End Class
