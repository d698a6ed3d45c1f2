Imports System.IO
Imports WebUtilCs
Imports W23ACBLL
Imports Brasatia.Web.WebUtil23AC
Imports WeifenLuo.WinFormsUI
''' <summary>
''' Builds a section tree from a template's database rows and keeps one Word editor, reached through
''' wordUtility, in step with the selected node. BeforeSelect writes the outgoing node's document
''' back to the database. AfterSelect loads the incoming node's document, or a default document when
''' nothing is stored yet. The shared flag isLoadedForm stops that save-and-load pair whenever the
''' code changes the selection itself, as in preview, dragging and rebuilding. WordPreview sends
''' every section's stored content, in tree order, to wordUtility.OpenDocumentPreview, and
''' btn_print_Click saves the result as Word or exports it to PDF, optionally through a signing
''' dialog. Clause edits renumber sibling OrderIDs from the cached dataset oDs_TmpMas into one
''' WordUtility_BLL, commit once and then rebuild the tree.
''' </summary>
Public Class frm_PanelleftMinut
    ''' <summary>
    ''' Error holder passed to the BLL write calls. A fresh one is taken before each write, and its
    ''' DatabaseError is shown in a message box when the write returns False.
    ''' </summary>
    Private oExp As BrasatiaException.BrasatiaException
    ''' <summary>
    ''' Shared BLL reference, replaced by a new object at the start of most operations. Delete and
    ''' drag rely on it staying the same object across the AddTempNodeData calls made by
    ''' sortNodeUpdateStepDelete and the single InsertTemplateNode that follows them.
    ''' </summary>
    Private oWord_BLL As WordUtility_BLL
    ''' <summary>
    ''' Root of the tree, rebuilt from scratch by LoadTree and LoadTreeaddres. Every section node
    ''' hangs below it, and code elsewhere reaches it as trv_temp.Nodes(0).
    ''' </summary>
    Private oParentTempNode As TreeNode
    Private iFileTypeID As Integer 'برای فایل پیش نویس اصلی = 1  و سربرگ ها = 2 
    Private iTemplateMasID As Integer = 0 'سربرگ
    ''' <summary>
    ''' Read by every node builder and by sortNodeUpdateStepDelete. It is refreshed only by LoadTree
    ''' or LoadTreeaddres, so renumbering works from the values of the last load.
    ''' </summary>
    Private oDs_TmpMas As DataSet 'کهواره اصلی
    Private oDs_TmpAdd As DataSet 'سربرگ انتخاب شده
    Private sAddresPath As String
    ''' <summary>
    ''' Second template id, taken from SendOption's TemplateMasId. When it is above zero, both tree
    ''' loaders also fetch that template into oDs_TmpAdd.
    ''' </summary>
    Private isAddres As Integer = 0
    ''' <summary>
    ''' Re-entrancy guard shared by the selection, drag and preview code. While it is True,
    ''' BeforeSelect, AfterSelect and ItemDrag do nothing, so code that sets it can move the
    ''' selection without saving or loading documents.
    ''' </summary>
    Private isLoadedForm As Boolean = False
    Private dts_Resolution As DataSet
    ''' <summary>
    ''' Largest node ID in the template node table, computed by LoadTreeaddres. The two-argument
    ''' createNode1 compares child node IDs against it.
    ''' </summary>
    Private iResAddress As Integer
    ''' <summary>
    ''' Node remembered by the two-argument createNode1 so that LoadTreeaddres can reselect it. It
    ''' is assigned only on a match.
    ''' </summary>
    Private TreeNode As TreeNode
    ''' <summary>
    ''' Must run before the panel is used. It resets the guard so that the first user selection
    ''' loads a document, stores FileType, TemplateId and TemplateMasId, and then loads the data and
    ''' builds the tree. Example: SendOption(1, 42) builds the tree for template 42, and no second
    ''' template is fetched because isAddres stays 0.
    ''' </summary>
    Public Sub SendOption(ByVal FileType As Integer, ByVal TemplateId As Integer, Optional ByVal TemplateMasId As Integer = 0)
        Me.CBCenterize()
        isLoadedForm = False
        iFileTypeID = FileType
        iTemplateMasID = TemplateId
        isAddres = TemplateMasId
        LoadResolutionMas()
        LoadTree()
    End Sub
    ''' <summary>
    ''' Fills dts_Resolution with the resolution master list and then drops the BLL reference.
    ''' </summary>
    Private Sub LoadResolutionMas()
        oWord_BLL = New WordUtility_BLL()
        dts_Resolution = oWord_BLL.GetResolutionMas
        oWord_BLL = Nothing
    End Sub
    ''' <summary>
    ''' Rebuilds the whole tree from the database. If the template's DataThisTableinWord table is
    ''' missing or has no rows, the tree is left empty. Code that later reads trv_temp.Nodes(0)
    ''' assumes a root exists.
    ''' </summary>
    Sub LoadTree()
        oWord_BLL = New WordUtility_BLL()
        oDs_TmpMas = oWord_BLL.GetTemplate(iTemplateMasID)
        If isAddres > 0 Then
            oDs_TmpAdd = oWord_BLL.GetTemplate(isAddres)
        End If

        oWord_BLL = Nothing
        trv_temp.Nodes.Clear()
        If oDs_TmpMas IsNot Nothing Then
            If oDs_TmpMas.Tables(WordUtility_BLL.DataThisTableinWord) IsNot Nothing Then
                If oDs_TmpMas.Tables(WordUtility_BLL.DataThisTableinWord).Rows.Count > 0 Then
                    oParentTempNode = New TreeNode
                    ' The root map gets zeros for its first two arguments and carries the file
                    ' type and the template id.
                    Dim oNodeMap As New cls_TempNodeMap(0, 0, iFileTypeID, iTemplateMasID)
                    oParentTempNode.Name = CStr(oDs_TmpMas.Tables(WordUtility_BLL.DataThisTableinWord).Rows(0)(WordUtility_BLL.DataThisTableinWord_COl_Name))
                    ' Only Text gets the suffix. Name keeps the bare value, which btn_print_Click
                    ' uses as the default export file name.
                    oParentTempNode.Text = CStr(oDs_TmpMas.Tables(WordUtility_BLL.DataThisTableinWord).Rows(0)(WordUtility_BLL.DataThisTableinWord_COl_Name)) & " فرم "
                    oParentTempNode.ToolTipText = CStr(oDs_TmpMas.Tables(WordUtility_BLL.DataThisTableinWord).Rows(0)(WordUtility_BLL.DataThisTableinWord_COl_Desc))
                    oParentTempNode.Tag = oNodeMap
                    sAddresPath = CStr(oDs_TmpMas.Tables(WordUtility_BLL.DataThisTableinWord).Rows(0)(WordUtility_BLL.DataThisTableinWord_COl_Name))

                    ' The one-argument createNode1 adds the section nodes under the root before
                    ' the root joins the tree.
                    createNode1(oParentTempNode)

                    oParentTempNode.ExpandAll()

                    trv_temp.Nodes.Add(oParentTempNode)
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same rebuild as LoadTree, used after a clause is added. It differs in two ways: it uses
    ''' createNode2, so nodes carry the _resaddres node-type values, and it reselects a remembered
    ''' node once the root is attached.
    ''' </summary>
    Sub LoadTreeaddres()
        oWord_BLL = New WordUtility_BLL()
        oDs_TmpMas = oWord_BLL.GetTemplate(iTemplateMasID)
        If isAddres > 0 Then
            oDs_TmpAdd = oWord_BLL.GetTemplate(isAddres)
        End If

        oWord_BLL = Nothing
        trv_temp.Nodes.Clear()
        If oDs_TmpMas IsNot Nothing Then
            If oDs_TmpMas.Tables(WordUtility_BLL.DataThisTableinWord) IsNot Nothing Then
                If oDs_TmpMas.Tables(WordUtility_BLL.DataThisTableinWord).Rows.Count > 0 Then
                    ' Compute returns the largest node ID in the whole node table. Example: rows
                    ' with IDs 1, 2 and 5 give 5. The two-argument createNode1 then matches
                    ' that value against child node IDs.
                    iResAddress = CType(oDs_TmpMas.Tables(WordUtility_BLL.DataTemplateNode).Compute("max(" & WordUtility_BLL.DataTempNodeData_COl_ID & ")", ""), Int32)
                    oParentTempNode = New TreeNode
                    Dim oNodeMap As New cls_TempNodeMap(0, 0, iFileTypeID, iTemplateMasID)
                    oParentTempNode.Name = CStr(oDs_TmpMas.Tables(WordUtility_BLL.DataThisTableinWord).Rows(0)(WordUtility_BLL.DataThisTableinWord_COl_Name))
                    oParentTempNode.Text = CStr(oDs_TmpMas.Tables(WordUtility_BLL.DataThisTableinWord).Rows(0)(WordUtility_BLL.DataThisTableinWord_COl_Name)) & " فرم "
                    oParentTempNode.ToolTipText = CStr(oDs_TmpMas.Tables(WordUtility_BLL.DataThisTableinWord).Rows(0)(WordUtility_BLL.DataThisTableinWord_COl_Desc))
                    oParentTempNode.Tag = oNodeMap
                    sAddresPath = CStr(oDs_TmpMas.Tables(WordUtility_BLL.DataThisTableinWord).Rows(0)(WordUtility_BLL.DataThisTableinWord_COl_Name))

                    createNode2(oParentTempNode)

                    oParentTempNode.ExpandAll()

                    Dim i As Integer = trv_temp.Nodes.Add(oParentTempNode)
                    ' When TreeNode is set, this selection goes through the select handlers. If
                    ' isLoadedForm is False, AfterSelect then loads the reselected node's document
                    ' into the editor.
                    If TreeNode IsNot Nothing Then
                        trv_temp.SelectedNode = TreeNode
                    End If
                End If
            End If
        End If

    End Sub
    ''' <summary>
    ''' Adds one node for every row of the template node table. Rows are taken in ascending OrderID
    ''' with no filter. Each node is tagged with a cls_TempNodeMap built from the row's TagType, ID
    ''' and OrderID plus the value NodeItemType.Tempate_Node_Data. Numeric columns pass through CStr
    ''' before the Int32 conversion.
    ''' </summary>
    Private Sub createNode1(ByVal oParentNode As TreeNode)
        If oDs_TmpMas IsNot Nothing Then
            If oDs_TmpMas.Tables(WordUtility_BLL.DataTemplateNode) IsNot Nothing Then
                Dim dr() As System.Data.DataRow
                dr = oDs_TmpMas.Tables(WordUtility_BLL.DataTemplateNode).Select(String.Empty, WordUtility_BLL.DataTempNodeData_COl_OrderID)
                For Each row As DataRow In dr
                    Dim oDataMap As New cls_TempNodeMap(CType(CStr(row(WordUtility_BLL.DataTempNodeData_COl_TagType)), Int32), CType(CStr(row(WordUtility_BLL.DataTempNodeData_COl_ID)), Int32), NodeItemType.Tempate_Node_Data, CType(CStr(row(WordUtility_BLL.DataTempNodeData_COl_OrderID)), Int32))
                    Dim oNode As New TreeNode
                    oNode.Tag = oDataMap
                    oNode.Text = CType(row(WordUtility_BLL.DataTempNodeData_COl_TagName), String)
                    oNode.Name = CType(row(WordUtility_BLL.DataTempNodeData_COl_TagName), String)
                    oNode.ToolTipText = CType(row(WordUtility_BLL.DataTempNodeData_COl_TagDesc), String)

                    ' Only rows whose TagType equals Tempate_Node_IsDescription get children,
                    ' looked up by a ParentID equal to this row's ID.
                    If CType(CStr(row(WordUtility_BLL.DataTempNodeData_COl_TagType)), Int32) = NodeItemType.Tempate_Node_IsDescription Then
                        createNode(oNode, CType(row(WordUtility_BLL.DataTempNodeData_COl_ID), Int32))
                    End If
                    oParentNode.Nodes.Add(oNode)
                Next
            End If
        End If
    End Sub
    ''' <summary>
    ''' Counterpart of the one-argument createNode1, used by LoadTreeaddres. It takes the same rows
    ''' in the same order but tags them with Tempate_Node_Data_resaddres, and it builds their
    ''' children through the two-argument createNode1.
    ''' </summary>
    Private Sub createNode2(ByVal oParentNode As TreeNode)
        If oDs_TmpMas IsNot Nothing Then
            If oDs_TmpMas.Tables(WordUtility_BLL.DataTemplateNode) IsNot Nothing Then
                Dim dr() As System.Data.DataRow
                dr = oDs_TmpMas.Tables(WordUtility_BLL.DataTemplateNode).Select(String.Empty, WordUtility_BLL.DataTempNodeData_COl_OrderID)
                For Each row As DataRow In dr
                    Dim oDataMap As New cls_TempNodeMap(CType(CStr(row(WordUtility_BLL.DataTempNodeData_COl_TagType)), Int32), CType(CStr(row(WordUtility_BLL.DataTempNodeData_COl_ID)), Int32), NodeItemType.Tempate_Node_Data_resaddres, CType(CStr(row(WordUtility_BLL.DataTempNodeData_COl_OrderID)), Int32))
                    Dim oNode As New TreeNode
                    oNode.Tag = oDataMap
                    oNode.Text = CType(row(WordUtility_BLL.DataTempNodeData_COl_TagName), String)
                    oNode.Name = CType(row(WordUtility_BLL.DataTempNodeData_COl_TagName), String)
                    oNode.ToolTipText = CType(row(WordUtility_BLL.DataTempNodeData_COl_TagDesc), String)

                    If CType(CStr(row(WordUtility_BLL.DataTempNodeData_COl_TagType)), Int32) = NodeItemType.Tempate_Node_IsDescription Then
                        ' Passing two arguments resolves to the two-argument createNode1 overload,
                        ' which tags children with the resaddres description value and records the
                        ' reselection target.
                        createNode1(oNode, CType(row(WordUtility_BLL.DataTempNodeData_COl_ID), Int32))
                    End If
                    oParentNode.Nodes.Add(oNode)
                Next
            End If
        End If
    End Sub
    ''' <summary>
    ''' Adds the children of one section: rows whose ParentID equals i, in OrderID order. Example: i
    ''' = 10 filters on the ParentID column name followed by =10. Each child also stores the row's
    ''' FlagN2 value as ResolutinMasterID.
    ''' </summary>
    Private Sub createNode(ByVal e As TreeNode, ByVal i As Integer)
        If oDs_TmpMas IsNot Nothing Then
            If oDs_TmpMas.Tables(WordUtility_BLL.DataTemplateNode) IsNot Nothing Then
                Dim dr() As System.Data.DataRow
                dr = oDs_TmpMas.Tables(WordUtility_BLL.DataTemplateNode).Select(WordUtility_BLL.DataTempNodeData_COl_ParentID & "=" & i, WordUtility_BLL.DataTempNodeData_COl_OrderID)
                For Each row As DataRow In dr
                    Dim oDataMap As New cls_TempNodeMap(CType(CStr(row(WordUtility_BLL.DataTempNodeData_COl_TagType)), Int32), CType(CStr(row(WordUtility_BLL.DataTempNodeData_COl_ID)), Int32), NodeItemType.Tempate_Node_IsDescription, CType(CStr(row(WordUtility_BLL.DataTempNodeData_COl_OrderID)), Int32))
                    oDataMap.ResolutinMasterID = CType(CStr(row(WordUtility_BLL.DataTempNodeData_Col_FlagN2)), Int32)
                    Dim oNode As New TreeNode
                    oNode.Tag = oDataMap
                    oNode.Text = CType(row(WordUtility_BLL.DataTempNodeData_COl_TagName), String)
                    oNode.Name = CType(row(WordUtility_BLL.DataTempNodeData_COl_TagName), String)
                    oNode.ToolTipText = CType(row(WordUtility_BLL.DataTempNodeData_COl_TagDesc), String)

                    e.Nodes.Add(oNode)
                Next
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same child builder as createNode, but it tags children with
    ''' Tempate_Node_IsDescriptionresaddres. While building, it stores the child whose ID equals
    ''' iResAddress in the TreeNode field, for LoadTreeaddres to reselect.
    ''' </summary>
    Private Sub createNode1(ByVal e As TreeNode, ByVal i As Integer)
        If oDs_TmpMas IsNot Nothing Then
            If oDs_TmpMas.Tables(WordUtility_BLL.DataTemplateNode) IsNot Nothing Then
                Dim dr() As System.Data.DataRow
                dr = oDs_TmpMas.Tables(WordUtility_BLL.DataTemplateNode).Select(WordUtility_BLL.DataTempNodeData_COl_ParentID & "=" & i, WordUtility_BLL.DataTempNodeData_COl_OrderID)
                For Each row As DataRow In dr
                    Dim oDataMap As New cls_TempNodeMap(CType(CStr(row(WordUtility_BLL.DataTempNodeData_COl_TagType)), Int32), CType(CStr(row(WordUtility_BLL.DataTempNodeData_COl_ID)), Int32), NodeItemType.Tempate_Node_IsDescriptionresaddres, CType(CStr(row(WordUtility_BLL.DataTempNodeData_COl_OrderID)), Int32))
                    oDataMap.ResolutinMasterID = CType(CStr(row(WordUtility_BLL.DataTempNodeData_Col_FlagN2)), Int32)
                    Dim oNode As New TreeNode
                    oNode.Tag = oDataMap
                    oNode.Text = CType(row(WordUtility_BLL.DataTempNodeData_COl_TagName), String)
                    oNode.Name = CType(row(WordUtility_BLL.DataTempNodeData_COl_TagName), String)
                    oNode.ToolTipText = CType(row(WordUtility_BLL.DataTempNodeData_COl_TagDesc), String)

                    If CType(CStr(row(WordUtility_BLL.DataTempNodeData_COl_ID)), Int32) = iResAddress Then
                        TreeNode = oNode
                    End If
                    e.Nodes.Add(oNode)
                Next
            End If
        End If
    End Sub
    ''' <summary>
    ''' Close handler. Before closing, it writes the selected node's editor content to the database
    ''' with the same sequence BeforeSelect uses. It then shows the utility and Word dock panels
    ''' again and restores the docking document style.
    ''' </summary>
    Private Sub Button1_Click(ByVal e As Object, ByVal i As System.EventArgs) Handles Button1.Click
        Dim currNode As TreeNode = trv_temp.SelectedNode
        If currNode IsNot Nothing Then
            Dim oCurrMap As cls_TempNodeMap = CType(currNode.Tag, cls_TempNodeMap)

            ' Description nodes have no document of their own, so nothing is saved. The guard is
            ' set so that later selection events are ignored.
            If oCurrMap.NodeType = NodeItemType.Tempate_Node_IsDescription Or oCurrMap.NodeType = NodeItemType.Tempate_Node_IsDescriptionresaddres Then
                isLoadedForm = True
            Else
                ' Temp paths are GUID-named .docx files in the application startup folder. A new
                ' GUID is drawn only if the first name already exists.
                Dim tmpFileAddres As String = Application.StartupPath & "\" & Guid.NewGuid().ToString() & ".docx"

                Dim tmpFileAddres_dup As String = Application.StartupPath & "\" & Guid.NewGuid().ToString() & ".docx"
                If System.IO.File.Exists(tmpFileAddres) Then
                    tmpFileAddres = Application.StartupPath & "\" & Guid.NewGuid().ToString() & ".docx"
                End If
                If oCurrMap IsNot Nothing Then

                    Me.Cursor = Cursors.WaitCursor
                    Dim oDsData As DataSet
                    oWord_BLL = New WordUtility_BLL()
                    ' Looks up any stored document row for this node. When such a row exists, its
                    ' ID is copied into Data_NodeTagData below. Otherwise the ID keeps the new
                    ' object's initial value.
                    oDsData = oWord_BLL.GetNodeTagData(oCurrMap.NodeId)

                    oExp = BrasatiaException.BrasatiaException.getNewObject
                    ' A new BLL is created after the lookup, so Data_NodeTagData starts from that
                    ' object's initial state before the fields below are set.
                    oWord_BLL = New WordUtility_BLL

                    If Not wordUtility Is Nothing Then
                        ' The editor content is written to the temp file first. Every later step
                        ' depends on that file existing, and if it is not there nothing is stored.
                        wordUtility.SaveDocumentResolutionMaster(tmpFileAddres)
                        If oDsData IsNot Nothing Then
                            If oDsData.Tables(WordUtility_BLL.Data_TableNodeTagData_name) IsNot Nothing Then
                                If oDsData.Tables(WordUtility_BLL.Data_TableNodeTagData_name).Rows.Count > 0 Then
                                    oWord_BLL.Data_NodeTagData.ID = CType(oDsData.Tables(WordUtility_BLL.Data_TableNodeTagData_name).Rows(0)(WordUtility_BLL.DataNodeTagData_Col_ID), Int64)
                                End If
                            End If
                        End If

                        If System.IO.File.Exists(tmpFileAddres) Then
                            If System.IO.File.Exists(tmpFileAddres_dup) Then
                                tmpFileAddres_dup = Application.StartupPath & "\" & Guid.NewGuid().ToString() & ".docx"
                            End If
                            ' The saved file is copied, and the copy is read and compressed with
                            ' DataSetCodec.CompressByte. AfterSelect and the preview code reverse
                            ' this with DecompressByte.
                            System.IO.File.Copy(tmpFileAddres, tmpFileAddres_dup)
                            oWord_BLL.Data_NodeTagData.TagData = WebUtilCs.DataSetCodec.CompressByte(File.ReadAllBytes(tmpFileAddres_dup))
                            oWord_BLL.Data_NodeTagData.TempNodeDataId = oCurrMap.NodeId

                            ' AddNodeTagData is called before InsertNodeTagData; every write in
                            ' this class uses that order.
                            oWord_BLL.AddNodeTagData()
                            Dim bln As Boolean = oWord_BLL.InsertNodeTagData(oExp)
                            If bln = False Then
                                Me.Cursor = Cursors.Default
                                MessageBox.Show(oExp.DatabaseError, MessageTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                Exit Sub
                            End If
                        End If
                    End If
                    oDsData = Nothing
                    Me.Cursor = Cursors.Default
                End If
                oCurrMap = Nothing
            End If
        End If
        ' Restoring the panels and closing run even when nothing was saved, but not after a
        ' failed write. Any exception is
        ' swallowed, so a failure leaves the layout as far as it got.
        Try
            If IDockContentCS.dockPnlutility.Visible = False Then
                IDockContentCS.dockPnlutility.Visible = True
            End If
            If IDockContentCS.dockPnlWord.Visible = False Then
                IDockContentCS.dockPnlWord.Visible = True
            End If
            Me.Close()
            ' The style is restored after Me.Close. FormClosing does the same when the style
            ' differs, so both paths end in DockingWindow.
            If MainForm.DockPanel.DocumentStyle <> DocumentStyles.DockingWindow Then
                MainForm.DockPanel.DocumentStyle = DocumentStyles.DockingWindow
            End If
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Loads the newly selected node's document into the editor. It does nothing while isLoadedForm
    ''' marks a programmatic selection. The editor is cleared first, so a node with nothing to load
    ''' leaves it empty. Tempate_Node_Data nodes use stored content if present, and otherwise the
    ''' template default through LoadWordForMaster(DataSet). NodeMasterData nodes fall back to the
    ''' resolution master document named by ResolutinMasterID.
    ''' </summary>
    Private Sub AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles trv_temp.AfterSelect
        If isLoadedForm = False Then
            isLoadedForm = True
            If wordUtility IsNot Nothing Then
                wordUtility.ClearWordDocument()
                Dim currNode As TreeNode = trv_temp.SelectedNode
                If currNode IsNot Nothing Then
                    Dim oCurrMap As cls_TempNodeMap = CType(currNode.Tag, cls_TempNodeMap)
                    ' A fresh GUID path. The existence check below only matters on a name clash,
                    ' and a failed delete swaps in another GUID.
                    Dim tmpFileAddres As String = Application.StartupPath & "\" & Guid.NewGuid().ToString() & ".docx"
                    If oCurrMap IsNot Nothing Then
                        If oCurrMap.NodeType = NodeItemType.Tempate_Node_IsDescription Or oCurrMap.NodeType = NodeItemType.Tempate_Node_IsDescriptionresaddres Then
                            isLoadedForm = False
                            Exit Sub
                        End If
                        If oCurrMap.NodeType = NodeItemType.Tempate_Node_Data Then
                            Me.Cursor = Cursors.WaitCursor
                            Dim oDsData As DataSet
                            oWord_BLL = New WordUtility_BLL()
                            oDsData = oWord_BLL.GetNodeTagData(oCurrMap.NodeId)

                            Try
                                If System.IO.File.Exists(tmpFileAddres) Then
                                    Try
                                        System.IO.File.Delete(tmpFileAddres)
                                    Catch ex1 As Exception
                                        tmpFileAddres = Application.StartupPath & "\" & Guid.NewGuid().ToString() & ".docx"
                                    End Try
                                End If
                            Catch
                            End Try

                            ' A Nothing dataset opens nothing, so the editor stays cleared.
                            If oDsData IsNot Nothing Then
                                If oDsData.Tables(WordUtility_BLL.Data_TableNodeTagData_name) IsNot Nothing Then
                                    If oDsData.Tables(WordUtility_BLL.Data_TableNodeTagData_name).Rows.Count > 0 Then
                                        ' TagData holds compressed bytes. They are decompressed
                                        ' into a .docx file because OpenDocument takes a path.
                                        Dim byteArr() As Byte = oDsData.Tables(WordUtility_BLL.Data_TableNodeTagData_name).Rows(0)(WordUtility_BLL.DataNodeTagData_Col_TagData)
                                        System.IO.File.WriteAllBytes(tmpFileAddres, DataSetCodec.DecompressByte(byteArr))
                                        wordUtility.OpenDocument(tmpFileAddres)
                                    Else
                                        ' The node has never been saved, so the default document
                                        ' from the same dataset's DataThisTableinWord_WordCol
                                        ' table is loaded instead.
                                        LoadWordForMaster(oDsData, tmpFileAddres)
                                    End If
                                Else
                                    ' Same fallback when the tag data table itself is absent from
                                    ' the result.
                                    LoadWordForMaster(oDsData, tmpFileAddres)
                                End If
                            End If
                            Me.Cursor = Cursors.Default
                        ElseIf oCurrMap.NodeType = NodeItemType.NodeMasterData Then

                            oWord_BLL = New WordUtility_BLL()
                            Dim oDsData As DataSet = oWord_BLL.GetNodeTagData(oCurrMap.NodeId)
                            Try

                                If System.IO.File.Exists(tmpFileAddres) Then
                                    Try
                                        System.IO.File.Delete(tmpFileAddres)
                                    Catch ex As Exception
                                        tmpFileAddres = Application.StartupPath & "\" & Guid.NewGuid().ToString() & ".docx"
                                    End Try
                                End If
                            Catch ex As Exception

                            End Try

                            If oDsData IsNot Nothing Then
                                If oDsData.Tables(WordUtility_BLL.Data_TableNodeTagData_name) IsNot Nothing Then
                                    If oDsData.Tables(WordUtility_BLL.Data_TableNodeTagData_name).Rows.Count > 0 Then
                                        Dim byteArr() As Byte = oDsData.Tables(WordUtility_BLL.Data_TableNodeTagData_name).Rows(0)(WordUtility_BLL.DataNodeTagData_Col_TagData)
                                        System.IO.File.WriteAllBytes(tmpFileAddres, DataSetCodec.DecompressByte(byteArr))
                                        wordUtility.OpenDocument(tmpFileAddres)
                                    Else
                                        ' A resolution node that has never been saved starts from
                                        ' the master document whose id was copied from FlagN2 when
                                        ' the tree was built.
                                        LoadWordForMaster(oCurrMap.ResolutinMasterID, tmpFileAddres)
                                    End If
                                Else
                                    LoadWordForMaster(oCurrMap.ResolutinMasterID, tmpFileAddres)
                                End If
                            End If
                        End If

                    End If
                End If

            End If
            ' Reset here so that the next user selection is handled again.
            isLoadedForm = False
        End If
    End Sub
    ''' <summary>
    ''' Opens the default document held in the DataThisTableinWord_WordCol table of a dataset
    ''' returned by GetNodeTagData. It reads the bytes through the DataNodeTagData_Col_TagData
    ''' column name and then calls ReplaceDocument. Nothing happens when the table is absent or
    ''' empty.
    ''' </summary>
    Private Sub LoadWordForMaster(ByVal dsData As DataSet, ByVal tmpFileAddres As String)
        If dsData IsNot Nothing Then
            If dsData.Tables(WordUtility_BLL.DataThisTableinWord_WordCol) IsNot Nothing Then
                If dsData.Tables(WordUtility_BLL.DataThisTableinWord_WordCol).Rows.Count > 0 Then
                    Dim byteArr() As Byte = dsData.Tables(WordUtility_BLL.DataThisTableinWord_WordCol).Rows(0)(WordUtility_BLL.DataNodeTagData_Col_TagData)
                    System.IO.File.WriteAllBytes(tmpFileAddres, DataSetCodec.DecompressByte(byteArr))
                    wordUtility.OpenDocument(tmpFileAddres)
                    wordUtility.ReplaceDocument()
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Opens the resolution master document whose ID is iMasId. The returned table is filtered by
    ''' ID again, so only a matching row is used. With no match, the editor stays as the caller left
    ''' it.
    ''' </summary>
    Private Sub LoadWordForMaster(ByVal iMasId As Integer, ByVal tmpFileAddres As String)
        ' A leftover file at the path is removed first. A failed delete is ignored, and
        ' WriteAllBytes overwrites an existing file anyway.
        Try
            If System.IO.File.Exists(tmpFileAddres) Then
                System.IO.File.Delete(tmpFileAddres)
            End If
        Catch ex As Exception

        End Try
        oWord_BLL = New WordUtility_BLL
        Dim oDataDesc As DataSet = oWord_BLL.GetResolutionMasById(iMasId)
        oWord_BLL = Nothing
        If oDataDesc IsNot Nothing Then
            If oDataDesc.Tables(WordUtility_BLL.Data_TableMasterData_name) IsNot Nothing Then
                Dim rows() As DataRow
                rows = oDataDesc.Tables(WordUtility_BLL.Data_TableMasterData_name).Select(WordUtility_BLL.DataMasterData_Col_ID & "=" & iMasId)
                If rows.Length > 0 Then
                    Dim byteArr() As Byte = rows(0)(WordUtility_BLL.DataMasterData_Col_WORD)
                    System.IO.File.WriteAllBytes(tmpFileAddres, DataSetCodec.DecompressByte(byteArr))
                    wordUtility.OpenDocument(tmpFileAddres)

                    ' ReplaceDocument follows OpenDocument on both default-document paths, but not
                    ' when a node's own stored content is opened.
                    wordUtility.ReplaceDocument()
                End If
            End If
        End If
        oDataDesc = Nothing
    End Sub
    ''' <summary>
    ''' Saves the node that is about to lose the selection. During BeforeSelect,
    ''' trv_temp.SelectedNode is still the outgoing node, which is why it is read instead of e.
    ''' btn_save_Click relies on the same fact when it calls this handler with Nothing arguments.
    ''' Nothing runs while isLoadedForm is set, and description nodes are not saved.
    ''' </summary>
    Private Sub BeforeSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewCancelEventArgs) Handles trv_temp.BeforeSelect
        If isLoadedForm = False Then
            isLoadedForm = True
            Dim currNode As TreeNode = trv_temp.SelectedNode
            If currNode IsNot Nothing Then
                Dim oCurrMap As cls_TempNodeMap = CType(currNode.Tag, cls_TempNodeMap)
                If oCurrMap.NodeType = NodeItemType.Tempate_Node_IsDescription Or oCurrMap.NodeType = NodeItemType.Tempate_Node_IsDescriptionresaddres Then
                    isLoadedForm = False
                    Exit Sub
                End If
                Dim tmpFileAddres As String = Application.StartupPath & "\" & Guid.NewGuid().ToString() & ".docx"

                Dim tmpFileAddres_dup As String = Application.StartupPath & "\" & Guid.NewGuid().ToString() & ".docx"

                If oCurrMap IsNot Nothing Then

                    Me.Cursor = Cursors.WaitCursor
                    Dim oDsData As DataSet
                    oWord_BLL = New WordUtility_BLL()
                    oDsData = oWord_BLL.GetNodeTagData(oCurrMap.NodeId)

                    oExp = BrasatiaException.BrasatiaException.getNewObject
                    oWord_BLL = New WordUtility_BLL
                    ' On a name clash, the old file is deleted, or a new GUID is drawn if the
                    ' delete fails.
                    If System.IO.File.Exists(tmpFileAddres) Then
                        Try
                            System.IO.File.Delete(tmpFileAddres)
                        Catch ex As Exception
                            tmpFileAddres = Application.StartupPath & "\" & Guid.NewGuid().ToString() & ".docx"
                        End Try
                    End If
                    If Not wordUtility Is Nothing Then
                        ' With no wordUtility, nothing is saved. Otherwise the editor content is
                        ' written to the temp path, and everything below depends on that file
                        ' appearing.
                        wordUtility.SaveDocumentResolutionMaster(tmpFileAddres)
                        If oDsData IsNot Nothing Then
                            If oDsData.Tables(WordUtility_BLL.Data_TableNodeTagData_name) IsNot Nothing Then
                                If oDsData.Tables(WordUtility_BLL.Data_TableNodeTagData_name).Rows.Count > 0 Then
                                    ' The stored row's ID is copied only when one exists, as in
                                    ' Button1_Click.
                                    oWord_BLL.Data_NodeTagData.ID = CType(oDsData.Tables(WordUtility_BLL.Data_TableNodeTagData_name).Rows(0)(WordUtility_BLL.DataNodeTagData_Col_ID), Int64)
                                End If
                            End If
                        End If

                        If System.IO.File.Exists(tmpFileAddres) Then
                            If System.IO.File.Exists(tmpFileAddres_dup) Then
                                tmpFileAddres_dup = Application.StartupPath & "\" & Guid.NewGuid().ToString() & ".docx"
                            End If
                            System.IO.File.Copy(tmpFileAddres, tmpFileAddres_dup)
                            ' The stored form is the compressed copy, keyed by TempNodeDataId =
                            ' NodeId. AfterSelect and ViewNodeAttachResloution read it back
                            ' through GetNodeTagData.
                            oWord_BLL.Data_NodeTagData.TagData = WebUtilCs.DataSetCodec.CompressByte(File.ReadAllBytes(tmpFileAddres_dup))
                            oWord_BLL.Data_NodeTagData.TempNodeDataId = oCurrMap.NodeId

                            oWord_BLL.AddNodeTagData()
                            If oWord_BLL.InsertNodeTagData(oExp) = False Then
                                MessageBox.Show(oExp.DatabaseError, MessageTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            End If
                        End If
                    End If
                    oDsData = Nothing
                    Me.Cursor = Cursors.Default
                End If
                oCurrMap = Nothing
            End If
            ' Released only on this path. Nested selection changes during the save are ignored
            ' until this point.
            isLoadedForm = False
        End If
    End Sub
    ''' <summary>
    ''' Builds the preview. Only btn_print_Click uses the Boolean result.
    ''' </summary>
    Private Sub btn_prv_Click(ByVal e As Object, ByVal i As System.EventArgs) Handles btn_prv.Click
        Dim bln As Boolean = WordPreview()

    End Sub
    ''' <summary>
    ''' Rebuilds the preview from the database in tree order. Example: root children S1 (data) and
    ''' S2 (description with clauses C1, C2) reach ViewNodeAttachResloution as S1, C1, C2. The first
    ''' section that fails clears the preview and returns False. When wordUtility is Nothing, the
    ''' result is True and nothing is built.
    ''' </summary>
    Private Function WordPreview() As Boolean
        Dim bln As Boolean = True
        If wordUtility IsNot Nothing Then
            ' The root is selected while the guard is set, so BeforeSelect and AfterSelect are
            ' skipped. The editor is therefore cleared without saving the outgoing node, and
            ' unsaved edits do not reach the preview.
            isLoadedForm = True
            trv_temp.SelectedNode = trv_temp.Nodes(0)
            wordUtility.ClearWordDocument()
            wordUtility.AxFramerControl1.Select()
            isLoadedForm = False
            ' The preview is cleared after the guard is released and before any section is added,
            ' so a second run does not stack on the first.
            wordUtility.ClearWordDocumentPreview()
            'ribe bandha
            For Each tn As TreeNode In trv_temp.Nodes(0).Nodes
                Dim oCurrMap As cls_TempNodeMap = CType(tn.Tag, cls_TempNodeMap)

                ' A description-kind top node adds its children but not itself. Any other kind is
                ' handled as one section.
                If oCurrMap.NodeType = NodeItemType.Tempate_Node_IsDescription Or oCurrMap.NodeType = NodeItemType.Tempate_Node_IsDescriptionresaddres Then
                    For Each tn1 As TreeNode In tn.Nodes
                        If ViewNodeAttachResloution(tn1) = False Then
                            ' On failure the partial preview is discarded, and btn_print_Click
                            ' exports only after a True result.
                            wordUtility.ClearWordDocumentPreview()
                            bln = False
                            GoTo EndPreview
                        End If
                    Next
                Else
                    If ViewNodeAttachResloution(tn) = False Then
                        bln = False
                        wordUtility.ClearWordDocumentPreview()
                        GoTo EndPreview
                    End If
                End If

            Next

        End If
EndPreview:
        Return bln
    End Function
    ''' <summary>
    ''' Adds one section to the preview. Only Tempate_Node_Data and Tempate_Node_Data_resaddres
    ''' nodes are fetched. Any other kind, a missing tag or a Nothing dataset returns True and adds
    ''' nothing. A node with stored content is decompressed and passed to OpenDocumentPreview.
    ''' </summary>
    Private Function ViewNodeAttachResloution(ByVal currNode As TreeNode) As Boolean
        Dim bln As Boolean = True
        If currNode IsNot Nothing Then
            Dim oCurrdata As cls_TempNodeMap = CType(currNode.Tag, cls_TempNodeMap)
            If Not oCurrdata Is Nothing Then
                If oCurrdata.NodeType = NodeItemType.Tempate_Node_Data Or oCurrdata.NodeType = NodeItemType.Tempate_Node_Data_resaddres Then
                    Dim tmpFileAddres As String = Application.StartupPath & "\" & Guid.NewGuid().ToString() & ".docx"
                    oWord_BLL = New WordUtility_BLL()
                    Dim oDsData As DataSet = oWord_BLL.GetNodeTagData(oCurrdata.NodeId)

                    Try
                        If System.IO.File.Exists(tmpFileAddres) Then
                            Try
                                System.IO.File.Delete(tmpFileAddres)
                            Catch ex As Exception
                                tmpFileAddres = Application.StartupPath & "\" & Guid.NewGuid().ToString() & ".docx"
                            End Try
                        End If
                    Catch
                    End Try

                    If oDsData IsNot Nothing Then

                        If oDsData.Tables(WordUtility_BLL.Data_TableNodeTagData_name) IsNot Nothing Then
                            If oDsData.Tables(WordUtility_BLL.Data_TableNodeTagData_name).Rows.Count > 0 Then
                                Dim byteArr() As Byte = oDsData.Tables(WordUtility_BLL.Data_TableNodeTagData_name).Rows(0)(WordUtility_BLL.DataNodeTagData_Col_TagData)
                                System.IO.File.WriteAllBytes(tmpFileAddres, DataSetCodec.DecompressByte(byteArr))
                                wordUtility.OpenDocumentPreview(tmpFileAddres)

                            Else
                                ' A section with no saved row stops the preview. The editor is
                                ' cleared and the root is selected under the guard. The failing
                                ' node is then selected with the guard released, so the normal
                                ' handlers run and AfterSelect opens that section for the user.
                                isLoadedForm = True
                                If wordUtility IsNot Nothing Then
                                    wordUtility.ClearWordDocument()
                                End If
                                trv_temp.SelectedNode = trv_temp.Nodes(0)
                                isLoadedForm = False
                                trv_temp.SelectedNode = currNode
                                bln = False
                                Return False
                            End If

                        Else
                            ' When the tag data table is missing from the result,
                            ' LoadWordForMasterForPreview decides the outcome, and a False result
                            ' ends this section with False.
                            If LoadWordForMasterForPreview(oDsData, tmpFileAddres, oCurrdata) = False Then
                                Return False
                            End If

                        End If

                    End If

                End If
            End If
        End If
        Return bln
    End Function
    ''' <summary>
    ''' First loads the default document into the editor through LoadWordForMaster(DataSet). It then
    ''' fetches the node's tag data again and, if a row exists, sends the decompressed content to
    ''' OpenDocumentPreview.
    ''' </summary>
    Private Function LoadWordForMasterForPreview(ByVal dsData As DataSet, ByVal tmpFileAddres As String, ByVal oCurrMap As cls_TempNodeMap) As Boolean
        Dim bln As Boolean = True
        LoadWordForMaster(dsData, tmpFileAddres)

        ' A second GUID path, so the file just opened in the editor is not overwritten.
        tmpFileAddres = Application.StartupPath & "\" & Guid.NewGuid().ToString() & ".docx"

        oWord_BLL = New WordUtility_BLL
        dsData = oWord_BLL.GetNodeTagData(oCurrMap.NodeId)
        If System.IO.File.Exists(tmpFileAddres) Then
            Try
                System.IO.File.Delete(tmpFileAddres)
            Catch ex As Exception
                tmpFileAddres = Application.StartupPath & "\" & Guid.NewGuid().ToString() & ".docx"
            End Try
        End If
        If dsData IsNot Nothing Then
            If dsData.Tables(WordUtility_BLL.Data_TableNodeTagData_name) IsNot Nothing Then
                If dsData.Tables(WordUtility_BLL.Data_TableNodeTagData_name).Rows.Count > 0 Then
                    Dim byteArr() As Byte = dsData.Tables(WordUtility_BLL.Data_TableNodeTagData_name).Rows(0)(WordUtility_BLL.DataNodeTagData_Col_TagData)
                    System.IO.File.WriteAllBytes(tmpFileAddres, DataSetCodec.DecompressByte(byteArr))
                    wordUtility.OpenDocumentPreview(tmpFileAddres)
                End If
            End If
        End If
        Return bln
    End Function

    ''' <summary>
    ''' A right-click first selects the clicked node, which runs the normal save-and-load pair. The
    ''' menu then opens with both items only for NodeMasterData and Tempate_Node_IsDescription
    ''' nodes. Data kinds hide both items and get no menu. Other kinds get no menu and leave the
    ''' items as they were.
    ''' </summary>
    Private Sub trv_temp_NodeMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeNodeMouseClickEventArgs) Handles trv_temp.NodeMouseClick
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Me.trv_temp.SelectedNode = e.Node
            If e.Node IsNot Nothing Then
                Dim nodeMap As cls_TempNodeMap = CType(e.Node.Tag, cls_TempNodeMap)
                If nodeMap.NodeType = NodeItemType.NodeMasterData Then
                    Me.addsubResolution.Visible = True
                    Me.DeleteResolutionToolStripMenuItem.Visible = True
                    Me.ContextMenuStrip1.Show(Me.trv_temp, e.Location)
                ElseIf nodeMap.NodeType = NodeItemType.Tempate_Node_Data Then
                    Me.addsubResolution.Visible = False
                    Me.DeleteResolutionToolStripMenuItem.Visible = False

                ElseIf nodeMap.NodeType = NodeItemType.Tempate_Node_Data_resaddres Then
                    Me.addsubResolution.Visible = False
                    Me.DeleteResolutionToolStripMenuItem.Visible = False

                ElseIf nodeMap.NodeType = NodeItemType.Tempate_Node_IsDescription Then
                    Me.addsubResolution.Visible = True
                    Me.DeleteResolutionToolStripMenuItem.Visible = True
                    Me.ContextMenuStrip1.Show(Me.trv_temp, e.Location)

                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Adds a clause under a NodeMasterData node. For any other kind the handler does nothing.
    ''' </summary>
    Private Sub addsubResolution_Click(ByVal e As Object, ByVal i As System.EventArgs) Handles addsubResolution.Click
        Dim currNode As TreeNode = trv_temp.SelectedNode
        If currNode IsNot Nothing Then
            Dim currMap As cls_TempNodeMap = CType(currNode.Tag, cls_TempNodeMap)
            If currMap IsNot Nothing Then
                If currMap.NodeType = NodeItemType.NodeMasterData Then
                    Dim frm As New frm_SelectResolution
                    ' IsSelected is preset to True and read back after the dialog closes. The
                    ' DialogResult is not used, so whether a clause is added depends only on what
                    ' frm_SelectResolution leaves in IsSelected.
                    frm.IsSelected = True
                    frm.SendOption()
                    frm.ShowDialog()
                    If frm.IsSelected = True Then
                        oExp = BrasatiaException.BrasatiaException.getNewObject
                        oWord_BLL = New WordUtility_BLL
                        oWord_BLL.Data_TempNodeData.TagName = frm.SelectedTitle
                        oWord_BLL.Data_TempNodeData.ParentID = currMap.NodeId
                        ' The new clause goes after the last child, with an OrderID one higher.
                        ' Example: children at 1, 2 and 3 give 4. With no children it gets 1. If
                        ' the last child has no tag, OrderID is not assigned here.
                        If currNode.Nodes.Count > 0 Then
                            Dim oLastnodeTag As cls_TempNodeMap = CType(currNode.LastNode.Tag, cls_TempNodeMap)
                            If oLastnodeTag IsNot Nothing Then
                                oWord_BLL.Data_TempNodeData.OrderID = oLastnodeTag.OrderID + 1
                            End If

                        Else
                            oWord_BLL.Data_TempNodeData.OrderID = 1
                        End If
                        oWord_BLL.Data_TempNodeData.TempMasterID = CType(iTemplateMasID, Int64)
                        oWord_BLL.Data_TempNodeData.TagType = NodeItemType.Tempate_Node_IsDescription
                        ' FlagN2 carries the chosen resolution id. createNode and the two-argument
                        ' createNode1 read it back as ResolutinMasterID.
                        oWord_BLL.Data_TempNodeData.FlagN2 = frm.SelectedResolutionID
                        oWord_BLL.AddTempNodeData()
                        If oWord_BLL.InsertTemplateNode(oExp) = True Then
                            ' Success rebuilds the tree with LoadTreeaddres, which reselects the
                            ' node whose ID equals the new iResAddress. Failure shows
                            ' DatabaseError and leaves the tree unchanged.
                            LoadTreeaddres()
                        Else
                            Dim dlg As DialogResult = MessageBox.Show(oExp.DatabaseError, MessageTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        End If
                    End If

                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Deletes the selected clause after a Yes answer; No is the default button. The delete row and
    ''' the renumbering rows for the following siblings all go into the same oWord_BLL before one
    ''' InsertTemplateNode call. The tree is reloaded and the root selected only on success.
    ''' </summary>
    Private Sub DeleteResolutionToolStripMenuItem_Click(ByVal e As Object, ByVal i As System.EventArgs) Handles DeleteResolutionToolStripMenuItem.Click
        Dim dlg As DialogResult
        dlg = MessageBox.Show("مطمئن هستید که می حواهین این بند را حذف کنید", MessageTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2)
        If dlg = Windows.Forms.DialogResult.Yes Then
            Dim currNode As TreeNode = trv_temp.SelectedNode
            If currNode IsNot Nothing Then
                Dim currMap As cls_TempNodeMap = CType(currNode.Tag, cls_TempNodeMap)
                If currMap IsNot Nothing Then
                    oExp = BrasatiaException.BrasatiaException.getNewObject
                    oWord_BLL = New WordUtility_BLL
                    ' The delete is expressed as DelFlag = 1 on the node's ID and written through
                    ' the same insert path as other edits.
                    oWord_BLL.Data_TempNodeData.DelFlag = 1
                    oWord_BLL.Data_TempNodeData.ID = CType(currMap.NodeId, Int64)
                    oWord_BLL.AddTempNodeData()
                    ' Must run after oWord_BLL is created above, because sortNodeUpdateStepDelete
                    ' writes into it. Example: deleting order 2 among siblings 1 to 4 moves the
                    ' nodes at 3 and 4 to 2 and 3.
                    sortNode(currNode.NextNode)

                    If oWord_BLL.InsertTemplateNode(oExp) = True Then
                        LoadTree()
                        trv_temp.SelectedNode = trv_temp.Nodes(0)
                    Else
                        MessageBox.Show(oExp.DatabaseError, MessageTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    End If

                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Walks forward from oCurrnode through NextNode and gives each sibling its OrderID minus 1
    ''' through sortNodeUpdateStepDelete. It stops after the parent's last child, compared by
    ''' NodeId, or when a node, parent or tag is Nothing. OrderIDs come from the tree tags, while
    ''' the other fields come from the dataset.
    ''' </summary>
    Private Sub sortNode(ByVal oCurrnode As TreeNode)
        If oCurrnode IsNot Nothing Then
            Dim oParentTn As TreeNode = oCurrnode.Parent
            If oParentTn IsNot Nothing Then
                If oParentTn.Nodes.Count > 0 Then
                    Dim ocurrMapn As cls_TempNodeMap = CType(oParentTn.LastNode.Tag, cls_TempNodeMap)
                    Dim ocurrMap As cls_TempNodeMap = CType(oCurrnode.Tag, cls_TempNodeMap)
                    If (ocurrMapn IsNot Nothing) Then
                        If (ocurrMap IsNot Nothing) Then

                            ' Both branches record the same update. Only the else branch goes on
                            ' to the next sibling.
                            If ocurrMap.NodeId = ocurrMapn.NodeId Then
                                sortNodeUpdateStepDelete(ocurrMap.NodeId, ocurrMap.OrderID - 1)

                            Else
                                sortNodeUpdateStepDelete(ocurrMap.NodeId, ocurrMap.OrderID - 1)
                                sortNode(oCurrnode.NextNode)
                            End If
                        End If
                    End If
                End If
            End If
        End If

    End Sub
    ''' <summary>
    ''' Serves both shift directions. It copies every field of node iNodeID from the cached
    ''' oDs_TmpMas row into Data_TempNodeData, replaces OrderID with iOrdID and calls
    ''' AddTempNodeData. oWord_BLL must be set first. When the cache has no row with that ID,
    ''' nothing is added.
    ''' </summary>
    Private Sub sortNodeUpdateStepDelete(ByVal iNodeID As Integer, ByVal iOrdID As Integer)
        If oDs_TmpMas IsNot Nothing Then
            If oDs_TmpMas.Tables(WordUtility_BLL.DataTemplateNode) IsNot Nothing Then
                Dim rows() As DataRow
                rows = oDs_TmpMas.Tables(WordUtility_BLL.DataTemplateNode).Select(WordUtility_BLL.DataTempNodeData_COl_ID & "=" & iNodeID)
                If rows.Length > 0 Then
                    oWord_BLL.Data_TempNodeData.TagName = CType(rows(0)(WordUtility_BLL.DataTempNodeData_COl_TagName), String)
                    oWord_BLL.Data_TempNodeData.TagDesc = CType(rows(0)(WordUtility_BLL.DataTempNodeData_COl_TagDesc), String)
                    oWord_BLL.Data_TempNodeData.ParentID = CType(CStr(rows(0)(WordUtility_BLL.DataTempNodeData_COl_ParentID)), Int64)
                    oWord_BLL.Data_TempNodeData.TempMasterID = CType(CStr(rows(0)(WordUtility_BLL.DataTempNodeData_COl_TempMasterID)), Int64)
                    oWord_BLL.Data_TempNodeData.TagType = CType(CStr(rows(0)(WordUtility_BLL.DataTempNodeData_COl_TagType)), Int32)
                    oWord_BLL.Data_TempNodeData.OrderID = iOrdID
                    oWord_BLL.Data_TempNodeData.ID = iNodeID
                    oWord_BLL.Data_TempNodeData.FlagN1 = CType(CStr(rows(0)(WordUtility_BLL.DataTempNodeData_Col_FlagN1)), Int32)
                    oWord_BLL.Data_TempNodeData.FlagN2 = CType(CStr(rows(0)(WordUtility_BLL.DataTempNodeData_Col_FlagN2)), Int32)
                    oWord_BLL.AddTempNodeData()
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' The drop target is tv.SelectedNode, which DragOver updates as the cursor moves, not a point
    ''' taken from e.
    ''' </summary>
    Private Sub DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles trv_temp.DragDrop
        If e.Data.GetDataPresent("System.Windows.Forms.TreeNode", False) Then
            Dim tv As TreeView = CType(sender, TreeView)
            Dim dNode As TreeNode = CType(e.Data.GetData("System.Windows.Forms.TreeNode"), TreeNode)
            Dim oDropToNode As TreeNode = tv.SelectedNode
            If oDropToNode IsNot Nothing Then
                Dim oMapDropToNode As cls_TempNodeMap = CType(oDropToNode.Tag, cls_TempNodeMap)

                Dim oMapDropedNode As cls_TempNodeMap = CType(dNode.Tag, cls_TempNodeMap)
                If ((oMapDropToNode Is Nothing) = False And (oMapDropedNode Is Nothing) = False) Then

                    ' For these pairs of node kinds, the dragged node takes the target's OrderID,
                    ' and the target and the siblings after it each move up by one. A single
                    ' InsertTemplateNode commits it all before LoadTree rebuilds. Example: a
                    ' target at order 2 with siblings at 3 and 4 gives the dropped node 2 and
                    ' moves the others to 3, 4 and 5.
                    If (oMapDropToNode.NodeType = NodeItemType.NodeMasterData And oMapDropedNode.NodeType = NodeItemType.Tempate_Node_Data) Or (oMapDropToNode.NodeType = NodeItemType.Tempate_Node_Data And oMapDropedNode.NodeType = NodeItemType.NodeMasterData) Or (oMapDropToNode.NodeType = NodeItemType.Tempate_Node_IsDescription And oMapDropedNode.NodeType = NodeItemType.Tempate_Node_Data) Or (oMapDropToNode.NodeType = NodeItemType.Tempate_Node_Data And oMapDropedNode.NodeType = NodeItemType.Tempate_Node_IsDescription) Then
                        ' Removed from the tree before the renumbering walk, so the walk does not
                        ' visit it as a sibling of the target.
                        dNode.Remove()
                        oExp = BrasatiaException.BrasatiaException.getNewObject
                        ' The new BLL must exist before the two renumbering calls below write into
                        ' it.
                        oWord_BLL = New WordUtility_BLL
                        sortNodeUpdateStepDelete(oMapDropedNode.NodeId, oMapDropToNode.OrderID)
                        sortNodeUpdateStep(oDropToNode)
                        If oWord_BLL.InsertTemplateNode(oExp) = True Then
                            LoadTree()
                        Else
                            LoadTree()
                            Dim dlg As DialogResult = MessageBox.Show(oExp.DatabaseError, MessageTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        End If
                    End If
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Mirror of sortNode that adds 1 instead of subtracting 1. It starts at oCurrnode itself and
    ''' stops after the parent's last child, so the target's own position is also shifted.
    ''' </summary>
    Private Sub sortNodeUpdateStep(ByVal oCurrnode As TreeNode)
        If oCurrnode IsNot Nothing Then
            Dim oParentTn As TreeNode = oCurrnode.Parent
            If oParentTn IsNot Nothing Then
                If oParentTn.Nodes.Count > 0 Then
                    Dim ocurrMapn As cls_TempNodeMap = CType(oParentTn.LastNode.Tag, cls_TempNodeMap)
                    Dim ocurrMap As cls_TempNodeMap = CType(oCurrnode.Tag, cls_TempNodeMap)
                    If (ocurrMapn IsNot Nothing) Then
                        If (ocurrMap IsNot Nothing) Then

                            If ocurrMap.NodeId = ocurrMapn.NodeId Then
                                sortNodeUpdateStepDelete(ocurrMap.NodeId, ocurrMap.OrderID + 1)

                            Else
                                sortNodeUpdateStepDelete(ocurrMap.NodeId, ocurrMap.OrderID + 1)
                                sortNodeUpdateStep(oCurrnode.NextNode)
                            End If
                        End If
                    End If
                End If
            End If
        End If

    End Sub
    ''' <summary>
    ''' The root is selected first, so the open node's document is saved before the drag. The whole
    ''' drag runs inside DoDragDrop, which returns only when the drag ends. The guard is
    ''' held the whole time, so the selections DragOver makes do not save or load documents.
    ''' Afterwards the editor is cleared and the root selected while still guarded, and only then is
    ''' the guard released.
    ''' </summary>
    Private Sub ItemDrag(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemDragEventArgs) Handles trv_temp.ItemDrag
        If isLoadedForm = False Then
            trv_temp.SelectedNode = trv_temp.Nodes(0)
            isLoadedForm = True
            Dim d As DragDropEffects = trv_temp.DoDragDrop(e.Item, DragDropEffects.All)
            If wordUtility IsNot Nothing Then
                wordUtility.ClearWordDocument()
            End If
            trv_temp.SelectedNode = trv_temp.Nodes(0)
            isLoadedForm = False
        End If
    End Sub

    ''' <summary>
    ''' Only TreeNode payloads get the Move effect; anything else is refused.
    ''' </summary>
    Private Sub DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles trv_temp.DragEnter
        If e.Data.GetDataPresent("System.Windows.Forms.TreeNode", False) Then
            e.Effect = DragDropEffects.Move
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub
    ''' <summary>
    ''' Tracks the node under the cursor and makes it the selected node, which is how DragDrop
    ''' learns its target. The selection runs while ItemDrag holds the guard, so no documents
    ''' change.
    ''' </summary>
    Private Sub DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles trv_temp.DragOver
        If e.Data.GetDataPresent("System.Windows.Forms.TreeNode", False) Then

            Dim tv As TreeView = CType(sender, TreeView)
            Dim tvSource As TreeView = CType(sender, TreeView)

            ' e.X and e.Y are screen coordinates, so they are converted with PointToClient before
            ' GetNodeAt.
            Dim targetPoint As Point = tvSource.PointToClient(New Point(e.X, e.Y))
            Dim targetNode As TreeNode = tv.GetNodeAt(targetPoint)

            If tv.SelectedNode IsNot targetNode Then
                tv.SelectedNode = targetNode
            End If
            Dim dNode As TreeNode = CType(e.Data.GetData("System.Windows.Forms.TreeNode"), TreeNode)
            ' Walking up from the target toward the root refuses a drop onto the dragged node
            ' or anything beneath it. Example: dragging a section over one of its own clauses
            ' reaches the section one step up.
            Do Until targetNode Is Nothing
                If targetNode Is dNode Then
                    e.Effect = DragDropEffects.None
                    Return
                End If
                ' Move up the tree until we find a common root between the 
                ' source and target nodes.
                targetNode = targetNode.Parent
            Loop
            e.Effect = DragDropEffects.Move
        Else
            e.Effect = DragDropEffects.None
        End If

    End Sub
    ''' <summary>
    ''' Restores the dock layout however the form is closed, not only through Button1. Exceptions
    ''' are ignored, so a layout failure does not stop the close.
    ''' </summary>
    Private Sub frm_PanelleftMinut_FormClosing(ByVal e As Object, ByVal i As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            If MainForm.DockPanel.DocumentStyle <> DocumentStyles.DockingWindow Then
                If IDockContentCS.dockPnlutility.Visible = False Then
                    IDockContentCS.dockPnlutility.Visible = True
                End If
                IDockContentCS.dockPnlWord.Visible = True
                MainForm.DockPanel.DocumentStyle = DocumentStyles.DockingWindow
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' An export always starts from a fresh WordPreview and stops without a message when it returns
    ''' False. The default file name is the root node's Name, the template name without the Text
    ''' suffix.
    ''' </summary>
    Private Sub btn_print_Click(ByVal e As Object, ByVal i As System.EventArgs) Handles btn_print.Click
        If WordPreview() = True Then
            Dim savefiledialog1 As New System.Windows.Forms.SaveFileDialog()
            If Me.rbn_word.Checked = True Then
                savefiledialog1.Title = "ذخیره فایل"
                savefiledialog1.Filter = "Word Files (*.docx)|*.docx"
                savefiledialog1.FileName = trv_temp.Nodes(0).Name + ".docx"
                If savefiledialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                    Try
                        Dim arg As Object
                        arg = System.Type.Missing
                        ' DSOFramer's Save gets the chosen path with overwrite set to True; the
                        ' web user and password arguments are passed as Type.Missing. The saved
                        ' file is then opened with its associated application.
                        wordUtility.AxFramerControl1.Save(savefiledialog1.FileName, True, arg, arg)
                        System.Diagnostics.Process.Start(savefiledialog1.FileName)
                    Catch ex As Exception

                    End Try
                End If

            Else
                savefiledialog1.Title = "ذخیره فایل"
                savefiledialog1.Filter = "Pdf Files (*.pdf)|*.pdf"
                savefiledialog1.FileName = trv_temp.Nodes(0).Name + ".pdf"
                If savefiledialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                    ' Any export or signing exception is shown in a message box, and no file is
                    ' opened.
                    Try
                        If chk_sign.Checked = False Then
                            Dim arg As Object
                            arg = System.Type.Missing
                            ' Positional ExportAsFixedFormat arguments: PDF format; document
                            ' properties and IRM kept; bookmarks taken from Word bookmarks;
                            ' structure tags and bitmap fallback for missing fonts turned on.
                            ' Skipped arguments take Word's defaults.
                            CType(wordUtility.AxFramerControl1.ActiveDocument, Microsoft.Office.Interop.Word.Document).ExportAsFixedFormat(savefiledialog1.FileName, Microsoft.Office.Interop.Word.WdExportFormat.wdExportFormatPDF, , , , , , , True, True, _
                                                                                     Microsoft.Office.Interop.Word.WdExportCreateBookmarks.wdExportCreateWordBookmarks, True, True, , arg)

                            System.Diagnostics.Process.Start(savefiledialog1.FileName)
                        Else
                            ' For signing, the unsigned PDF goes to a GUID temp file first.
                            ' frm_PdfSign receives that path and the chosen one, and the chosen
                            ' path is opened only when IsProcessdone is True and a file exists
                            ' there.
                            Dim AppPath As String = Application.StartupPath & "\" & Guid.NewGuid.ToString() & ".pdf"

                            Try
                                If System.IO.File.Exists(AppPath) Then
                                    Try
                                        System.IO.File.Delete(AppPath)
                                    Catch ex As Exception
                                        AppPath = Application.StartupPath & "\" & Guid.NewGuid.ToString() & ".pdf"
                                    End Try

                                End If
                            Catch
                            End Try
                            Dim arg As Object
                            arg = System.Type.Missing
                            CType(wordUtility.AxFramerControl1.ActiveDocument, Microsoft.Office.Interop.Word.Document).ExportAsFixedFormat(AppPath, Microsoft.Office.Interop.Word.WdExportFormat.wdExportFormatPDF, , , , , , , True, True, _
                                                                                     Microsoft.Office.Interop.Word.WdExportCreateBookmarks.wdExportCreateWordBookmarks, True, True, , arg)


                            Dim wfrmpdf As New WebUtilCs.SignPDFNew.frm_PdfSign
                            wfrmpdf.SendOption(AppPath, savefiledialog1.FileName)
                            wfrmpdf.ShowDialog

                            If wfrmpdf.IsProcessdone = True Then
                                If System.IO.File.Exists(savefiledialog1.FileName) Then
                                    System.Diagnostics.Process.Start(savefiledialog1.FileName)
                                    'نمایش گزارش
                                End If
                            End If
                            wfrmpdf.Dispose()
                        End If
                    Catch ex As Exception
                        MessageBox.Show(ex.Message, MessageTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    End Try
                End If

            End If

        End If
    End Sub
    ''' <summary>
    ''' Signing applies only to PDF, so the checkbox is enabled only while PDF is chosen. Its
    ''' checked state is kept, but it is read only in the PDF branch.
    ''' </summary>
    Private Sub rbn_PDF_CheckedChanged(ByVal e As Object, ByVal i As System.EventArgs) Handles rbn_PDF.CheckedChanged
        If rbn_PDF.Checked Then
            chk_sign.Enabled = True
        Else
            chk_sign.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Saves the current node without changing the selection by reusing BeforeSelect, which reads
    ''' neither argument. Like a selection change, it does nothing while isLoadedForm is set.
    ''' </summary>
    Private Sub btn_save_Click(ByVal e As Object, ByVal i As System.EventArgs) Handles btn_save.Click
        BeforeSelect(Nothing, Nothing)
    End Sub
End Class
