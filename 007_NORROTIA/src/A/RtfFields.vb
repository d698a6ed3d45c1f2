' A.ec: the field work of the register and transfer reports on an NRtfTree document. vzg with a
' node and a text puts the text in the node, vzh hands the filled tree on as the tree to save.
' Reading a template row's or field's tag (vzg with one node, wnt), the closing pass over a tree
' (vzg with a tree) and the picture tables (vzg with a path) are hidden: plain stand-ins that find
' no tag and change nothing.
Imports Net.Sgoliver.NRtfTree.Core

Namespace Global.A

    Friend Module ec
        ''' <summary>Replaces the text below the node with the value given.</summary>
        Friend Sub vzg(ByVal node As RtfTreeNode, ByVal value As String)
            If node Is Nothing Then Return
            node.ChildNodes.RemoveAll(Function(c) c.NodeType = RtfNodeType.Text)
            node.AppendChild(New RtfTreeNode(RtfNodeType.Text, If(value, "")))
        End Sub

        ''' <summary>Plain stand-in: item 0 (the tag) is "", so the caller skips the row.</summary>
        Friend Function vzg(ByVal node As RtfTreeNode) As ArrayList
            Return New ArrayList From {"", Nothing, ""}
        End Function

        Friend Sub vzg(ByVal tree As RtfTree)
        End Sub

        Friend Sub vzg(ByVal picturePath As String, ByVal tree As RtfTree, ByVal lastRow As Integer)
        End Sub

        ''' <summary>The filled tree becomes the one the caller saves.</summary>
        Friend Sub vzh(ByRef target As RtfTree, ByVal source As RtfTree)
            target = source
        End Sub

        ''' <summary>Plain stand-in: no field details.</summary>
        Friend Function wnt(ByVal field As RtfTreeNode) As Hashtable
            Return New Hashtable
        End Function
    End Module

End Namespace
