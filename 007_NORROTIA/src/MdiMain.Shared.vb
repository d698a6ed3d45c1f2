' Members of MdiMain that other screens ask for through frmMain and the other names of the MDI
' window, written from their callers.
Partial Class MdiMain

    ''' <summary>The title of the message boxes the screens show: the program's name.</summary>
    Public ReadOnly Property vvc As String
        Get
            Return M_APP_NAME
        End Get
    End Property

End Class
