Imports System.Text
Imports Net.Sgoliver.NRtfTree.Core

Namespace WebControlCS
    ''' <summary>
    ''' The form-field work of the RTF templates (ClsRtf and the register reports): the details of
    ''' a control node, the text of a node, writing a value into a node and handing the filled tree
    ''' on to be saved. A template marks a control as one group:
    ''' {\control{\*\ctlname lbl_Caption-Bookmark}{\*\ctlshd\shd1}{\ctlvalue shown text}}
    ''' (the shading group is optional; readers of the RTF show only the value's text).
    ''' </summary>
    Public NotInheritable Class RtfUtils

        ''' <summary>Items: 0 tag, 1 field, 2 name node, 3 shading node, 4 value node. No field found: tag "".</summary>
        Public Shared Function getControldetails(ByVal node As RtfTreeNode) As ArrayList
            Dim field As RtfTreeNode = node.ParentNode
            Dim name As RtfTreeNode = Nothing, value As RtfTreeNode = Nothing
            Dim shading As New ControlShading
            If field IsNot Nothing Then
                For Each g As RtfTreeNode In field.ChildNodes
                    Dim k = g.ChildNodes.FirstOrDefault(Function(c) c.NodeType = RtfNodeType.Keyword)
                    If g.NodeType <> RtfNodeType.Group OrElse k Is Nothing Then Continue For
                    Select Case k.NodeKey
                        Case "ctlname" : name = g
                        Case "ctlvalue" : value = g
                        Case "ctlshd"
                            Dim shd = g.ChildNodes.FirstOrDefault(Function(c) c.NodeKey = "shd")
                            If shd IsNot Nothing Then shading.PropertiesStr = "shd=" & shd.Parameter
                    End Select
                Next
            End If
            If name Is Nothing OrElse value Is Nothing Then Return New ArrayList From {"", Nothing, Nothing, Nothing, Nothing}
            Return New ArrayList From {node.NodeKey, field, name, shading, value}
        End Function

        ''' <summary>The shading a control is marked with ("shd=1", ...; "" when unmarked).</summary>
        Public Class ControlShading
            Public Property PropertiesStr As String = ""
        End Class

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
