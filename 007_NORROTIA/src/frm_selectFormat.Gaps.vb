' Members that the pieces of frm_selectFormat use and no piece declares, written from their callers.
' Controls the code reads but the designer lacks are created with the form (As New) and not placed on it.
Partial Class frm_selectFormat
    Private frmMainMdi As Object
    Private glbFine As Object
    Private glbNewFinance As Object
End Class
