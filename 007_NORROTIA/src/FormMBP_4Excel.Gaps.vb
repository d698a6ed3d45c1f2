' Members FormMBP_4Excel uses and no piece declares, written from its callers.
Partial Public Class FormMBP_4Excel
    Private NotInheritable Class Utils
        ''' <summary>Centres the form in its MDI parent's client area, or on its screen when it has none.</summary>
        Public Shared Sub CenterFormInContainingControl(ByVal frm As Form)
            Dim area As Rectangle = If(frm.MdiParent IsNot Nothing, frm.MdiParent.ClientRectangle, Screen.FromControl(frm).WorkingArea)
            frm.StartPosition = FormStartPosition.Manual
            frm.Location = New Point(area.Left + Math.Max(0, (area.Width - frm.Width) \ 2), area.Top + Math.Max(0, (area.Height - frm.Height) \ 2))
        End Sub
    End Class
End Class
