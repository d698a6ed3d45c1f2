' Members FormSH_3 uses and no piece declares: the common screen set-up (Brasatia's
' FormUtil holds it) and the main window the screens it opens go into.
Partial Class FormSH_3
    Private Sub SetFormSettings(ByVal frm As Form)
        Brasatia.Web.WebUtil23AC.FormUtil.SetFormProperties(frm)
    End Sub
    Private NotInheritable Class MDI23AC
        Friend Shared ReadOnly Property MainForm As MdiMain
            Get
                Return gg_MdiMain
            End Get
        End Property
    End Class
End Class
