' More members frm_ResolMaster uses and no piece declares, written from their callers.
Partial Public Class frm_ResolMaster
    ''' <summary>The forms the resolution master works with: the board-meeting screen that lists the
    ''' resolutions, the Word-automation window that docks the editor, and the editor's two panes.</summary>
    Private NotInheritable Class Form800
        Public Shared _frmResol As frm_BoardMeeting
        Public Shared _frmTemp As frm_TempBookmark
        Public Shared _frmmaster As frm_Panelmain
        Public Shared ReadOnly _frmDock As New DockHost
    End Class

    ''' <summary>The docking panel of the Word-automation window.</summary>
    Private NotInheritable Class DockHost
        Public ReadOnly Property pnl_Dock As WeifenLuo.WinFormsUI.DockPanel
            Get
                Return vsm.DockPanel
            End Get
        End Property
    End Class

    ''' <summary>Centres the form on the screen that shows it.</summary>
    Private Sub setFormSizeAndLocation(ByVal frm As Form)
        Dim area As Rectangle = Screen.FromControl(frm).WorkingArea
        frm.Location = New Point(area.Left + Math.Max(0, (area.Width - frm.Width) \ 2), area.Top + Math.Max(0, (area.Height - frm.Height) \ 2))
    End Sub
End Class
