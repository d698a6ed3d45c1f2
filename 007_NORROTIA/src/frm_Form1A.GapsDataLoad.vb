' The data load BW_Comp hands to the UI thread. No piece starts that worker or shows
' what it loads (Sendoption fills the screen itself), so the body is empty.
Partial Class frm_Form1A
    Private Sub LoadDatabase()
    End Sub
End Class
