Imports W23ACBLL
Imports BrasatiaException.BrasatiaException
Imports WordInterface

Public Class frm_Panelleft
    ''' <summary>
    ''' Replaced with a fresh object from getNewObject before each database write; when a write
    ''' fails, its DatabaseError text is what the message box shows.
    ''' </summary>
    Dim errobj As BrasatiaException.BrasatiaException
    ''' <summary>
    ''' Recreated for each operation and often set back to Nothing after a read.
    ''' ReplicateNodeOrderId writes into whatever instance this holds, so callers must create it
    ''' first and then commit with InsertTemplateNode on the same instance.
    ''' </summary>
    Dim oBll As W23ACBLL.WordUtility_BLL
    ''' <summary>
    ''' Root node of the current tree, built by LoadTree or LoadTreeAddItem. LoadChildNodes adds the
    ''' top-level items directly to it.
    ''' </summary>
    Dim TreeNode1 As TreeNode
    Dim FileType As Integer
    ''' <summary>
    ''' Template key passed to GetTemplate and written as TempMasterID on every inserted or updated
    ''' item. It keeps its default of 0 until SendOption sets it.
    ''' </summary>
    Dim TemplateId As Integer = 0
    ''' <summary>
    ''' Last template loaded. Table "Data" supplies the root from its first row. Table "ChildData"
    ''' holds every item with ID, ParentID, OrderID, TagType, TagName and Tagdesc, and
    ''' ReplicateNodeOrderId reads these cached rows to rebuild full records.
    ''' </summary>
    Dim ds_templateData As DataSet
    Dim SelectedNodeID As String
    ''' <summary>
    ''' Re-entrancy guard shared by BeforeSelect, AfterSelect, SaveNodeData and ItemDrag. While it
    ''' is True, selection changes made by the code itself skip the save and load work.
    ''' </summary>
    Dim treeProcessing As Boolean = False
    Dim ds_ResolutionData As DataSet
    Dim TemplateType As Integer
    ''' <summary>
    ''' Target for reselection. LoadTreeAddItem fills it with the largest ID in ChildData, and
    ''' both node builders compare it with each row's ID. The matching node is kept in
    ''' selectednode1.
    ''' </summary>
    Dim selnodetopos As Integer
    Dim selectednode1 As TreeNode

    ''' <summary>
    ''' Stores the keys and resets the guard before anything loads. It styles the form, loads the
    ''' resolution master list, then builds the tree; the tree needs TemplateId set first.
    ''' </summary>
    Public Sub SendOption(ByVal FileType As Integer, ByVal TemplateId As Integer, ByVal TemplateType As Integer)
        Me.TemplateType = TemplateType
        treeProcessing = False
        Me.FileType = FileType
        Me.TemplateId = TemplateId
        ApplyFormStyle(Me)
        LoadResmasterData()
        LoadTree()
    End Sub
#Region "General Code"

    Private Sub LoadResmasterData()
        oBll = New WordUtility_BLL
        ds_ResolutionData = oBll.GetResolutionMas
        oBll = Nothing
    End Sub
    ''' <summary>
    ''' Rebuilds the whole tree from the database rather than patching it, so any node object held
    ''' before the call is detached afterwards. When "Data" has no rows the tree stays empty.
    ''' </summary>
    Public Sub LoadTree()

        oBll = New WordUtility_BLL
        ds_templateData = oBll.GetTemplate(TemplateId)
        oBll = Nothing

        trv_temp.Nodes.Clear()
        If ds_templateData IsNot Nothing Then
            If ds_templateData.Tables("Data") IsNot Nothing Then
                If ds_templateData.Tables("Data").Rows.Count > 0 Then
                    TreeNode1 = New TreeNode
                    Dim tmpnode = New cls_TempNodeMap(NodeItemType.TemplateName, 0, 0, 0)

                    ' The root's Name and Text come from the template ID, with "     :     "
                    ' appended to the Text. Its Tag is a TemplateName map with zero id, level and
                    ' order, so code that reads the root's NodeId gets 0.
                    TreeNode1.Name = NullToString(ds_templateData.Tables("Data").Rows(0).Item("ID"))
                    TreeNode1.Text = NullToString(ds_templateData.Tables("Data").Rows(0).Item("ID")) & "     :     "
                    TreeNode1.ToolTipText = NullToString(ds_templateData.Tables("Data").Rows(0).Item("Tagdescription"))
                    TreeNode1.Tag = tmpnode
                    SelectedNodeID = NullToString(ds_templateData.Tables("Data").Rows(0).Item("ID"))
                    LoadChildNodes()
                    ' Children are attached and expanded before the root goes into the TreeView,
                    ' so the whole tree appears fully expanded in one step.
                    TreeNode1.ExpandAll()
                    Dim treeNodeCount As Integer = trv_temp.Nodes.Add(TreeNode1)
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same build as LoadTree, but it afterwards selects the node that matches selnodetopos. Both
    ''' fields are reset first so that only a match from this build can be chosen.
    ''' </summary>
    Public Sub LoadTreeAddItem()
        selectednode1 = Nothing
        selnodetopos = 0
        oBll = New WordUtility_BLL
        ds_templateData = oBll.GetTemplate(TemplateId)
        oBll = Nothing

        trv_temp.Nodes.Clear()
        If ds_templateData IsNot Nothing Then
            If ds_templateData.Tables("Data") IsNot Nothing Then
                If ds_templateData.Tables("Data").Rows.Count > 0 Then

                    ' Compute returns DBNull on an empty ChildData, and NullToDefault turns that
                    ' into 0. For example, IDs 1, 2 and 5 give 5, which the builders then
                    ' compare with row IDs.
                    selnodetopos = CInt(NullToDefault(ds_templateData.Tables("ChildData").Compute("max(ID)", ""), "0"))

                    TreeNode1 = New TreeNode
                    Dim tmpnode = New cls_TempNodeMap(NodeItemType.TemplateName, 0, 0, 0)
                    TreeNode1.Name = NullToString(ds_templateData.Tables("Data").Rows(0).Item("ID"))
                    TreeNode1.Text = NullToString(ds_templateData.Tables("Data").Rows(0).Item("ID")) & "     :     "
                    TreeNode1.ToolTipText = NullToString(ds_templateData.Tables("Data").Rows(0).Item("Tagdescription"))
                    TreeNode1.Tag = tmpnode
                    SelectedNodeID = NullToString(ds_templateData.Tables("Data").Rows(0).Item("ID"))
                    LoadChildNodes()
                    TreeNode1.ExpandAll()
                    Dim treeNodeCount As Integer = trv_temp.Nodes.Add(TreeNode1)
                    ' Setting SelectedNode here raises BeforeSelect and AfterSelect with the guard
                    ' down. The current Word content is saved to the previous selection and the
                    ' new node's content is loaded.
                    If selectednode1 IsNot Nothing Then
                        trv_temp.SelectedNode = selectednode1
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Adds the top-level items, ParentID 0 sorted by OrderID, under TreeNode1 with level 0. Only
    ''' TagName items get their children loaded, and only one level deeper, so deeper rows in
    ''' ChildData never appear.
    ''' </summary>
    Private Sub LoadChildNodes()
        If ds_templateData IsNot Nothing Then
            If ds_templateData.Tables("ChildData") IsNot Nothing Then
                Dim dr As DataRow() = ds_templateData.Tables("ChildData").Select("ParentID=0", "OrderID")
                For Each dr1 As DataRow In dr
                    Dim tmpnode = New cls_TempNodeMap(CType(NullToDefault(dr1.Item("TagType"), "0"), NodeItemType), CInt(NullToDefault(dr1.Item("ID"), "0")), 0, CInt(NullToDefault(dr1.Item("OrderID"), "0")))
                    Dim tmpTreeNode = New TreeNode
                    tmpTreeNode.Tag = tmpnode

                    tmpTreeNode.Text = NullToString(dr1.Item("TagName"))
                    ' Name is taken from TagName, not from the ID as on the root. Two items with
                    ' the same name therefore share a Name key.
                    tmpTreeNode.Name = NullToString(dr1.Item("TagName"))
                    tmpTreeNode.ToolTipText = NullToString(dr1.Item("Tagdesc"))
                    If NullToDefault(dr1.Item("TagType"), "0") = NodeItemType.TagName Then LoadDataChildNodes(tmpTreeNode, CInt(NullToDefault(dr1.Item("ID"), "0")))
                    If NullToDefault(dr1.Item("ID"), "0") = selnodetopos Then selectednode1 = tmpTreeNode
                    Dim treeNodeCount As Integer = TreeNode1.Nodes.Add(tmpTreeNode)
                Next
            End If
        End If
    End Sub
    ''' <summary>
    ''' Adds the rows whose ParentId equals the given ID, sorted by OrderID, at level 1. It does not
    ''' recurse.
    ''' </summary>
    Private Sub LoadDataChildNodes(ByVal tnode As TreeNode, ByVal ParentID As Integer)
        If ds_templateData IsNot Nothing Then
            If ds_templateData.Tables("ChildData") IsNot Nothing Then
                Dim dr As DataRow() = ds_templateData.Tables("ChildData").Select("ParentId=" & ParentID, "OrderID")
                For Each dr1 As DataRow In dr
                    Dim tmpnode = New cls_TempNodeMap(CType(NullToDefault(dr1.Item("TagType"), "0"), NodeItemType), CInt(NullToDefault(dr1.Item("ID"), "0")), 1, CInt(NullToDefault(dr1.Item("OrderID"), "0")))
                    ' The resolution master ID is kept on the map. AfterSelect later uses it to
                    ' open that master's stored document for ResolutionMaster nodes.
                    tmpnode.ResolutinMasterID = CInt(NullToDefault(dr1.Item("ResolutionMasterId"), "0"))
                    Dim tmpTreeNode = New TreeNode
                    tmpTreeNode.Tag = tmpnode

                    tmpTreeNode.Text = NullToString(dr1.Item("TagName"))
                    tmpTreeNode.Name = NullToString(dr1.Item("TagName"))
                    tmpTreeNode.ToolTipText = NullToString(dr1.Item("Tagdesc"))
                    If NullToDefault(dr1.Item("ID"), "0") = selnodetopos Then selectednode1 = tmpTreeNode
                    Dim treeNodeCount As Integer = tnode.Nodes.Add(tmpTreeNode)
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Acts only when the root is selected. The new item's order is the last child's OrderID plus
    ''' 1, or 0 when the root has no children; for example, a last child with order 3 gives 4. The
    ''' tree is not reloaded here after the dialog closes.
    ''' </summary>
    Private Sub ClickAddProduct(ByVal sender As Object, ByVal e As System.EventArgs) Handles AddProductToolStripMenuItem.Click
        Dim selnode As TreeNode = trv_temp.SelectedNode
        If selnode IsNot Nothing Then
            Dim AddPrd As frm_AddNode
            Dim tmpTempNode As cls_TempNodeMap = selnode.Tag
            AddPrd = New frm_AddNode
            If tmpTempNode.NodeType = NodeItemType.TemplateName Then

                If selnode.Nodes.Count > 0 Then
                    Dim tmpPreviousNode As cls_TempNodeMap = selnode.LastNode.Tag
                    AddPrd.SendOption(TemplateId, 0, tmpPreviousNode.OrderID + 1, NodeItemType.TagName)
                Else
                    AddPrd.SendOption(TemplateId, 0, 0, NodeItemType.TagName)
                End If
                Dim dialog As DialogResult = AddPrd.ShowDialog()
                AddPrd.Dispose()
                AddPrd = Nothing
                ' DoEvents lets pending paint messages run after the modal dialog closes and is
                ' disposed.
                Application.DoEvents()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Appends a TagName node under the root in the view only; no database write happens here. Name
    ''' is left unset, unlike nodes built from data, and Nodes(0) requires the root to exist.
    ''' </summary>
    Public Sub AddNode(ByVal TempNode As cls_TempNodeMap, ByVal NodeText As String, ByVal NodeDescription As String)
        If TempNode.NodeType = NodeItemType.TagName Then
            Dim selnode As TreeNode = trv_temp.Nodes(0)
            Dim tmpTreeNode As New TreeNode
            tmpTreeNode.Text = NodeText
            tmpTreeNode.ToolTipText = NodeDescription
            tmpTreeNode.Tag = TempNode
            If selnode IsNot Nothing Then
                Dim treeNodeCount As Integer = selnode.Nodes.Add(tmpTreeNode)
            End If
        End If
    End Sub
    ''' <summary>
    ''' A right-click selects the clicked node first, which runs the BeforeSelect save and
    ''' AfterSelect load like a left click. The menu items are then shown by node type. Items not
    ''' set in a branch keep the visibility left by the previous opening, and other node types get
    ''' no menu.
    ''' </summary>
    Private Sub trv_temp_NodeMouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeNodeMouseClickEventArgs) Handles trv_temp.NodeMouseClick
        If e.Button = Windows.Forms.MouseButtons.Right Then
            trv_temp.SelectedNode = e.Node
            If e.Node IsNot Nothing Then
                Dim tmpTempNode As cls_TempNodeMap = e.Node.Tag
                If tmpTempNode.NodeType = NodeItemType.TemplateName Then
                    AddProductToolStripMenuItem.Visible = True
                    addsubResolution.Visible = True
                    ' For the root, Add Resolution is shown only when top-level items exist; see
                    ' LoadResToolStrip.
                    LoadResToolStrip()
                    DeleteItemToolStripMenuItem.Visible = True
                    RenameItemToolStripMenuItem.Visible = True
                    ContextMenuStrip1.Show(trv_temp, e.Location)
                ElseIf tmpTempNode.NodeType = NodeItemType.TagName Then
                    AddProductToolStripMenuItem.Visible = True
                    AddResolutionToolStripMenuItem.Visible = True
                    DeleteItemToolStripMenuItem.Visible = True
                    RenameItemToolStripMenuItem.Visible = True
                    addsubResolution.Visible = True
                    ContextMenuStrip1.Show(trv_temp, e.Location)
                ElseIf tmpTempNode.NodeType = NodeItemType.ResolutionName Then
                    AddProductToolStripMenuItem.Visible = True
                    AddResolutionToolStripMenuItem.Visible = True
                    DeleteItemToolStripMenuItem.Visible = True
                    RenameItemToolStripMenuItem.Visible = True
                    ContextMenuStrip1.Show(trv_temp, e.Location)
                End If

            End If

        End If
    End Sub
    ''' <summary>
    ''' Inserts an item with the fixed NODENAME.ToSubresonution name and description under the
    ''' selected node, ordered after its last child. For example, a selected node with id 12 whose
    ''' last child has order 4 gets a new row with parent 12 and order 5. When the node has no
    ''' children, nothing is written and a warning is shown instead.
    ''' </summary>
    Private Sub ClickAddResolution(ByVal sender As Object, ByVal e As System.EventArgs) Handles AddResolutionToolStripMenuItem.Click
        Dim selnode As TreeNode = trv_temp.SelectedNode
        If selnode IsNot Nothing Then

            Dim tmpTempNode As cls_TempNodeMap = selnode.Tag
            If tmpTempNode IsNot Nothing Then
                If selnode.Nodes.Count > 0 Then
                    Dim tmpPreviousNode As cls_TempNodeMap = selnode.LastNode.Tag
                    If tmpPreviousNode IsNot Nothing Then
                        errobj = getNewObject()
                        oBll = New WordUtility_BLL
                        oBll.Data_TempNodeData.TagName = NODENAME.ToSubresonution
                        oBll.Data_TempNodeData.TagDesc = NODENAME.ToSubresonution
                        ' On the root, NodeId is 0, so the new row becomes a top-level item.
                        oBll.Data_TempNodeData.ParentID = CLng(tmpTempNode.NodeId)
                        oBll.Data_TempNodeData.OrderID = CLng(tmpPreviousNode.OrderID + 1)
                        oBll.Data_TempNodeData.TempMasterID = CLng(TemplateId)
                        ' TagType is written as the literal 2 rather than through NodeItemType.
                        oBll.Data_TempNodeData.TagType = 2
                        oBll.AddTempNodeData()
                        If oBll.InsertTemplateNode(errobj) = True Then
                            LoadTree()
                        Else
                            Dim result As DialogResult = System.Windows.Forms.MessageBox.Show(errobj.DatabaseError, NODENAME.MSGCAPTION, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End If
                    End If

                Else
                    Dim result As DialogResult = System.Windows.Forms.MessageBox.Show(NODENAME.NoResDeleted, NODENAME.MSGCAPTION, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Deletion needs a Yes, and the default button is No. The delete record, DelFlag 1 for the
    ''' node's ID, is queued first. The order shifts for the following siblings are queued next, and
    ''' all of them are committed by the one InsertTemplateNode call below.
    ''' </summary>
    Private Sub ClickDeleteItem(ByVal sender As Object, ByVal e As System.EventArgs) Handles DeleteItemToolStripMenuItem.Click
        If System.Windows.Forms.MessageBox.Show(NODENAME.ConDelete, NODENAME.MSGCAPTION, MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
            Dim selnode As TreeNode = trv_temp.SelectedNode
            If selnode IsNot Nothing Then
                Dim tmpTagMap As cls_TempNodeMap = selnode.Tag
                If tmpTagMap IsNot Nothing Then
                    errobj = getNewObject()
                    oBll = New WordUtility_BLL
                    oBll.Data_TempNodeData.DelFlag = 1
                    oBll.Data_TempNodeData.ID = CLng(tmpTagMap.NodeId)
                    oBll.AddTempNodeData()
                    ' This must run after oBll is created, because ReplicateNodeOrderId adds its
                    ' records to this same instance. It starts at the next sibling, so the deleted
                    ' node itself gets no order update.
                    ModifyNodeOrderId(selnode.NextNode)
                    If oBll.InsertTemplateNode(errobj) Then
                        LoadTree()
                        ' Reselecting the root after the rebuild leaves the Word document cleared,
                        ' because AfterSelect loads nothing for TemplateName nodes.
                        trv_temp.SelectedNode = trv_temp.Nodes(0)
                    Else
                        System.Windows.Forms.MessageBox.Show(errobj.DatabaseError, NODENAME.MSGCAPTION, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Walks the siblings from ActiveNode to the parent's last node and queues each with OrderID
    ''' minus 1. For example, with siblings ordered 1, 2, 3 and 4 and the second one deleted, the
    ''' nodes with 3 and 4 are queued as 2 and 3. The walk stops at the last node, matched by
    ''' NodeId, or at Nothing.
    ''' </summary>
    Private Sub ModifyNodeOrderId(ByVal ActiveNode As TreeNode)
        If ActiveNode IsNot Nothing Then
            Dim ParentNode As TreeNode = ActiveNode.Parent
            If ParentNode IsNot Nothing Then
                If ParentNode.Nodes.Count > 0 Then
                    Dim tmpTagActiveMap As cls_TempNodeMap
                    Dim tmpTagMap As cls_TempNodeMap = ParentNode.LastNode.Tag
                    tmpTagActiveMap = ActiveNode.Tag
                    If tmpTagMap IsNot Nothing AndAlso tmpTagActiveMap IsNot Nothing Then
                        ' Both branches queue the same update. The only difference is that the
                        ' walk recurses to the next sibling when this node is not the last one.
                        If tmpTagActiveMap.NodeId = tmpTagMap.NodeId Then
                            ReplicateNodeOrderId(tmpTagActiveMap.NodeId, tmpTagActiveMap.OrderID - 1)
                        Else
                            ReplicateNodeOrderId(tmpTagActiveMap.NodeId, tmpTagActiveMap.OrderID - 1)
                            ModifyNodeOrderId(ActiveNode.NextNode)
                        End If
                    End If
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds a complete item record from the cached ChildData row, changing only its OrderID,
    ''' and queues it through AddTempNodeData. Values reflect the last tree load, and an ID missing
    ''' from the cache queues nothing. oBll must already be non-Nothing.
    ''' </summary>
    Private Sub ReplicateNodeOrderId(ByVal ID As Integer, ByVal Order_ID As Integer)
        If ds_templateData IsNot Nothing Then
            If ds_templateData.Tables("ChildData") IsNot Nothing Then
                Dim tmpDataRow As DataRow() = ds_templateData.Tables("ChildData").Select("ID=" & ID)
                If tmpDataRow.Length > 0 Then
                    oBll.Data_TempNodeData.TagName = NullToString(tmpDataRow(0).Item("TagName"))
                    oBll.Data_TempNodeData.TagDesc = NullToString(tmpDataRow(0).Item("Tagdesc"))
                    oBll.Data_TempNodeData.ParentID = CLng(NullToDefault(tmpDataRow(0).Item("ParentID"), "0"))
                    oBll.Data_TempNodeData.TempMasterID = CLng(TemplateId)
                    oBll.Data_TempNodeData.TagType = CStr(NullToDefault(tmpDataRow(0).Item("TagType"), "0"))
                    oBll.Data_TempNodeData.OrderID = CLng(Order_ID)
                    oBll.Data_TempNodeData.ID = CLng(ID)
                    oBll.AddTempNodeData()
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Add Resolution is visible only when the template has at least one top-level item. The
    ''' Function returns no value, so callers get Nothing.
    ''' </summary>
    Private Function LoadResToolStrip() As Object
        If ds_templateData IsNot Nothing AndAlso ds_templateData.Tables("ChildData") IsNot Nothing Then
            Dim dr As DataRow() = ds_templateData.Tables("ChildData").Select("ParentID=" & 0, "")
            If dr.Length > 0 Then
                AddResolutionToolStripMenuItem.Visible = True
            Else
                AddResolutionToolStripMenuItem.Visible = False
            End If
        End If

    End Function
    ''' <summary>
    ''' Writes the stored bytes of one resolution master to the given path and opens the file in the
    ''' Word wrapper. Unlike chunk data in AfterSelect, these bytes are written without
    ''' decompression.
    ''' </summary>
    Private Sub ExportFileXBRL(ByVal ResmasterID As Integer, ByVal FilesavingPath As String)


        ' A failed delete is swallowed. WriteAllBytes below overwrites an existing file anyway.
        Try
            If IO.File.Exists(FilesavingPath) Then
                IO.File.Delete(FilesavingPath)
            End If
        Catch ex As Exception
        End Try

        oBll = New WordUtility_BLL

        Dim ds_Resdata As DataSet = oBll.GetResolutionMasById(ResmasterID)

        oBll = Nothing

        If ds_Resdata IsNot Nothing Then
            'Save Resolution Data
            If ds_Resdata.Tables(Enm_bytdata.TableName) IsNot Nothing Then
                ' Table and column names come from Enm_bytdata, and only the first row matching
                ' the master ID is used.
                Dim dr As DataRow() = ds_Resdata.Tables(Enm_bytdata.TableName).Select(Enm_bytdata.ID & "=" & ResmasterID)
                If dr.Length > 0 Then
                    IO.File.WriteAllBytes(FilesavingPath, CType(dr(0).Item(Enm_bytdata.BytesData), Byte()))
                    wrd_Document.OpenDocument(FilesavingPath)
                End If
            End If
        End If
        ds_Resdata = Nothing

    End Sub

#End Region

    ''' <summary>
    ''' Runs while SelectedNode is still the node being left, so the open Word content is saved into
    ''' that node's stored data before the selection moves. DocumentName, ResolutionName,
    ''' TemplateName and TagName nodes are skipped. e.Cancel is never set, so the selection always proceeds.
    ''' </summary>
    Private Sub trv_temp_BeforeSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewCancelEventArgs) Handles trv_temp.BeforeSelect
        If treeProcessing = False Then
            treeProcessing = True
            Dim activeNode As TreeNode = trv_temp.SelectedNode
            If activeNode IsNot Nothing Then
                Dim CurrnetTempNodeMap As cls_TempNodeMap = activeNode.Tag
                If CurrnetTempNodeMap.NodeType = NodeItemType.DocumentName Or CurrnetTempNodeMap.NodeType = NodeItemType.ResolutionName Or CurrnetTempNodeMap.NodeType = NodeItemType.TemplateName Or CurrnetTempNodeMap.NodeType = NodeItemType.TagName Then
                    treeProcessing = False
                    Exit Sub
                End If
                If CurrnetTempNodeMap IsNot Nothing Then
                    Me.Cursor = Cursors.WaitCursor
                    oBll = New WordUtility_BLL
                    Dim ds_WordData As DataSet
                    ' The existing stored record is looked up first. When it exists, its ID is
                    ' copied onto Data_NodeTagData so the write targets that record.
                    ds_WordData = oBll.GetNodeTagData(CurrnetTempNodeMap.NodeId)

                    'Save Template Word Data
                    errobj = getNewObject()
                    oBll = New WordUtility_BLL
                    If Not wrd_Document Is Nothing Then
                        ' Each save goes to a new GUID-named .zip in the startup folder, and a
                        ' fresh GUID is drawn if the name already exists.
                        Dim saveFilePathResolution As String = Application.StartupPath & "\" & Guid.NewGuid.ToString & ".zip"
                        Dim filePath_Backup As String = Application.StartupPath & "\" & Guid.NewGuid.ToString & ".zip"
                        If IO.File.Exists(saveFilePathResolution) Then
                            saveFilePathResolution = Application.StartupPath & "\" & Guid.NewGuid.ToString & ".zip"
                        End If
                        wrd_Document.SaveDocumentResolutionMaster(saveFilePathResolution)

                        If ds_WordData IsNot Nothing Then
                            If ds_WordData.Tables("ChildData") IsNot Nothing Then
                                If ds_WordData.Tables("ChildData").Rows.Count > 0 Then
                                    oBll.Data_NodeTagData.ID = CLng(NullToDefault(ds_WordData.Tables("ChildData").Rows(0).Item("ID"), "0"))
                                End If
                            End If
                        End If
                        If IO.File.Exists(saveFilePathResolution) Then
                            If IO.File.Exists(filePath_Backup) Then
                                filePath_Backup = Application.StartupPath & "\" & Guid.NewGuid.ToString & ".zip"
                            End If
                            ' The bytes are read from a copy of the saved file, not from the file
                            ' Word wrote. They are compressed with CompressByte, which AfterSelect
                            ' reverses with DecompressByte.
                            IO.File.Copy(saveFilePathResolution, filePath_Backup)
                            oBll.Data_NodeTagData.TagData = WebUtilCs.DataSetCodec.CompressByte(IO.File.ReadAllBytes(filePath_Backup))
                            oBll.Data_NodeTagData.TempNodeDataId = CurrnetTempNodeMap.NodeId
                            oBll.AddNodeTagData()
                            ' The outcome is not shown to the user here. SaveNodeData reports it
                            ' instead.
                            Dim blnStatus As Boolean = oBll.InsertNodeTagData(errobj)
                            Try
                                IO.File.Delete(filePath_Backup)
                            Catch ex As Exception
                            End Try
                            Try
                                IO.File.Delete(saveFilePathResolution)
                            Catch ex As Exception
                            End Try

                        End If
                    End If
                    ds_WordData = Nothing
                    Me.Cursor = Cursors.Default
                End If
                CurrnetTempNodeMap = Nothing
            End If
            treeProcessing = False
        End If
    End Sub
    ''' <summary>
    ''' Public form of the BeforeSelect save for the currently selected node, with the same type
    ''' filter and file steps. It tries to delete a colliding file before falling back to a new
    ''' name, and reports success or the database error in a message box.
    ''' </summary>
    Public Sub SaveNodeData()
        If treeProcessing = False Then
            treeProcessing = True
            Dim activeNode As TreeNode = trv_temp.SelectedNode
            If activeNode IsNot Nothing Then
                Dim CurrnetTempNodeMap As cls_TempNodeMap = activeNode.Tag
                If CurrnetTempNodeMap.NodeType = NodeItemType.DocumentName Or CurrnetTempNodeMap.NodeType = NodeItemType.ResolutionName Or CurrnetTempNodeMap.NodeType = NodeItemType.TemplateName Or CurrnetTempNodeMap.NodeType = NodeItemType.TagName Then
                    treeProcessing = False
                    Exit Sub
                End If
                If CurrnetTempNodeMap IsNot Nothing Then
                    Me.Cursor = Cursors.WaitCursor
                    oBll = New WordUtility_BLL
                    Dim ds_WordData As DataSet
                    ds_WordData = oBll.GetNodeTagData(CurrnetTempNodeMap.NodeId)

                    'Save Template Word Data
                    errobj = getNewObject()
                    oBll = New WordUtility_BLL
                    If Not wrd_Document Is Nothing Then
                        Dim saveFilePathResolution As String = Application.StartupPath & "\" & Guid.NewGuid.ToString & ".zip"
                        Dim filePath_Backup As String = Application.StartupPath & "\" & Guid.NewGuid.ToString & ".zip"
                        If IO.File.Exists(saveFilePathResolution) Then
                            Try
                                IO.File.Delete(saveFilePathResolution)
                            Catch ex As Exception
                                saveFilePathResolution = Application.StartupPath & "\" & Guid.NewGuid.ToString & ".zip"
                            End Try

                        End If
                        wrd_Document.SaveDocumentResolutionMaster(saveFilePathResolution)

                        If ds_WordData IsNot Nothing Then
                            If ds_WordData.Tables("ChildData") IsNot Nothing Then
                                If ds_WordData.Tables("ChildData").Rows.Count > 0 Then
                                    oBll.Data_NodeTagData.ID = CLng(NullToDefault(ds_WordData.Tables("ChildData").Rows(0).Item("ID"), "0"))
                                End If
                            End If
                        End If
                        If IO.File.Exists(saveFilePathResolution) Then
                            If IO.File.Exists(filePath_Backup) Then
                                filePath_Backup = Application.StartupPath & "\" & Guid.NewGuid.ToString & ".zip"
                            End If
                            IO.File.Copy(saveFilePathResolution, filePath_Backup)
                            oBll.Data_NodeTagData.TagData = WebUtilCs.DataSetCodec.CompressByte(IO.File.ReadAllBytes(filePath_Backup))
                            oBll.Data_NodeTagData.TempNodeDataId = CurrnetTempNodeMap.NodeId
                            oBll.AddNodeTagData()
                            If oBll.InsertNodeTagData(errobj) Then
                                System.Windows.Forms.MessageBox.Show("Data Saved", NODENAME.MSGCAPTION, MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Else
                                Dim dialog As DialogResult = System.Windows.Forms.MessageBox.Show(errobj.DatabaseError, NODENAME.MSGCAPTION, MessageBoxButtons.OK, MessageBoxIcon.Error)
                            End If
                        End If
                    End If
                    ds_WordData = Nothing
                    Me.Cursor = Cursors.Default
                End If
                CurrnetTempNodeMap = Nothing
            End If
            treeProcessing = False
        End If
    End Sub
    ''' <summary>
    ''' Clears the Word document first, so any node type without a loading branch leaves it empty.
    ''' ChunksName nodes decompress their stored data into a GUID .zip and open it. ResolutionMaster
    ''' nodes open their master's stored bytes through ExportFileXBRL.
    ''' </summary>
    Private Sub trv_temp_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles trv_temp.AfterSelect
        If treeProcessing = False Then
            treeProcessing = True
            If Not wrd_Document Is Nothing Then
                wrd_Document.ClearWordDocument()
                Dim activeNode As TreeNode = trv_temp.SelectedNode
                If activeNode IsNot Nothing Then
                    Dim filePath As String
                    Dim tmpTagmap As cls_TempNodeMap = activeNode.Tag
                    filePath = Application.StartupPath & "\" & Guid.NewGuid.ToString & ".zip"
                    If Not tmpTagmap Is Nothing Then
                        If tmpTagmap.NodeType = NodeItemType.DocumentName Or tmpTagmap.NodeType = NodeItemType.ResolutionName Then
                            ' The guard is released before the early exit. Otherwise every later
                            ' selection would skip saving and loading.
                            treeProcessing = False
                            Exit Sub
                        ElseIf tmpTagmap.NodeType = NodeItemType.ChunksName Then
                            Me.Cursor = Cursors.WaitCursor
                            oBll = New WordUtility_BLL
                            Dim ds_TempNodeData As DataSet
                            ds_TempNodeData = oBll.GetNodeTagData(tmpTagmap.NodeId)
                            If IO.File.Exists(filePath) Then
                                Try
                                    IO.File.Delete(filePath)
                                Catch ex As Exception
                                    filePath = Application.StartupPath & "\" & Guid.NewGuid.ToString & ".zip"
                                End Try
                            End If
                            If ds_TempNodeData IsNot Nothing Then
                                If ds_TempNodeData.Tables("ChildData") IsNot Nothing Then
                                    If ds_TempNodeData.Tables("ChildData").Rows.Count > 0 Then
                                        ' Only the first ChildData row's Data column is used. When
                                        ' no stored data exists, nothing is opened and the
                                        ' document stays cleared.
                                        IO.File.WriteAllBytes(filePath, WebUtilCs.DataSetCodec.DecompressByte(CType(ds_TempNodeData.Tables("ChildData").Rows(0).Item("Data"), Byte())))
                                        wrd_Document.OpenDocument(filePath)
                                    End If
                                End If
                            End If
                            Me.Cursor = Cursors.Default
                        ElseIf tmpTagmap.NodeType = NodeItemType.ResolutionMaster Then
                            Me.Cursor = Cursors.WaitCursor
                            ExportFileXBRL(tmpTagmap.ResolutinMasterID, filePath)
                            Me.Cursor = Cursors.Default
                        End If
                    End If
                End If
            End If
            treeProcessing = False
        End If
    End Sub
    ''' <summary>
    ''' The root is selected first, so the open node's document is saved before the drag.
    ''' DoDragDrop blocks until the drop ends. Keeping the guard up during the drag stops DragOver's
    ''' selection changes from saving or loading documents. Afterwards the document is cleared and
    ''' the root selected, still under the guard.
    ''' </summary>
    Private Sub trv_temp_ItemDrag(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemDragEventArgs) Handles trv_temp.ItemDrag
        If treeProcessing = False Then
            trv_temp.SelectedNode = trv_temp.Nodes(0)
            treeProcessing = True
            Dim result As DragDropEffects = DoDragDrop(e.Item, DragDropEffects.Move)
            If Not wrd_Document Is Nothing Then wrd_Document.ClearWordDocument()
            trv_temp.SelectedNode = trv_temp.Nodes(0)
            treeProcessing = False
        End If
    End Sub
    ''' <summary>
    ''' Only a TreeNode payload is accepted, which limits drops to nodes dragged from a tree.
    ''' </summary>
    Private Sub trv_temp_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles trv_temp.DragEnter
        If e.Data.GetDataPresent("System.Windows.Forms.TreeNode", False) = True Then
            e.Effect = DragDropEffects.Move
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub
    ''' <summary>
    ''' The node under the pointer becomes the selection, and DragDrop later reads that selection as
    ''' the drop target. Walking up from it refuses a drop onto the dragged node or any of its
    ''' descendants. For example, dragging A over A's child B checks B and then A, finds a match,
    ''' and sets None.
    ''' </summary>
    Private Sub trv_temp_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles trv_temp.DragOver
        If e.Data.GetDataPresent("System.Windows.Forms.TreeNode", False) = False Then
            Exit Sub
        End If
        Dim targetTreeView As TreeView = CType(sender, TreeView)
        Dim targetPoint As Point = CType(sender, TreeView).PointToClient(New Point(e.X, e.Y))
        Dim targetNodeUnderMouse As TreeNode = targetTreeView.GetNodeAt(targetPoint)
        ' The selection moves only when the hovered node differs from it, and the ancestor check
        ' runs on every event. A Nothing hover, over empty space, clears the selection and allows Move.
        If Not targetNodeUnderMouse Is targetTreeView.SelectedNode Then
            targetTreeView.SelectedNode = targetNodeUnderMouse
        End If
        Dim draggedNode As TreeNode = CType(e.Data.GetData("System.Windows.Forms.TreeNode"), TreeNode)
        Dim targetNode As TreeNode = targetNodeUnderMouse
        Do Until targetNode Is Nothing
            If targetNode Is draggedNode Then
                e.Effect = DragDropEffects.None
                Exit Sub
            End If
            targetNode = targetNode.Parent
        Loop
        e.Effect = DragDropEffects.Move
    End Sub
    ''' <summary>
    ''' targetNode holds the dragged node and SelectedNode the node it was dropped on. The dragged
    ''' item takes the drop node's OrderID, while the drop node and its later siblings each move up
    ''' by 1. Drops onto ChunksName nodes are ignored.
    ''' </summary>
    Private Sub trv_temp_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles trv_temp.DragDrop
        If e.Data.GetDataPresent("System.Windows.Forms.TreeNode", False) = False Then
            Exit Sub
        End If
        Dim targetTreeView As TreeView = CType(sender, TreeView)
        Dim targetNode As TreeNode = CType(e.Data.GetData("System.Windows.Forms.TreeNode"), TreeNode)
        Dim SelectedNode As TreeNode = targetTreeView.SelectedNode
        If Not SelectedNode Is Nothing Then
            Dim tnMapSend As cls_TempNodeMap
            Dim tnMap As cls_TempNodeMap = SelectedNode.Tag
            tnMapSend = targetNode.Tag
            If tnMap Is Nothing = False And tnMapSend Is Nothing = False AndAlso tnMap.NodeType <> NodeItemType.ChunksName Then
                ' The dragged node is removed from the view before the shift walk, so the walk
                ' never renumbers it. For example, dropping the order-3 node on the order-1 node
                ' gives it 1, and the former 1 and 2 become 2 and 3.
                targetNode.Remove()

                errobj = getNewObject()
                oBll = New WordUtility_BLL
                ' ParentID comes from the dragged row's cached data. A drop onto a node under
                ' another parent therefore changes only the order value, not the parent.
                ReplicateNodeOrderId(tnMapSend.NodeId, tnMap.OrderID)
                ModifyNodeOrderIdAfterDrop(SelectedNode)

                If oBll.InsertTemplateNode(errobj) Then
                    LoadTree()
                Else
                    LoadTree()
                    System.Windows.Forms.MessageBox.Show(errobj.DatabaseError, NODENAME.MSGCAPTION, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Mirror of ModifyNodeOrderId. It queues OrderID plus 1 for ActiveNode and each following
    ''' sibling up to the parent's last node, which opens a slot for the dropped item.
    ''' </summary>
    Private Sub ModifyNodeOrderIdAfterDrop(ByVal ActiveNode As TreeNode)
        If ActiveNode IsNot Nothing Then
            Dim ParentNode As TreeNode = ActiveNode.Parent
            If ParentNode IsNot Nothing Then
                If ParentNode.Nodes.Count > 0 Then
                    Dim tmpTagActiveMap As cls_TempNodeMap
                    Dim tmpTagMap As cls_TempNodeMap = ParentNode.LastNode.Tag
                    tmpTagActiveMap = ActiveNode.Tag
                    If tmpTagMap IsNot Nothing AndAlso tmpTagActiveMap IsNot Nothing Then
                        If tmpTagActiveMap.NodeId = tmpTagMap.NodeId Then

                            ReplicateNodeOrderId(tmpTagActiveMap.NodeId, tmpTagActiveMap.OrderID + 1)
                        Else

                            ReplicateNodeOrderId(tmpTagActiveMap.NodeId, tmpTagActiveMap.OrderID + 1)

                            ModifyNodeOrderIdAfterDrop(ActiveNode.NextNode)
                        End If
                    End If
                End If
            End If
        End If
    End Sub
#Region "ToolStripClick"

    ''' <summary>
    ''' btn_Close is hidden by the designer settings, so this runs only if it is made visible.
    ''' </summary>
    Private Sub btnclickClose(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub

    Private Sub closingframe(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

    End Sub

    ''' <summary>
    ''' Acts only on TagName nodes. The flag is reset to False before the dialog opens and read
    ''' afterwards as the sign that a resolution was chosen; the DialogResult itself is not checked.
    ''' The new item takes the chosen tag name and ID (FlagN2), with order last child plus 1, or 1
    ''' for the first child.
    ''' </summary>
    Private Sub ClickAddSubResolution(ByVal sender As Object, ByVal e As System.EventArgs) Handles addsubResolution.Click
        Dim activnode As TreeNode = trv_temp.SelectedNode
        If activnode IsNot Nothing Then
            Dim tmpTagmap As cls_TempNodeMap = activnode.Tag
            If tmpTagmap IsNot Nothing AndAlso tmpTagmap.NodeType = NodeItemType.TagName Then
                Dim frmEdit As New frm_SelectResolution
                frmEdit.IssubResoultion = False
                frmEdit.SendOption()
                Dim dialog As DialogResult = frmEdit.ShowDialog()
                If frmEdit.IssubResoultion Then
                    errobj = getNewObject()
                    oBll = New WordUtility_BLL
                    oBll.Data_TempNodeData.TagName = frmEdit.SubResoultionTag
                    oBll.Data_TempNodeData.ParentID = CLng(tmpTagmap.NodeId)
                    If activnode.Nodes.Count > 0 Then
                        Dim tmpPreviousNode As cls_TempNodeMap = activnode.LastNode.Tag
                        If tmpPreviousNode IsNot Nothing Then
                            oBll.Data_TempNodeData.OrderID = CLng(tmpPreviousNode.OrderID + 1)
                        End If
                    Else
                        oBll.Data_TempNodeData.OrderID = CLng(1)
                    End If

                    oBll.Data_TempNodeData.TempMasterID = CLng(TemplateId)
                    oBll.Data_TempNodeData.TagType = CInt(NodeItemType.TagName)
                    oBll.Data_TempNodeData.FlagN2 = frmEdit.SubResoultionTagID
                    oBll.AddTempNodeData()
                    If oBll.InsertTemplateNode(errobj) Then
                        LoadTree()
                    Else
                        Dim result As DialogResult = System.Windows.Forms.MessageBox.Show(errobj.DatabaseError, NODENAME.MSGCAPTION, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                End If
            End If
        End If
    End Sub
    Private Sub trv_temp_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles trv_temp.MouseDown

    End Sub

    ''' <summary>
    ''' Label editing is turned on only after confirmation, with No as the default button. The edit
    ''' begins on the selected node, and AfterLabelEdit stores the result.
    ''' </summary>
    Private Sub RenameItem(ByVal sender As Object, ByVal e As System.EventArgs) Handles RenameItemToolStripMenuItem.Click
        If System.Windows.Forms.MessageBox.Show(NODENAME.ConRename, NODENAME.MSGCAPTION, MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
            trv_temp.LabelEdit = True
            trv_temp.SelectedNode.BeginEdit()
        End If
    End Sub

    ''' <summary>
    ''' e.Label is Nothing when the text was left unchanged. Blank or whitespace-only names are
    ''' rejected by cancelling the edit, which restores the old label.
    ''' </summary>
    Private Sub trv_temp_AfterLabelEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.NodeLabelEditEventArgs) Handles trv_temp.AfterLabelEdit
        If e.Label Is Nothing OrElse e.Label.Trim.Length = 0 Then
            e.CancelEdit = True
        Else
            Dim ParentNode As TreeNode = trv_temp.SelectedNode
            If ParentNode IsNot Nothing Then
                Dim tmpTagMap As cls_TempNodeMap = ParentNode.Tag
                If tmpTagMap IsNot Nothing Then
                    errobj = getNewObject()
                    oBll = New WordUtility_BLL
                    ' Only ID, TagName and DelFlag 0 are set for this update.
                    oBll.Data_TempNodeData.ID = tmpTagMap.NodeId
                    oBll.Data_TempNodeData.TagName = e.Label.Trim()
                    oBll.Data_TempNodeData.DelFlag = 0
                    oBll.AddTempNodeData()
                    If oBll.InsertTemplateNode(errobj) Then
                        ' Selecting the root runs BeforeSelect, which saves the open Word content
                        ' into the renamed node if its type is saved, and then AfterSelect clears
                        ' the document. The tree is not reloaded; the node shows the new text
                        ' because the edit was not cancelled.
                        trv_temp.SelectedNode = trv_temp.Nodes(0)
                    Else
                        System.Windows.Forms.MessageBox.Show(errobj.DatabaseError, NODENAME.MSGCAPTION, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                End If
            End If
        End If


    End Sub

#End Region

End Class
