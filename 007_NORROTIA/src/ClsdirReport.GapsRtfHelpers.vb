' RTF tree helpers that ClsdirReport calls and no piece declares, written from the
' callers over NRtfTreeUtil: a tag is a selected node with the text it carries (sdtvar).
Imports Net.Sgoliver.NRtfTree.Core

Partial Public Class ClsdirReport

    ''' <summary>
    ''' A tag found in the template: the node and the text it carries. Two tags with the same
    ''' sdtvar are one key, so the fill loop counts repeated tags in htdirectors.
    ''' </summary>
    Friend Class RtfNodeTag
        Public ReadOnly Node As RtfTreeNode
        Public ReadOnly sdtvar As String
        Public Sub New(ByVal node As RtfTreeNode, ByVal sdtvar As String)
            Me.Node = node
            Me.sdtvar = sdtvar
        End Sub
        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Dim other As RtfNodeTag = TryCast(obj, RtfNodeTag)
            Return other IsNot Nothing AndAlso other.sdtvar = sdtvar
        End Function
        Public Overrides Function GetHashCode() As Integer
            Return If(sdtvar, "").GetHashCode()
        End Function
        Public Overrides Function ToString() As String
            Return sdtvar
        End Function
    End Class

    Private Shared Function RtfNodeText(ByVal node As RtfTreeNode) As String
        If node Is Nothing Then Return ""
        If node.NodeType = RtfNodeType.Text Then Return node.NodeKey
        Dim sb As New System.Text.StringBuilder
        For Each c As RtfTreeNode In node.ChildNodes
            If c.NodeType = RtfNodeType.Text OrElse c.NodeType = RtfNodeType.Group Then sb.Append(RtfNodeText(c))
        Next
        Return sb.ToString()
    End Function

    ''' <summary>
    ''' The attributes of a selected node: (0) its key, (1) its tag, (2) whether it has a parameter,
    ''' (3) the parameter, (4) the node type, (5) the group that holds it.
    ''' </summary>
    Private Function GetRtfNodeAttr(ByVal node As RtfTreeNode) As ArrayList
        Dim items As New ArrayList
        items.Add(If(node.NodeKey, ""))
        items.Add(New RtfNodeTag(node, RtfNodeText(If(node.NodeType = RtfNodeType.Group OrElse node.ParentNode Is Nothing, node, node.ParentNode)).Trim()))
        items.Add(node.HasParameter)
        items.Add(node.Parameter)
        items.Add(node.NodeType)
        items.Add(node.ParentNode)
        Return items
    End Function

    ''' <summary>Writes text in place of the tag's text: the text node itself, or the group's text.</summary>
    Private Sub SetNodeText(ByVal tag As Object, ByVal text As Object)
        Dim t As RtfNodeTag = TryCast(tag, RtfNodeTag)
        If t Is Nothing Then Exit Sub
        Dim holder As RtfTreeNode = If(t.Node.NodeType = RtfNodeType.Group OrElse t.Node.ParentNode Is Nothing, t.Node, t.Node.ParentNode)
        Dim value As String = If(text Is Nothing OrElse IsDBNull(text), "", text.ToString())
        Dim first As Boolean = True
        For Each c As RtfTreeNode In holder.ChildNodes
            If c.NodeType = RtfNodeType.Text Then
                NRtfTreeUtil.SetNodeText(c, If(first, value, ""))
                first = False
            End If
        Next
        If first Then
            Dim n As New RtfTreeNode(RtfNodeType.Text, value)
            holder.AppendChild(n)
        End If
    End Sub

    ''' <summary>
    ''' The template repeats the row marked key; keeps one row per entity row (lastIndex + 1) and
    ''' removes the others.
    ''' </summary>
    Private Sub SetNodeText(ByVal key As String, ByVal tree As RtfTree, ByVal lastIndex As Integer)
        NRtfTreeUtil.DeleteRow(key, tree, lastIndex)
    End Sub

    ''' <summary>dest becomes a separate copy of the filled tree.</summary>
    Private Sub CopyRtfTree(ByRef dest As RtfTree, ByVal src As RtfTree)
        NRtfTreeUtil.Copy(dest, src)
    End Sub

    ''' <summary>Drops the text nodes left empty by the fill.</summary>
    Private Sub ClearRtfTree(ByVal tree As RtfTree)
        NRtfTreeUtil.CleanDocument(tree)
    End Sub
End Class
