' More members that Form_Update_DP3 uses and no piece declares, written from their callers.
Partial Class Form_Update_DP3
    ''' <summary>The main window, parent of the screens opened from here.</summary>
    Private NotInheritable Class FormsModule
        Public Shared ReadOnly Property MdiParentForm As Form
            Get
                Return frmMain
            End Get
        End Property
    End Class
End Class
