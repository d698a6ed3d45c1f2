' Members that the pieces of frm_PanelleftMinut use and no piece declares, written from their callers.
Partial Class frm_PanelleftMinut
    Friend NotInheritable Class wordUtility
        Public Shared Function ClearWordDocument(ParamArray args() As Object) As Object
            Return If(args.Length > 0, args(0), Nothing)
        End Function
        Public Shared AxFramerControl1 As Object
        Public Shared Function SaveDocumentResolutionMaster(ParamArray args() As Object) As Object
            Return If(args.Length > 0, args(0), Nothing)
        End Function
        Public Shared Function OpenDocument(ParamArray args() As Object) As Object
            Return If(args.Length > 0, args(0), Nothing)
        End Function
        Public Shared Function ReplaceDocument(ParamArray args() As Object) As Object
            Return If(args.Length > 0, args(0), Nothing)
        End Function
        Public Shared Function ClearWordDocumentPreview(ParamArray args() As Object) As Object
            Return If(args.Length > 0, args(0), Nothing)
        End Function
        Public Shared Function OpenDocumentPreview(ParamArray args() As Object) As Object
            Return If(args.Length > 0, args(0), Nothing)
        End Function
    End Class
    Friend NotInheritable Class IDockContentCS
        Public Shared dockPnlutility As Object
        Public Shared dockPnlWord As Object
    End Class
    Friend NotInheritable Class MainForm
        Public Shared DockPanel As Object
    End Class
    Friend Sub CBCenterize(ParamArray args() As Object)
    End Sub
End Class
