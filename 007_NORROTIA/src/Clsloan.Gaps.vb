' Members that the pieces of Clsloan use and no piece declares, written from their callers.
' Where the callers show only a member's shape: a value holder is an Object left empty (Nothing), a
' function hands back its first argument, and a Sub does nothing.
Partial Class Clsloan
    ' Puts the text into an RTF text node (a text node keeps its text in NodeKey).
    Friend Sub setnodetext(ByVal node As Global.Net.Sgoliver.NRtfTree.Core.RtfTreeNode, ByVal text As String)
        If node Is Nothing Then Exit Sub
        node.NodeKey = If(text, "")
    End Sub
    Friend Sub assignbookmarkvalue_part1(ParamArray args() As Object)
    End Sub
    Friend compid As Object
    Friend Function unload(ParamArray args() As Object) As Object
        Return If(args.Length > 0, args(0), Nothing)
    End Function
    Friend listitemtext As Object
    Friend Function companyaddress(ParamArray args() As Object) As Object
        Return If(args.Length > 0, args(0), Nothing)
    End Function
    Friend Sub unloadheader(ParamArray args() As Object)
    End Sub
    Friend Sub unloadtree(ParamArray args() As Object)
    End Sub
End Class
