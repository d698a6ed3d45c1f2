Imports WebControl

Partial Public Class frm_FinancialTaggingAOC4
    Inherits System.Windows.Forms.Form

#Region "TREEVIEW"
    ''' <summary>
    ''' Holds the tables the tree rows are read from.
    ''' </summary>
    Private objds As DataSet
    ''' <summary>
    ''' Maps a trimmed row key to the full index path of the first node created for it, so a node
    ''' can be found again later.
    ''' </summary>
    Private mhst_frompre As Hashtable
    ''' <summary>
    ''' Element texts in this table make a node italic and dim gray.
    ''' </summary>
    Private mhst_parentfrompre As Hashtable
    ''' <summary>
    ''' Row keys found here make a node dim gray, the same as parent-type rows.
    ''' </summary>
    Private mhst_parentfromcal As Hashtable
    ''' <summary>
    ''' Collects one value from every non-root row loaded, in load order; the array is added to and
    ''' never cleared here.
    ''' </summary>
    Private mpar As ArrayList
    ''' <summary>
    ''' Mouse X and Y from the last click on the grid, used to place the context menu.
    ''' </summary>
    Private msx As Integer
    Private mtx As Integer

    ''' <summary>
    ''' Builds the whole subtree under a node, depth first: it selects the child rows through the
    ''' parent's Tag(0) and the chosen tag type, adds and styles one node per row, records it, and
    ''' then recurses into it. Nothing is loaded while no tag type is selected.
    ''' </summary>
    Private Sub load_childnodes(ByVal e As AdvancedDataGridView.TreeGridNode)
        If Me.cmb_tagtype.SelectedIndex > -1 Then
            Dim dt As DataTable = objds.Tables("")
            Dim filter As String = ""
            Dim i As AdvancedDataGridView.TreeGridNode
            Dim o As DataRow
            ' The filter joins the parent's key with the trimmed ItemData of the selected tag
            ' type, so changing the tag type changes which children match.
            Dim x() As DataRow = dt.Select(filter & e.Tag(0) & "" & Me.cmb_tagtype.ItemData(Me.cmb_tagtype.SelectedIndex).ToString.Trim & "", "")
            For Each o In x
                i = e.Nodes.Add(o(""))
                ' The Element cell is overridden only when the taxonomy year is before 2016;
                ' otherwise the node keeps the text it was added with.
                If o("") = "" And AppInfo.GetTaxonomyYear() < 2016 Then
                    i.Cells(ColumnFinstTagging.Element).Value = ""
                ElseIf o("") = "" And AppInfo.GetTaxonomyYear() < 2016 Then
                    i.Cells(ColumnFinstTagging.Element).Value = ""
                ElseIf o("") = "" And AppInfo.GetTaxonomyYear() < 2016 Then
                    i.Cells(ColumnFinstTagging.Element).Value = ""
                End If
                i.Cells(ColumnFinstTagging.ElementID).Value = o("")
                ' Five-slot tag: Tag(0) is the key that children are selected by, and Tag(1) is
                ' compared with TreeNodeType when expanding and when building the menu.
                i.Tag = New ArrayList
                i.Tag.Add(o(""))
                i.Tag.Add(o(""))
                i.Tag.Add(o(""))
                i.Tag.Add("")
                i.Tag.Add("")
                ' Parent-type rows and other heading-like rows are dimmed. Within that group, some
                ' get image 0 and a bold font, and the rest get image 1. Ordinary items get image
                ' 2.
                If CommonFunctions.NullValue(o(""), "") = TreeNodeType.Parent Or CommonFunctions.RetS(o("")).Trim = "" Or CommonFunctions.RetS(o("")).Trim = "" Or CommonFunctions.RetS(o("")).Trim = "" Or CommonFunctions.RetS(o("")).Trim = "" Or mhst_parentfromcal.Contains(o("").ToString.Trim) Or CommonFunctions.RetS(o("")).Trim = "" Then
                    i.DefaultCellStyle.ForeColor = Color.DimGray
                    If CommonFunctions.RetS(o("")).Trim = "" Or CommonFunctions.RetS(o("")).Trim = "" Or CommonFunctions.RetS(o("")).Trim = "" Or CommonFunctions.RetS(o("")).Trim = "" Then
                        i.ImageIndex = 0
                        i.DefaultCellStyle.Font = New Font("", 8.25F, FontStyle.Bold)
                    Else
                        i.ImageIndex = 1
                    End If
                Else
                    i.ImageIndex = 2
                End If
                If CommonFunctions.RetS(i.Cells(ColumnFinstTagging.Element).Value).Trim.Contains("") Or CommonFunctions.RetS(i.Cells(ColumnFinstTagging.Element).Value).Trim.Contains("") Or mhst_parentfrompre.Contains(CommonFunctions.RetS(i.Cells(ColumnFinstTagging.Element).Value).Trim) Then
                    ' Stops an empty Element cell from being italicised.
                    If CommonFunctions.RetS(i.Cells(ColumnFinstTagging.Element).Value).Trim <> "" Then
                        i.DefaultCellStyle.Font = New Font("", 8.25F, FontStyle.Italic)
                        i.DefaultCellStyle.ForeColor = Color.DimGray
                    End If
                End If
                ' Value and calculation are set before the children are loaded, so they are in
                ' place before the subtree below exists.
                set_nodevalue(i, CStr(o("")))
                set_nodecalculation(i, CStr(o("")))
                ' For a duplicate key, only the path of the first node is kept.
                If Not mhst_frompre.Contains(o("").ToString.Trim) Then
                    mhst_frompre.Add(o("").ToString.Trim, Me.dx_aocftagging.FullIndexPath(i))
                End If
                ' The recursion loads the entire tree eagerly instead of on expand.
                load_childnodes(i)
                If o("") <> TreeNodeType.Root Then
                    mpar.Add(o(""))
                End If
            Next
        End If
    End Sub

#End Region
    Private Sub frm_FinancialTaggingAOC4_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.Dispose()
    End Sub

    Private Sub frm_FinancialTaggingAOC4_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Normal
        ' Data loading runs on the background worker, so the form shows before the tree is filled.
        BackgroundWorker1.RunWorkerAsync()
    End Sub

    Private Sub cmb_tagtype_SelectedIndexChanged_LoadTree(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_tagtype.SelectedIndexChanged
        load_treeview()
    End Sub

    ''' <summary>
    ''' Also runs when Refresh is clicked. It resets the grid first, and setsx runs after any
    ''' expansion.
    ''' </summary>
    Private Sub load_treeview() Handles btn_refresh.ClickEvent
        dx_aocftagging_SETAWAL()
        ' For the ACTIVITY type, root-type descendants of the first top node are opened right
        ' away.
        If Me.cmb_tagtype.Text = "ACTIVITY" Then
            If Me.dx_aocftagging.Nodes.Count > 0 Then
                expand_activity(Me.dx_aocftagging.Nodes.Item(0))
            End If
        End If
        setsx()
    End Sub
    ''' <summary>
    ''' The expand-activity menu item expands the current node and its root-type descendants.
    ''' </summary>
    Private Sub mek_activity(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnu_expandactivity.Click
        Me.dx_aocftagging.CurrentNode.Expand()
        expand_activity(Me.dx_aocftagging.CurrentNode)
    End Sub
    ''' <summary>
    ''' Recurses only through children whose Tag(1) is Root. Other nodes stay collapsed, and so do
    ''' their subtrees.
    ''' </summary>
    Private Sub expand_activity(ByVal e As AdvancedDataGridView.TreeGridNode)
        Dim aNode As AdvancedDataGridView.TreeGridNode
        For Each aNode In e.Nodes
            If CInt(aNode.Tag(1)) = TreeNodeType.Root Then
                aNode.Expand()
                ' Lets pending window messages run between expansions, so other event handlers can
                ' run in the middle of the recursion.
                Windows.Forms.Application.DoEvents()
                expand_activity(aNode)
            End If
        Next
    End Sub

    Private Sub OnCellMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dx_aocftagging.CellMouseClick
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ' The row, tuple and tag actions are shown only for parent-type nodes. Either way, the
            ' menu opens at the point stored by OnMouseDown.
            If CommonFunctions.NullValue(Me.dx_aocftagging.CurrentNode.Tag(1), "") = TreeNodeType.Parent Then
                Me.mnt_insertrow.Visible = True
                Me.mnt_insertupdatetuplelabel.Visible = True
                Me.mnu_expandactivity.Visible = True
                Me.mnu_removerealtag.Visible = True
                Me.mnu_removetuple.Visible = True
                Me.ContextMenuStrip1.Show(Me.dx_aocftagging, msx, mtx)
            Else
                Me.mnt_insertrow.Visible = False
                Me.mnt_insertupdatetuplelabel.Visible = False
                Me.mnu_expandactivity.Visible = False
                Me.mnu_removerealtag.Visible = False
                Me.mnu_removetuple.Visible = False
                Me.ContextMenuStrip1.Show(Me.dx_aocftagging, msx, mtx)
            End If
            ' The calculation-tree action appears only for these two cash-flow lines. The first is
            ' matched on the values column, the second on the Element column.
            If CommonFunctions.RetS(Me.dx_aocftagging.CurrentNode.Cells(ColumnFinstTagging.values).Value).Trim = "Net increase (decrease) in cash and cash equivalents" Or CommonFunctions.RetS(Me.dx_aocftagging.CurrentNode.Cells(ColumnFinstTagging.Element).Value).Trim = "Effect of foreign exchange rates on cash and cash equivalents at beginning of the period" Then
                Me.mnu_runcalculationtree.Visible = True
            Else
                Me.mnu_runcalculationtree.Visible = False
            End If
        End If
    End Sub
    ''' <summary>
    ''' Records where the click happened and refreshes which menu items are enabled.
    ''' </summary>
    Private Sub OnMouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dx_aocftagging.MouseClick
        Me.msx = e.X
        Me.mtx = e.Y
        enable_menuitems()
    End Sub

End Class
