' A.ec: the field work of the register and transfer reports on an NRtfTree document, joined to
' WebControlCS.RtfUtils: vzg with one node reads a row's details (getControldetails), vzg with a
' node and a value writes the value (setControlValue), vzh and vzg with a tree hand the filled tree
' on to be saved (FormatRTFdoc). Reading a field's details (wnt) and the picture tables (vzg with a
' path) are not held here: plain stand-ins that find no field and change nothing.
Imports Net.Sgoliver.NRtfTree.Core

Namespace Global.A

    Friend Module ec
        Friend Sub vzg(ByVal node As RtfTreeNode, ByVal value As String)
            WebControlCS.RtfUtils.setControlValue(node, value)
        End Sub

        Friend Function vzg(ByVal node As RtfTreeNode) As ArrayList
            Return WebControlCS.RtfUtils.getControldetails(node)
        End Function

        Friend Sub vzg(ByVal tree As RtfTree)
            WebControlCS.RtfUtils.FormatRTFdoc(tree)
        End Sub

        Friend Sub vzg(ByVal picturePath As String, ByVal tree As RtfTree, ByVal lastRow As Integer)
        End Sub

        Friend Sub vzh(ByRef target As RtfTree, ByVal source As RtfTree)
            WebControlCS.RtfUtils.FormatRTFdoc(target, source)
        End Sub

        Friend Function wnt(ByVal field As RtfTreeNode) As Hashtable
            Return New Hashtable
        End Function
    End Module

End Namespace
