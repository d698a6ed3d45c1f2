' More members RegisterMBP_4 uses and no piece declares, written from their callers.
Partial Class RegisterMBP_4
    ''' <summary>The designer's control set-up, which the pieces hold as ucu.</summary>
    Private Sub InitializeComponent()
        ucu()
    End Sub
End Class
