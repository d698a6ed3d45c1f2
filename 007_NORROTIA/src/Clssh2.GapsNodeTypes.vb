' The kinds of merge field a template tag names (DataMargeNode), as Clssh2 tells them apart.
Partial Class Clssh2
    Friend Enum NodeType
        DateTime
        DirName
        Entity
        ListRowValue
        Master
        Place
        RowValue
        SignDate
        Tag_basic_162_6_6_NumConvEx
        Tag_basic_162_6_7_Manual
        Tag_basic_626_1_TextBlock
        Tag_basic_626_1_TextBlock_REV
        Tag_basic_626_2_Manual
        Tag_basic_626_2_MoneyUnit
        Tag_basic_626_2_NumUnit
        Tag_basic_626_3_Manual
        Tag_basic_626_3_MoneyUnit
        Tag_basic_626_3_NumUnit
        Tag_basic_626_4_Manual
        Tag_basic_626_5_Manual
        Tag_basic_626_6_Manual
        Tag_basic_626_6_MoneyUnit
        Tag_basic_626_6_NumUnit
        desg
    End Enum

    ''' <summary>
    ''' A tag's descriptor: its text, and the merge field (NodeType) of that name, or -1 when the
    ''' text names none. Two tags with the same text are one key of the repeat count (dupchk).
    ''' </summary>
    Friend Class XbrlTag
        Public ReadOnly Text As String
        Public ReadOnly DataMargeNode As Integer
        Public Sub New(ByVal text As String)
            Me.Text = text
            Dim kind As NodeType
            DataMargeNode = If(text <> "" AndAlso [Enum].TryParse(text, True, kind) AndAlso [Enum].IsDefined(GetType(NodeType), kind), CInt(kind), -1)
        End Sub
        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Dim other As XbrlTag = TryCast(obj, XbrlTag)
            Return other IsNot Nothing AndAlso String.Equals(other.Text, Text, StringComparison.OrdinalIgnoreCase)
        End Function
        Public Overrides Function GetHashCode() As Integer
            Return Text.ToLowerInvariant().GetHashCode()
        End Function
        Public Overrides Function ToString() As String
            Return Text
        End Function
    End Class

    Private Shared Function TagText(ByVal n As Net.Sgoliver.NRtfTree.Core.RtfTreeNode) As String
        If n.NodeType = Net.Sgoliver.NRtfTree.Core.RtfNodeType.Text Then Return n.NodeKey
        Dim sb As New System.Text.StringBuilder
        If n.NodeType = Net.Sgoliver.NRtfTree.Core.RtfNodeType.Group Then
            For Each c As Net.Sgoliver.NRtfTree.Core.RtfTreeNode In n.ChildNodes : sb.Append(TagText(c)) : Next
        End If
        Return sb.ToString()
    End Function

    ''' <summary>The group that holds the \tag keyword, and the descriptor read from its text.</summary>
    Private Shared Function GetTagInfo(ByVal tagNode As Net.Sgoliver.NRtfTree.Core.RtfTreeNode) As ArrayList
        Dim ar As New ArrayList
        Dim holder As Net.Sgoliver.NRtfTree.Core.RtfTreeNode = If(tagNode Is Nothing, Nothing, tagNode.ParentNode)
        ar.Add(holder)
        ar.Add(New XbrlTag(If(holder Is Nothing, "", TagText(holder).Trim())))
        Return ar
    End Function

    ''' <summary>The group's text becomes the value (its first text node takes it, the others are emptied).</summary>
    Private Shared Sub WriteTagText(ByVal holder As Net.Sgoliver.NRtfTree.Core.RtfTreeNode, ByVal value As Object)
        If holder Is Nothing Then Exit Sub
        Dim text As String = If(value Is Nothing OrElse IsDBNull(value), "", value.ToString())
        Dim first As Boolean = True
        For Each c As Net.Sgoliver.NRtfTree.Core.RtfTreeNode In holder.ChildNodes
            If c.NodeType = Net.Sgoliver.NRtfTree.Core.RtfNodeType.Text Then
                c.NodeKey = If(first, text, "")
                first = False
            End If
        Next
        If first Then holder.AppendChild(New Net.Sgoliver.NRtfTree.Core.RtfTreeNode(Net.Sgoliver.NRtfTree.Core.RtfNodeType.Text, text))
    End Sub
End Class
