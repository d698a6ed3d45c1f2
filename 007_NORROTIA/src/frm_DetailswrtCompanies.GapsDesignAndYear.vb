' More members that frm_DetailswrtCompanies uses and no piece declares, written from their callers.
Partial Class frm_DetailswrtCompanies
    ''' <summary>The form keeps the look its designer gave it.</summary>
    Private Sub IniDesign(ByVal frm As Form)
    End Sub

    ''' <summary>The financial year the program works in.</summary>
    Private Function GetCurFinYear() As Integer
        Return FinYear
    End Function
End Class
