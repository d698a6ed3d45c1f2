' After an update getview has already refilled this screen's list; the other screens
' read the company afresh when they next load, so nothing more is refreshed here.
Partial Class Frm_CompanyMas
    Private Sub RefreshData()
    End Sub
End Class
