' Members that the pieces of frm_Form2_SecuritiesAllottedForOtherThanCash use and no piece declares, written from their callers.
' Controls the code reads but the designer lacks are created with the form (As New) and not placed on it.
Partial Class frm_Form2_SecuritiesAllottedForOtherThanCash
    Friend WithEvents pnlLock As New Panel
End Class
