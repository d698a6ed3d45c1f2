' Stand-in for the AdvancedDataGridView tree grid (TreeGridView, TreeGridNode, TreeGridColumn,
' ExpandingEventArgs), which no package serves. A DataGridView whose rows are nodes: each node holds
' child nodes, which are shown as rows under it while it is expanded. Only the members the screens
' use are here.
Imports System.ComponentModel

Namespace AdvancedDataGridView

    Public Class ExpandingEventArgs
        Inherits CancelEventArgs

        Public Sub New(ByVal node As TreeGridNode)
            Me.Node = node
        End Sub

        Public ReadOnly Property Node() As TreeGridNode
    End Class

    Public Delegate Sub ExpandingEventHandler(ByVal sender As Object, ByVal e As ExpandingEventArgs)

    ''' <summary>The nodes under a node (or at the top of a TreeGridView).</summary>
    Public Class TreeGridNodeCollection
        Implements IEnumerable(Of TreeGridNode)

        Private ReadOnly m_List As New List(Of TreeGridNode)
        Private ReadOnly m_Owner As TreeGridNode

        Friend Sub New(ByVal owner As TreeGridNode)
            m_Owner = owner
        End Sub

        ''' <summary>Adds a node holding the cell values given, and returns it.</summary>
        Public Function Add(ByVal ParamArray values() As Object) As TreeGridNode
            Dim node As New TreeGridNode
            node.m_Values = values
            Add(node)
            Return node
        End Function

        Public Function Add(ByVal node As TreeGridNode) As TreeGridNode
            node.m_Parent = m_Owner
            m_List.Add(node)
            m_Owner.ChildAdded(node)
            Return node
        End Function

        Default Public ReadOnly Property Item(ByVal index As Integer) As TreeGridNode
            Get
                Return m_List(index)
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return m_List.Count
            End Get
        End Property

        Public Function IndexOf(ByVal node As TreeGridNode) As Integer
            Return m_List.IndexOf(node)
        End Function

        Public Sub Remove(ByVal node As TreeGridNode)
            m_Owner.HideChildren()
            m_List.Remove(node)
            node.m_Parent = Nothing
            m_Owner.ShowChildren()
        End Sub

        Public Sub Clear()
            m_Owner.HideChildren()
            For Each n As TreeGridNode In m_List
                n.m_Parent = Nothing
            Next
            m_List.Clear()
        End Sub

        Public Function GetEnumerator() As IEnumerator(Of TreeGridNode) Implements IEnumerable(Of TreeGridNode).GetEnumerator
            Return m_List.GetEnumerator()
        End Function

        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return m_List.GetEnumerator()
        End Function
    End Class

    ''' <summary>A row of the tree grid that can hold child nodes.</summary>
    Public Class TreeGridNode
        Inherits DataGridViewRow

        Friend m_Parent As TreeGridNode
        Friend m_Grid As TreeGridView
        Friend m_Values() As Object
        Private m_Expanded As Boolean
        Private ReadOnly m_Nodes As TreeGridNodeCollection

        Public Sub New()
            m_Nodes = New TreeGridNodeCollection(Me)
        End Sub

        Public ReadOnly Property Nodes() As TreeGridNodeCollection
            Get
                Return m_Nodes
            End Get
        End Property

        ''' <summary>The node above this one; Nothing at the top.</summary>
        Public ReadOnly Property Parent() As TreeGridNode
            Get
                If m_Parent Is Nothing OrElse m_Parent.IsRoot Then Return Nothing
                Return m_Parent
            End Get
        End Property

        Public Property ImageIndex() As Integer = -1

        Friend Overridable ReadOnly Property IsRoot() As Boolean
            Get
                Return False
            End Get
        End Property

        Public ReadOnly Property IsExpanded() As Boolean
            Get
                Return m_Expanded
            End Get
        End Property

        ''' <summary>1 for a top node, 2 for its children and so on.</summary>
        Public ReadOnly Property Level() As Integer
            Get
                Dim n As Integer = 0
                Dim p As TreeGridNode = Me
                While p IsNot Nothing AndAlso Not p.IsRoot
                    n += 1
                    p = p.m_Parent
                End While
                Return n
            End Get
        End Property

        Friend Overridable ReadOnly Property Grid() As TreeGridView
            Get
                If m_Parent Is Nothing Then Return Nothing
                Return m_Parent.Grid
            End Get
        End Property

        ''' <summary>True when the node stands as a row in the grid.</summary>
        Friend ReadOnly Property IsShown() As Boolean
            Get
                Return m_Grid IsNot Nothing
            End Get
        End Property

        Friend Overridable ReadOnly Property ChildrenShown() As Boolean
            Get
                Return IsShown AndAlso m_Expanded
            End Get
        End Property

        ''' <summary>Grid index of the last row shown for this node or its descendants.</summary>
        Friend Function LastShownIndex() As Integer
            Dim last As Integer = If(IsRoot, -1, Me.Index)
            If ChildrenShown Then
                For Each c As TreeGridNode In m_Nodes
                    If c.IsShown Then last = Math.Max(last, c.LastShownIndex())
                Next
            End If
            Return last
        End Function

        Friend Sub ChildAdded(ByVal node As TreeGridNode)
            If ChildrenShown Then
                ' The new node is the last child: it goes after all that is shown for the one before it.
                Dim i As Integer = m_Nodes.IndexOf(node)
                Dim at As Integer = If(i > 0, m_Nodes(i - 1).LastShownIndex() + 1, If(IsRoot, 0, Me.Index + 1))
                Grid.InsertNode(at, node)
            End If
            If IsShown Then Grid.InvalidateRow(Me.Index)
        End Sub

        Friend Sub ShowChildren()
            If Not ChildrenShown Then Exit Sub
            Dim at As Integer = If(IsRoot, 0, Me.Index + 1)
            For Each c As TreeGridNode In m_Nodes
                Grid.InsertNode(at, c)
                c.ShowChildren()
                at = c.LastShownIndex() + 1
            Next
        End Sub

        Friend Sub HideChildren()
            For Each c As TreeGridNode In m_Nodes
                If c.IsShown Then
                    c.HideChildren()
                    c.m_Grid.RemoveNode(c)
                End If
            Next
        End Sub

        ''' <summary>Shows the child nodes under this one, unless a NodeExpanding handler cancels.</summary>
        Public Function Expand() As Boolean
            If m_Expanded Then Return True
            Dim g As TreeGridView = Grid
            If g IsNot Nothing Then
                Dim e As New ExpandingEventArgs(Me)
                g.RaiseNodeExpanding(e)
                If e.Cancel Then Return False
            End If
            m_Expanded = True
            ShowChildren()
            If IsShown Then m_Grid.InvalidateRow(Me.Index)
            Return True
        End Function

        Public Function Collapse() As Boolean
            If Not m_Expanded Then Return True
            HideChildren()
            m_Expanded = False
            If IsShown Then m_Grid.InvalidateRow(Me.Index)
            Return True
        End Function
    End Class

    ''' <summary>The invisible node that holds a grid's top nodes; always expanded.</summary>
    Friend Class RootNode
        Inherits TreeGridNode

        Private ReadOnly m_Owner As TreeGridView

        Public Sub New(ByVal owner As TreeGridView)
            m_Owner = owner
        End Sub

        Friend Overrides ReadOnly Property IsRoot() As Boolean
            Get
                Return True
            End Get
        End Property

        Friend Overrides ReadOnly Property Grid() As TreeGridView
            Get
                Return m_Owner
            End Get
        End Property

        Friend Overrides ReadOnly Property ChildrenShown() As Boolean
            Get
                Return True
            End Get
        End Property
    End Class

    ''' <summary>The column that shows the tree: its cells are indented by level and carry the +/- sign.</summary>
    Public Class TreeGridColumn
        Inherits DataGridViewTextBoxColumn

        Public Property DefaultNodeImage() As Image
    End Class

    ''' <summary>A grid whose rows are TreeGridNodes; a click on the sign in the tree column expands or collapses a node.</summary>
    Public Class TreeGridView
        Inherits DataGridView

        Private ReadOnly m_Root As RootNode
        Private Const Indent As Integer = 16

        Public Event NodeExpanding As ExpandingEventHandler

        Public Sub New()
            m_Root = New RootNode(Me)
            Me.AllowUserToAddRows = False
        End Sub

        Public ReadOnly Property Nodes() As TreeGridNodeCollection
            Get
                Return m_Root.Nodes
            End Get
        End Property

        Public ReadOnly Property CurrentNode() As TreeGridNode
            Get
                Return TryCast(Me.CurrentRow, TreeGridNode)
            End Get
        End Property

        Public Property ImageList() As ImageList
        Public Property ChangeEscape() As Boolean
        Public Property DataColumns() As String()
        Public Property DataColumnsTable() As DataTable
        Public Property DataConnection() As IDbConnection

        ''' <summary>The cell the user is on.</summary>
        Public ReadOnly Property ActiveCell() As DataGridViewCell
            Get
                Return Me.CurrentCell
            End Get
        End Property

        ''' <summary>The node's place in the tree: its index among its parent's nodes, from the top down, joined by dots ("0.2.1").</summary>
        Public Function FullIndexPath(ByVal node As TreeGridNode) As String
            Dim parts As New List(Of String)
            Dim n As TreeGridNode = node
            While n IsNot Nothing AndAlso n.m_Parent IsNot Nothing
                parts.Insert(0, n.m_Parent.Nodes.IndexOf(n).ToString())
                n = n.m_Parent
            End While
            Return String.Join(".", parts)
        End Function

        ''' <summary>The node a grid row stands for (Nothing for a row that is no node).</summary>
        Public Function GetNodeForRow(ByVal row As DataGridViewRow) As TreeGridNode
            Return TryCast(row, TreeGridNode)
        End Function

        Public Function GetNodeForRow(ByVal index As Integer) As TreeGridNode
            If index < 0 OrElse index >= Me.Rows.Count Then Return Nothing
            Return TryCast(Me.Rows(index), TreeGridNode)
        End Function

        Friend Sub RaiseNodeExpanding(ByVal e As ExpandingEventArgs)
            RaiseEvent NodeExpanding(Me, e)
        End Sub

        Friend Sub InsertNode(ByVal index As Integer, ByVal node As TreeGridNode)
            If node.IsShown Then Exit Sub
            If node.Cells.Count = 0 Then node.CreateCells(Me)
            If node.m_Values IsNot Nothing Then
                node.SetValues(node.m_Values)
                node.m_Values = Nothing
            End If
            node.m_Grid = Me
            Me.Rows.Insert(Math.Max(0, Math.Min(index, Me.Rows.Count)), node)
            Dim tree As Integer = TreeColumnIndex()
            If tree >= 0 Then node.Cells(tree).Style.Padding = New Padding(node.Level * Indent, 0, 0, 0)
        End Sub

        Friend Sub RemoveNode(ByVal node As TreeGridNode)
            If node.IsShown AndAlso node.Index >= 0 Then Me.Rows.Remove(node)
            node.m_Grid = Nothing
        End Sub

        Private Function TreeColumnIndex() As Integer
            For Each c As DataGridViewColumn In Me.Columns
                If TypeOf c Is TreeGridColumn Then Return c.Index
            Next
            Return If(Me.Columns.Count > 0, 0, -1)
        End Function

        Protected Overrides Sub OnCellMouseClick(ByVal e As DataGridViewCellMouseEventArgs)
            MyBase.OnCellMouseClick(e)
            If e.RowIndex < 0 OrElse e.ColumnIndex <> TreeColumnIndex() Then Exit Sub
            Dim node As TreeGridNode = TryCast(Me.Rows(e.RowIndex), TreeGridNode)
            If node Is Nothing OrElse node.Nodes.Count = 0 Then Exit Sub
            ' The sign sits in the indent just left of the text.
            Dim signLeft As Integer = (node.Level - 1) * Indent
            If e.X >= signLeft AndAlso e.X < signLeft + Indent Then
                If node.IsExpanded Then node.Collapse() Else node.Expand()
            End If
        End Sub

        Protected Overrides Sub OnCellPainting(ByVal e As DataGridViewCellPaintingEventArgs)
            MyBase.OnCellPainting(e)
            If e.Handled OrElse e.RowIndex < 0 OrElse e.ColumnIndex <> TreeColumnIndex() Then Exit Sub
            Dim node As TreeGridNode = TryCast(Me.Rows(e.RowIndex), TreeGridNode)
            If node Is Nothing Then Exit Sub
            e.Paint(e.ClipBounds, DataGridViewPaintParts.All)
            If node.Nodes.Count > 0 Then
                Dim x As Integer = e.CellBounds.X + (node.Level - 1) * Indent + 4
                Dim y As Integer = e.CellBounds.Y + (e.CellBounds.Height - 8) \ 2
                e.Graphics.DrawRectangle(Pens.Gray, x, y, 8, 8)
                e.Graphics.DrawLine(Pens.Black, x + 2, y + 4, x + 6, y + 4)
                If Not node.IsExpanded Then e.Graphics.DrawLine(Pens.Black, x + 4, y + 2, x + 4, y + 6)
            End If
            e.Handled = True
        End Sub
    End Class
End Namespace
