' The update button's save is the form's SaveParameters (one save of the same fields).
Partial Public Class frm_FinancialParameters
    Private Sub SaveData()
        SaveParameters()
    End Sub
End Class
