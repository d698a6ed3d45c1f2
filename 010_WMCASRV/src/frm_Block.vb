Public Class frm_Block

    ''' <summary>
    ''' End stops the whole process at once, skipping FormClosing and Dispose.
    ''' </summary>
    Private Sub ExitButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitButton.Click
        End
    End Sub
End Class
