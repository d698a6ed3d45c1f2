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

    ' The rows the user fills, one a line: the row's label (its tag name), the current-year box and the
    ' previous-year box; Save and Close below them, inside the window, which scrolls when made smaller.
    Private Sub PlaceRows(ByVal rowLabels As Label())
        Const any = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance
        For i As Integer = 0 To rowLabels.Length - 1
            Dim y As Integer = 40 + i * 26
            rowLabels(i).SetBounds(10, y + 3, 200, 20) : rowLabels(i).Text = CStr(rowLabels(i).Tag) : rowLabels(i).BringToFront()
            For Each side As String In {"currnt", "prevse"}
                Dim box = CType(Me.GetType().GetProperty("txt_forgnXchnGL_" & side & "_year_" & ChrW(AscW("a"c) + i), any).GetValue(Me), TextBox)
                box.SetBounds(If(side = "currnt", 220, 350), y, 120, 22) : box.BringToFront()
            Next
        Next
        btn_save.SetBounds(10, 40 + rowLabels.Length * 26 + 10, 90, 26) : btn_Close.SetBounds(110, btn_save.Top, 90, 26)
        btn_save.Text = "Save" : btn_Close.Text = "Close" : btn_save.BringToFront() : btn_Close.BringToFront()
        ClientSize = New Size(480, btn_save.Bottom + 10) : AutoScroll = True
    End Sub
End Class
