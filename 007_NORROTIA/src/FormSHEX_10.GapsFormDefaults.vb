' The common set-up of the screen (Brasatia's FormUtil holds it).
Partial Class FormSHEX_10
    Private Sub SetFormDefaults(ByVal frm As Form)
        Brasatia.Web.WebUtil23AC.FormUtil.SetFormProperties(frm)
    End Sub
End Class
