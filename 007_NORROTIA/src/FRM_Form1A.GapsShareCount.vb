' Members that the pieces of FRM_Form1A use and no piece declares, written from their callers.
' Controls the code reads but the designer lacks are created with the form (As New) and not placed on it.
Partial Class frm_Form1A
    Private Function GetJumlahSahamText(ByVal p1 As Object) As Object
        Return Nothing
    End Function
    Private Sub SetJumlahSahamDisetor(ByVal p1 As Object)
    End Sub
End Class
