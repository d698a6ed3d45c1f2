' More members that ClsprintAOC4RTF uses and no piece declares, written from their callers:
' the table helpers that read, grow and fill the RTF template tree (NRtfTree).
Imports Net.Sgoliver.NRtfTree.Core

Partial Public Class ClsprintAOC4RTF

    ''' <summary>One table cell of the template: its text nodes and the \cell keyword that ends it.</summary>
    Private NotInheritable Class RtfCell
        Public ReadOnly TextNodes As New List(Of RtfTreeNode)
        Public EndNode As RtfTreeNode

        Public Function GetText() As String
            Dim s As String = ""
            For Each t As RtfTreeNode In TextNodes
                s &= t.NodeKey
            Next
            Return s.Trim()
        End Function

        Public Overrides Function ToString() As String
            Return GetText()
        End Function

        Public Overrides Function Equals(obj As Object) As Boolean
            Return obj IsNot Nothing AndAlso obj.ToString() = ToString()
        End Function

        Public Overrides Function GetHashCode() As Integer
            Return ToString().GetHashCode()
        End Function
    End Class

    ''' <summary>The cells of the table row that starts at the given node, in order (one per \cell).</summary>
    Private Function GetNodeTextAndFormat(ByVal node As RtfTreeNode) As ArrayList
        Dim cells As New ArrayList
        Dim cur As New RtfCell
        Dim started As Boolean = False
        For Each n As RtfTreeNode In Flatten(If(node.ParentNode, node))
            If n Is node Then started = True : Continue For
            If Not started Then Continue For
            If n.NodeType = RtfNodeType.Keyword AndAlso n.NodeKey = "cell" Then
                cur.EndNode = n
                cells.Add(cur)
                cur = New RtfCell
            ElseIf n.NodeType = RtfNodeType.Keyword AndAlso n.NodeKey = "row" Then
                Exit For
            ElseIf n.NodeType = RtfNodeType.Text Then
                cur.TextNodes.Add(n)
            End If
        Next
        ' The callers read fixed positions (up to 8); missing cells read as Nothing.
        While cells.Count < 9
            cells.Add(Nothing)
        End While
        Return cells
    End Function

    ''' <summary>Writes the text into the cell: the first text node takes it, the others are emptied.</summary>
    Private Sub ReplaceTextInCell(ByVal cell As Object, ByVal text As Object)
        Dim c As RtfCell = TryCast(cell, RtfCell)
        If c Is Nothing Then Return
        Dim value As String = If(text Is Nothing, "", text.ToString())
        If c.TextNodes.Count = 0 Then
            If c.EndNode Is Nothing OrElse c.EndNode.ParentNode Is Nothing Then Return
            Dim t As New RtfTreeNode(RtfNodeType.Text, value)
            Dim siblings = c.EndNode.ParentNode.ChildNodes
            siblings.Insert(siblings.IndexOf(c.EndNode), t)
            t.ParentNode = c.EndNode.ParentNode
            c.TextNodes.Add(t)
            Return
        End If
        c.TextNodes(0).NodeKey = value
        For i As Integer = 1 To c.TextNodes.Count - 1
            c.TextNodes(i).NodeKey = ""
        Next
    End Sub

    ''' <summary>
    ''' Grows the first table row whose text holds the marker by copying it count times after itself
    ''' (a row runs from \trowd to \row among one group's children). A count below 1 adds nothing.
    ''' </summary>
    Private Sub InsertTableRows(ByVal marker As String, ByVal tree As RtfTree, ByVal count As Integer)
        If tree Is Nothing OrElse count < 1 Then Return
        For Each rowStart As RtfTreeNode In tree.RootNode.SelectNodes("trowd")
            Dim parent As RtfTreeNode = rowStart.ParentNode
            If parent Is Nothing Then Continue For
            Dim first As Integer = parent.ChildNodes.IndexOf(rowStart)
            Dim last As Integer = -1
            Dim text As String = ""
            For i As Integer = first To parent.ChildNodes.Count - 1
                Dim n As RtfTreeNode = parent.ChildNodes(i)
                For Each d As RtfTreeNode In Flatten(n)
                    If d.NodeType = RtfNodeType.Text Then text &= d.NodeKey
                Next
                If n.NodeType = RtfNodeType.Keyword AndAlso n.NodeKey = "row" Then last = i : Exit For
            Next
            If last < 0 OrElse Not text.Contains(If(marker, "")) Then Continue For
            Dim insertAt As Integer = last + 1
            For k As Integer = 1 To count
                For i As Integer = first To last
                    Dim copy As RtfTreeNode = CloneNode(parent.ChildNodes(i))
                    copy.ParentNode = parent
                    parent.ChildNodes.Insert(insertAt, copy)
                    insertAt += 1
                Next
            Next
            Return
        Next
    End Sub

    ''' <summary>Makes dest a separate copy of src, so the copy is what gets cleaned and written.</summary>
    Private Sub SaveTree(ByRef dest As RtfTree, ByVal src As RtfTree)
        dest = New RtfTree()
        If src IsNot Nothing Then dest.LoadRtfText(src.Rtf)
    End Sub

    ''' <summary>Drops the text nodes left empty by the filling.</summary>
    Private Sub CleanTree(ByVal tree As RtfTree)
        If tree Is Nothing Then Return
        RemoveEmptyText(tree.RootNode)
    End Sub

    Private Sub RemoveEmptyText(ByVal node As RtfTreeNode)
        node.ChildNodes.RemoveAll(Function(c) c.NodeType = RtfNodeType.Text AndAlso c.NodeKey = "")
        For Each c As RtfTreeNode In node.ChildNodes
            RemoveEmptyText(c)
        Next
    End Sub

    ''' <summary>The financial-year-end text that the constructor prepared.</summary>
    Private Function GetFyeText() As String
        Return FYEtext
    End Function

    Private Shared Function Flatten(ByVal node As RtfTreeNode) As List(Of RtfTreeNode)
        Dim all As New List(Of RtfTreeNode)
        For Each c As RtfTreeNode In node.ChildNodes
            all.Add(c)
            all.AddRange(Flatten(c))
        Next
        Return all
    End Function

    Private Shared Function CloneNode(ByVal node As RtfTreeNode) As RtfTreeNode
        Dim copy As New RtfTreeNode(node.NodeType, node.NodeKey, node.HasParameter, node.Parameter)
        For Each c As RtfTreeNode In node.ChildNodes
            copy.AppendChild(CloneNode(c))
        Next
        Return copy
    End Function
End Class
