' More members FormMOAdetais uses and no piece declares, written from their callers.
Partial Public Class FormMOAdetais
    ''' <summary>Shows the form's caption buttons before it opens.</summary>
    Private Sub ShowFormGadgets(ByVal frm As Form)
        frm.ControlBox = True
        frm.MinimizeBox = True
        frm.MaximizeBox = True
    End Sub

    ' Which DIN a director-master row, form number and director type give is held by no table the
    ' form reads: a plain stand-in giving "".
    Private Function getdinfromdmdetailsid(ByVal directorMasterId As String, ByVal formNo As String, ByVal directorType As String) As String
        Return ""
    End Function
End Class
