' Members that the pieces of frm_PanelleftMinut use and no piece declares, written from their callers.
Partial Class frm_PanelleftMinut
    Friend wordUtility As Object
    Friend NotInheritable Class IDockContentCS
        Public NotInheritable Class dockPnlutility
            Public Shared Visible As Object
        End Class
        Public NotInheritable Class dockPnlWord
            Public Shared Visible As Object
        End Class
    End Class
    Friend NotInheritable Class MainForm
        Public NotInheritable Class DockPanel
            Public Shared DocumentStyle As Object
        End Class
    End Class
    Friend Sub CBCenterize(ParamArray args() As Object)
    End Sub
End Class
