Imports System.Text
Imports Net.Sgoliver.NRtfTree.Core

Namespace WebControlCS
    ''' <summary>
    ''' The form-field work of the RTF templates (ClsRtf and the register reports): the details of
    ''' a control node, the text of a node, writing a value into a node and handing the filled tree
    ''' on to be saved. How a template marks its controls is not known here, so getControldetails
    ''' finds no field (item 0 is "") and the callers leave the template as it is.
    ''' </summary>
    Public NotInheritable Class RtfUtils

        ''' <summary>Items: 0 tag, 1 field, 2 name node, 3 shading node, 4 value node. No field found: tag "".</summary>
        Public Shared Function getControldetails(ByVal node As RtfTreeNode) As ArrayList
            Return New ArrayList From {"", Nothing, Nothing, Nothing, Nothing}
        End Function

        ''' <summary>The text below the node (or the value itself when it is no node).</summary>
        Public Shared Function GotValue(ByVal item As Object) As String
            Dim node = TryCast(item, RtfTreeNode)
            If node Is Nothing Then Return If(item Is Nothing OrElse IsDBNull(item), "", CStr(item))
            Dim sb As New StringBuilder
            AppendText(node, sb)
            Return sb.ToString()
        End Function

        Private Shared Sub AppendText(ByVal node As RtfTreeNode, ByVal sb As StringBuilder)
            For Each c As RtfTreeNode In node.ChildNodes
                If c.NodeType = RtfNodeType.Text Then sb.Append(c.NodeKey) Else AppendText(c, sb)
            Next
        End Sub

        ''' <summary>Replaces the text below the node with the value.</summary>
        Public Shared Sub setControlValue(ByVal item As Object, ByVal value As Object)
            Dim node = TryCast(item, RtfTreeNode)
            If node Is Nothing Then Return
            node.ChildNodes.RemoveAll(Function(c) c.NodeType = RtfNodeType.Text)
            node.AppendChild(New RtfTreeNode(RtfNodeType.Text, If(value Is Nothing OrElse IsDBNull(value), "", CStr(value))))
        End Sub

        ''' <summary>The filled tree becomes the one the caller saves.</summary>
        Public Shared Sub FormatRTFdoc(ByRef target As RtfTree, ByVal source As RtfTree)
            target = source
        End Sub

        ''' <summary>The tree is saved as it stands.</summary>
        Public Shared Sub FormatRTFdoc(ByVal tree As RtfTree)
        End Sub

    End Class
End Namespace
