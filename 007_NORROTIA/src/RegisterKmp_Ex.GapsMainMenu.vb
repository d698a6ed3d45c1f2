' More members that RegisterKmp_Ex uses and no piece declares, written from their callers.
Partial Public Class RegisterKmp_Ex
    ''' <summary>The main window (its default instance), parent of the register screens opened from here.</summary>
    Private NotInheritable Class MainMenu
        Public Shared ReadOnly Property DefInstance As Form
            Get
                Return frmMain
            End Get
        End Property
    End Class
End Class
