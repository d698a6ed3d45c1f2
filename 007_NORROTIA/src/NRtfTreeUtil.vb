' Table and text helpers over an RTF tree (Net.Sgoliver.NRtfTree.Core), written from what Clschar and
' ClsRegTrans call: a table row runs from its start node to the next \row keyword among the same
' siblings, and each \cell keyword closes one cell.
Imports Net.Sgoliver.NRtfTree.Core

Friend Class NRtfTreeUtil

    ''' <summary>One cell of a row: its text, and the \cell keyword that closes it.</summary>
    Friend Class RtfCell
        Public ReadOnly Text As String
        Public ReadOnly CellEnd As RtfTreeNode
        Public Sub New(ByVal text As String, ByVal cellEnd As RtfTreeNode)
            Me.Text = text
            Me.CellEnd = cellEnd
        End Sub
        Public Overrides Function ToString() As String
            Return Text
        End Function
        ''' <summary>The text, as the loan report reads a row's label.</summary>
        Public ReadOnly Property InnerText As String
            Get
                Return Text
            End Get
        End Property
        ''' <summary>Cells with the same text are one key (Clschar counts rows by their first cell).</summary>
        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Dim other As RtfCell = TryCast(obj, RtfCell)
            Return other IsNot Nothing AndAlso other.Text = Text
        End Function
        Public Overrides Function GetHashCode() As Integer
            Return Text.GetHashCode()
        End Function
    End Class

    Private Shared Function IsKey(ByVal n As RtfTreeNode, ByVal key As String) As Boolean
        Return n.NodeType = RtfNodeType.Keyword AndAlso n.NodeKey = key
    End Function

    Private Shared Sub AddText(ByVal n As RtfTreeNode, ByVal sb As System.Text.StringBuilder)
        If n.NodeType = RtfNodeType.Text Then
            sb.Append(n.NodeKey)
        ElseIf n.NodeType = RtfNodeType.Group Then
            For Each c As RtfTreeNode In n.ChildNodes : AddText(c, sb) : Next
        End If
    End Sub

    ''' <summary>The cells of the row that starts at rowStart, in order (RtfCell items).</summary>
    Public Shared Function GetAllCellsInRow(ByVal rowStart As RtfTreeNode) As ArrayList
        Dim cells As New ArrayList
        If rowStart Is Nothing OrElse rowStart.ParentNode Is Nothing Then Return cells
        Dim sibs As RtfNodeCollection = rowStart.ParentNode.ChildNodes
        Dim sb As New System.Text.StringBuilder
        For i As Integer = sibs.IndexOf(rowStart) + 1 To sibs.Count - 1
            Dim n As RtfTreeNode = sibs(i)
            If IsKey(n, "row") Then Exit For
            If IsKey(n, "cell") Then
                cells.Add(New RtfCell(sb.ToString().Trim(), n))
                sb.Clear()
            Else
                AddText(n, sb)
            End If
        Next
        Return cells
    End Function

    ''' <summary>Writes text at the end of a cell, just before its \cell keyword; gives the text node.</summary>
    Public Shared Function InsertText(ByVal cell As Object, ByVal text As Object) As RtfTreeNode
        Dim c As RtfCell = TryCast(cell, RtfCell)
        If c Is Nothing OrElse c.CellEnd.ParentNode Is Nothing Then Return Nothing
        Dim parent As RtfTreeNode = c.CellEnd.ParentNode
        Dim node As New RtfTreeNode(RtfNodeType.Text, If(text Is Nothing OrElse IsDBNull(text), "", text.ToString()))
        node.ParentNode = parent
        parent.ChildNodes.Insert(parent.ChildNodes.IndexOf(c.CellEnd), node)
        Return node
    End Function

    ''' <summary>The row-start nodes (\trowd) of every row whose first cell reads key.</summary>
    Private Shared Function RowsWithKey(ByVal tree As RtfTree, ByVal key As String, ByVal inAnyCell As Boolean) As List(Of RtfTreeNode)
        Dim found As New List(Of RtfTreeNode)
        For Each r As RtfTreeNode In tree.RootNode.SelectNodes("trowd")
            Dim cells As ArrayList = GetAllCellsInRow(r)
            For Each c As RtfCell In cells
                If If(inAnyCell, c.Text.Contains(key), c.Text = key) Then found.Add(r) : Exit For
                If Not inAnyCell Then Exit For
            Next
        Next
        Return found
    End Function

    Private Shared Sub RemoveRow(ByVal rowStart As RtfTreeNode)
        Dim sibs As RtfNodeCollection = rowStart.ParentNode.ChildNodes
        Dim i As Integer = sibs.IndexOf(rowStart)
        While i < sibs.Count
            Dim n As RtfTreeNode = sibs(i)
            sibs.RemoveAt(i)
            If IsKey(n, "row") Then Exit While
        End While
    End Sub

    ''' <summary>
    ''' The template repeats a marked row; keeps the first lastIndex + 1 rows whose first cell reads
    ''' key (one per data row) and removes the others.
    ''' </summary>
    Public Shared Sub DeleteRow(ByVal key As String, ByVal tree As RtfTree, ByVal lastIndex As Integer)
        If tree Is Nothing Then Exit Sub
        Dim rows As List(Of RtfTreeNode) = RowsWithKey(tree, key, False)
        For i As Integer = Math.Max(lastIndex + 1, 0) To rows.Count - 1
            RemoveRow(rows(i))
        Next
    End Sub

    ''' <summary>As DeleteRow, for the rows that hold the marker text in any cell.</summary>
    Public Shared Sub ReplaceString(ByVal marker As String, ByVal tree As RtfTree, ByVal lastIndex As Integer)
        If tree Is Nothing Then Exit Sub
        Dim rows As List(Of RtfTreeNode) = RowsWithKey(tree, marker, True)
        For i As Integer = Math.Max(lastIndex + 1, 0) To rows.Count - 1
            RemoveRow(rows(i))
        Next
    End Sub

    ''' <summary>Sets the text of a text node.</summary>
    Public Shared Sub SetNodeText(ByVal node As Object, ByVal text As Object)
        Dim n As RtfTreeNode = TryCast(node, RtfTreeNode)
        If n IsNot Nothing Then n.NodeKey = If(text Is Nothing OrElse IsDBNull(text), "", text.ToString())
    End Sub

    ''' <summary>dest becomes a separate copy of src.</summary>
    Public Shared Sub Copy(ByRef dest As RtfTree, ByVal src As RtfTree)
        dest = New RtfTree()
        If src IsNot Nothing Then dest.LoadRtfText(src.Rtf)
    End Sub

    ''' <summary>dest becomes a copy of src without the marker texts ($$...$$) left in it.</summary>
    Public Shared Sub RemoveTextFromDocument(ByRef dest As RtfTree, ByVal src As RtfTree)
        Copy(dest, src)
        For Each n As RtfTreeNode In AllNodes(dest.RootNode)
            If n.NodeType = RtfNodeType.Text Then n.NodeKey = System.Text.RegularExpressions.Regex.Replace(n.NodeKey, "\$\$[^$]*\$\$", "")
        Next
    End Sub

    ''' <summary>Drops the text nodes left empty.</summary>
    Public Shared Sub CleanDocument(ByVal tree As RtfTree)
        If tree Is Nothing Then Exit Sub
        For Each n As RtfTreeNode In AllNodes(tree.RootNode)
            If n.NodeType = RtfNodeType.Text AndAlso n.NodeKey = "" AndAlso n.ParentNode IsNot Nothing Then n.ParentNode.ChildNodes.Remove(n)
        Next
    End Sub

    ''' <summary>Removes what follows the last table row (\row) in its group.</summary>
    Public Shared Sub DeleteAllContentsAfterLastTable(ByVal tree As RtfTree)
        If tree Is Nothing Then Exit Sub
        Dim rows As RtfTreeNodeCollection = tree.RootNode.SelectNodes("row")
        If rows.Count = 0 Then Exit Sub
        Dim last As RtfTreeNode = rows(rows.Count - 1)
        Dim sibs As RtfNodeCollection = last.ParentNode.ChildNodes
        Dim i As Integer = sibs.IndexOf(last) + 1
        If i < sibs.Count Then sibs.RemoveRange(i, sibs.Count - i)
    End Sub

    Private Shared Function AllNodes(ByVal root As RtfTreeNode) As List(Of RtfTreeNode)
        Dim all As New List(Of RtfTreeNode)
        For Each c As RtfTreeNode In root.ChildNodes
            all.Add(c)
            all.AddRange(AllNodes(c))
        Next
        Return all
    End Function
End Class
