' Members that the pieces of frm_Form2_SecuritiesAllottedForOtherThanCash use and no piece declares, written from their callers.
Partial Class frm_Form2_SecuritiesAllottedForOtherThanCash
    Friend Sub Set_Othr_than_cash_Security_1()
    End Sub
    Friend Sub Set_Othr_than_cash_Security_2()
    End Sub
    Friend Sub Set_Othr_than_cash_Security_3()
    End Sub
End Class
