''' <summary>
''' What the forms compiled in from 007 (frm_wait, frm_Support) use: the theme of the forms and
''' bringing a form to the front.
''' </summary>
Public Module modPublic
    Public Theme As FormResizer.ThemeType = FormResizer.ThemeType.Office

    Public Sub Focusform(ByVal frm As Form)
        frm.WindowState = FormWindowState.Normal
        frm.BringToFront()
    End Sub
End Module
