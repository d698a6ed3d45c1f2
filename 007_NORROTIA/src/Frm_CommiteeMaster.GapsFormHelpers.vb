' More members Frm_CommiteeMaster uses and no piece declares, written from their callers.
Partial Public Class Frm_CommiteeMaster
    ''' <summary>The open screens the committee screen hands on to: the main window's board-meeting control.</summary>
    Private NotInheritable Class FormCol
        Friend Shared ReadOnly Property frm_boardmeetingmaster As uc_MdiMain
            Get
                If gg_MdiMain IsNot Nothing AndAlso gg_MdiMain.MainWindoProgress IsNot Nothing Then Return gg_MdiMain.MainWindoProgress
                Return New uc_MdiMain()
            End Get
        End Property
    End Class

    ''' <summary>Common form handlers; no file shows any beyond the form's own, so none are added.</summary>
    Private Sub AddFormHandlers(ByVal frm As Form)
    End Sub

    ''' <summary>Final touch on the filled member list; no file shows one (its zero-width column must stay hidden).</summary>
    Private Sub AssignToListView(ByVal lv As ListView)
    End Sub
End Class
