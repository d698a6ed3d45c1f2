' Members that the pieces of frm_Form2_SecuritiesAllottedForOtherThanCash use and no piece declares, written from their callers.
' Values the code hides or that no caller shows (constants given "", fields left unset, lookups that
' give "", 0 or Nothing) are plain stand-ins holding the type's empty value; nothing is decoded.
Partial Class frm_Form2_SecuritiesAllottedForOtherThanCash
    Friend Sub Set_Othr_than_cash_Security_1()
    End Sub
    Friend Sub Set_Othr_than_cash_Security_2()
    End Sub
    Friend Sub Set_Othr_than_cash_Security_3()
    End Sub
End Class
