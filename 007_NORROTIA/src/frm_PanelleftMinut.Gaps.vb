' Members that the pieces of frm_PanelleftMinut use and no piece declares, written from their callers.
' Where the callers show only a member's shape: a value holder is an Object left empty (Nothing), a
' function hands back its first argument, and a Sub does nothing.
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
