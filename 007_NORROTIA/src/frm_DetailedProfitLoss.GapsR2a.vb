' More members that frm_DetailedProfitLoss uses and no piece declares, written from their callers.
Partial Class frm_DetailedProfitLoss
    Private Delegate Sub MRef()

    ''' <summary>Centres the screen in the main window (or on the screen when it has no parent).</summary>
    Private Shared Sub center_form(ByVal frm As Form)
        Dim area As Rectangle = If(frm.MdiParent IsNot Nothing, frm.MdiParent.ClientRectangle, Screen.FromControl(frm).WorkingArea)
        frm.StartPosition = FormStartPosition.Manual
        frm.Location = New Point(area.Left + Math.Max(0, (area.Width - frm.Width) \ 2), area.Top + Math.Max(0, (area.Height - frm.Height) \ 2))
    End Sub

    ''' <summary>Keeps the totals current after a change (recount).</summary>
    Private Sub RefreshData()
        recount()
    End Sub

    ''' <summary>Saves the entered rows (UpdateItems).</summary>
    Private Sub save_new_row()
        UpdateItems()
    End Sub

    ''' <summary>Opens the neighbouring screens of the AOC-4 sequence in the main window.</summary>
    Private NotInheritable Class AppNavigation
        Public NotInheritable Class Navigator
            Public Shared Sub formAOC4()
                Dim f As New Global.NORROTIA.formAOC4
                f.MdiParent = frmMain
                f.SendOption()
                f.Show()
            End Sub
            Public Shared Sub frm_DetailswrtCompaniesNew()
                Dim f As New Global.NORROTIA.frm_DetailswrtCompaniesNew
                f.MdiParent = frmMain
                f.SendOption("")
                f.Show()
            End Sub
        End Class
    End Class
End Class
