Imports WebControlCS.UtilHelper
Imports BrasatiaException
Imports W23ACBLL
Imports W23ACEntity
Imports System.IO
Imports WebUtilCs
Imports WebControlCS
''' <summary>
''' The form keeps one template tree, one set of meeting and company datasets and one tag table, all
''' for the meeting given to SendOption. The tree builders, the document renderers and the preview
''' methods share these fields. Every document is rendered through DocumentClass.Doc, and each step
''' opens its file in that host before it replaces tags or saves.
''' </summary>
Public Class frm_PanelleftBM

    ''' <summary>
    ''' Error holder passed to the business-layer calls; after a failed write its DatabaseError text
    ''' is shown. Several handlers replace it with getNewObject just before a write, so that write
    ''' gets a fresh holder.
    ''' </summary>
    Private loadtreeobjError As BrasatiaException.BrasatiaException
    ''' <summary>
    ''' Shared business-layer instance. Most methods assign a new one before use. FIX writes into
    ''' whichever instance this field holds at that moment, so a caller must create ws_bll, queue
    ''' its changes through FIX and then call InsertTemplateNode on that same instance.
    ''' </summary>
    Private ws_bll As WordUtility_BLL
    ''' <summary>
    ''' Root TITLE node of the tree being built. AddDegtrees, LoadDegtreeOnly and AddDegtreesaddress
    ''' append top-level nodes to this field rather than to a parameter, so it must be created
    ''' before they run.
    ''' </summary>
    Private TreesNode As TreeNode
    ''' <summary>
    ''' Value from enumFileToCreate set in SendOption. It chooses which tag table is built, whether
    ''' resolution children are filtered by selectedresolutions, and which list form FormClosing
    ''' reopens.
    ''' </summary>
    Private FileTypeis As Integer
    ''' <summary>
    ''' Template id passed to GetTemplate on every tree build, and written as TempMasterID when a
    ''' resolution node is added.
    ''' </summary>
    Private TemplateIdis As Integer = 0
    ''' <summary>
    ''' Template dataset: row 0 of tbl_temp holds the template name and description, and
    ''' Temp_Node_Master holds the node rows. ReplaceTag and FIX look rows up here by TND_ID, so it
    ''' must be the dataset the visible tree was built from.
    ''' </summary>
    Private ds_temp As DataSet
    Private ds_temppp As DataSet
    ''' <summary>
    ''' Meeting data loaded by GetBD_Data for BoardMeetingMasterIdis: BoardMeeting_Master,
    ''' BM_Attendance, Other_Items, and the table named by SqlConStr_Outputtable. When that last
    ''' table has a first row, the row holds the saved output document and its pk_op_id.
    ''' </summary>
    Private ds_data As DataSet
    Private TemplateName As String
    ''' <summary>
    ''' Meeting id. It must be set before Loaddatasetres, because GetBD_Data reads it.
    ''' btn_save_Click stores the saved output under it, and FormClosing reopens the list form for
    ''' it.
    ''' </summary>
    Private BoardMeetingMasterIdis As Integer = 0
    ''' <summary>
    ''' Drag re-entry flag: trv_temp_ItemDrag starts a drag only while it is False.
    ''' CheckAllSavedDocument leaves it True on return, and SendOption sets it back to False.
    ''' </summary>
    Private EventCancel As Boolean = False
    Private dset As DataSet
    Private ResolutionMasterID As Object
    ''' <summary>
    ''' Company dataset holding Director_Master, Company_Master and WIN_App. The attendance queries
    ''' join to Director_Master, and GetCompanyDetail reads the other two tables.
    ''' </summary>
    Private ds_datacom As DataSet
    ''' <summary>
    ''' Designation_Master rows; they are joined by DSG_ID to give each director's designation text.
    ''' </summary>
    Private ds_deg As DataSet
    ''' <summary>
    ''' Map from tag name to replacement text. SendOption builds it once with Fill_hashtable_BM or
    ''' Fill_hashtable, and ReplaceTag hands the whole table to ReplaceDocumentwithBM.
    ''' </summary>
    Private ht_worddata As Hashtable
    ''' <summary>
    ''' Becomes True once no resolution node is marked red. LoadTree sets it False, AddChildNode
    ''' sets it False when a resolution cannot be rendered, and Get_Prime_check sets it True when it
    ''' counts no red nodes. While it is False, printing asks for confirmation and saving is
    ''' refused.
    ''' </summary>
    Private OK_Print_Document As Boolean
    ''' <summary>
    ''' Resolution master ids chosen by the caller of SendOption. In extract mode, only children
    ''' whose RNT_ResolutionMaster_ID is a key here are shown; Nothing means no filtering.
    ''' </summary>
    Private selectedresolutions As Hashtable
    ''' <summary>
    ''' Highest TND_ID in Temp_Node_Master, taken in LoadTreeaddres. AddChildNodeaddress compares
    ''' each child's TND_ID with it to pick the node to select.
    ''' </summary>
    Private checkblankordernumber As Integer
    ''' <summary>
    ''' Child node picked by AddChildNodeaddress and selected after LoadTreeaddres adds the tree. It
    ''' is not cleared between builds, so when no row matches, it still holds the node from an
    ''' earlier build.
    ''' </summary>
    Private newroderfornewresolution As TreeNode
    ''' <summary>
    ''' Set by ReplaceTag when it has opened its target file in the host.
    ''' </summary>
    Private ReplaceTagOpened As Boolean

    ''' <summary>
    ''' The parameters are stored first and the three datasets are loaded before either tag table is
    ''' built, because Fill_hashtable and Fill_hashtable_BM read ds_data, ds_datacom and ds_deg.
    ''' Both branches end in LoadTreeOnly, which only lays out the tree; rendering of the documents
    ''' waits for Timer1_Tick. Any other FileType loads the data but leaves the tree and ht_worddata
    ''' unchanged.
    ''' </summary>
    Public Sub SendOption(ByVal FileType As Integer, TemplateId As Integer, BoardMeetingMasterId As Integer, Optional _ResIdlist As Hashtable = Nothing)
        ClearWindows(Me)
        EventCancel = False

        FileTypeis = FileType
        TemplateIdis = TemplateId
        selectedresolutions = _ResIdlist

        BoardMeetingMasterIdis = BoardMeetingMasterId

        LoadDataSetCompanyDetail()
        Loaddatasetres()
        If FileTypeis = enumFileToCreate.BOARD_MEETING Then
            Label1.Text = "Board Meeting Outward"
            ht_worddata = Fill_hashtable_BM()
            LoadTreeOnly()

        ElseIf FileTypeis = enumFileToCreate.EXTRACT_OF_MINUTES Then
            ' Extract mode hides Save, so btn_save_Click can be reached only for a board meeting
            ' outward document.
            btn_save.Visible = False
            Label1.Text = "Extract of Resolution"
            ht_worddata = Fill_hashtable()
            LoadTreeOnly()

        End If


    End Sub

    ''' <summary>
    ''' Builds the tree structure without rendering or storing any document. The view is cleared
    ''' before the dataset checks, so a missing or empty template leaves an empty view. The root
    ''' gets TMT_NAME as Name and TMT_NAME plus " Period Ended on " as Text; the print dialogs use
    ''' Name for the default file name. Children are attached before the root goes into the view,
    ''' and ExpandAll then opens every level.
    ''' </summary>
    Public Sub LoadTreeOnly()
        ws_bll = New WordUtility_BLL
        ds_temp = ws_bll.GetTemplate(TemplateIdis)
        ws_bll = Nothing
        trv_temp.Nodes.Clear()
        Dim nodemaps As cls_TempNodeMap
        If Not (ds_temp Is Nothing) Then
            If Not (ds_temp.Tables("tbl_temp") Is Nothing) Then
                If ds_temp.Tables("tbl_temp").Rows.Count > 0 Then
                    TreesNode = New TreeNode
                    nodemaps = New cls_TempNodeMap(NodeItemType.TITLE, 0, 0, 0)
                    TreesNode.Name = GetDBStr(ds_temp.Tables("tbl_temp").Rows(0)("TMT_NAME"))
                    TreesNode.Text = GetDBStr(ds_temp.Tables("tbl_temp").Rows(0)("TMT_NAME")) & " Period Ended on "
                    TreesNode.ToolTipText = GetDBStr(ds_temp.Tables("tbl_temp").Rows(0)("TMT_DESC"))
                    TreesNode.Tag = nodemaps
                    TemplateName = GetDBStr(ds_temp.Tables("tbl_temp").Rows(0)("TMT_NAME"))
                    LoadDegtreeOnly()
                    Dim idex As Integer = trv_temp.Nodes.Add(TreesNode)
                    TreesNode.ExpandAll()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Top-level rows are those with TND_PARENT 0, sorted by TND_ID rather than TND_ORDER. Only
    ''' FOLDER rows get children, and only one level deep, because AddChildNoderesOnly does not
    ''' recurse.
    ''' </summary>
    Private Sub LoadDegtreeOnly()
        If Not ds_temp Is Nothing Then
            If Not ds_temp.Tables("Temp_Node_Master") Is Nothing Then
                Dim rows() As DataRow = ds_temp.Tables("Temp_Node_Master").Select("TND_PARENT = 0", "TND_ID")
                For Each dr As DataRow In rows
                    Dim nodemap As New cls_TempNodeMap(CInt(dr("TND_TYPE")), CInt(dr("TND_ID")), 0, CInt(dr("TND_PARENT")))
                    Dim Treenode As New TreeNode
                    Treenode.Tag = nodemap
                    Treenode.Text = GetDBStr(dr("TND_NAME"))
                    Treenode.Name = GetDBStr(dr("TND_NAME"))
                    Treenode.ToolTipText = GetDBStr(dr("TND_DESC"))
                    If CInt(dr("TND_TYPE")) = NodeItemType.FOLDER Then
                        AddChildNoderesOnly(Treenode, CInt(dr("TND_ID")))
                    End If
                    'add node in parent
                    Dim i As Integer = TreesNode.Nodes.Add(Treenode)
                Next
            End If
        End If
    End Sub
    ''' <summary>
    ''' ResolutinMasterID is read before the filter, so every child row needs a non-null
    ''' RNT_ResolutionMaster_ID or CInt throws. In extract mode, the filter compares the boxed
    ''' column value with the hashtable keys, so the keys must have the column's type; a boxed
    ''' Integer 5 is not equal to a boxed Long 5.
    ''' </summary>
    Private Sub AddChildNoderesOnly(ByVal treeNoderes As TreeNode, ByVal ParentId As Integer)
        If Not ds_temp Is Nothing Then
            If Not ds_temp.Tables("Temp_Node_Master") Is Nothing Then
                Dim rows() As DataRow = ds_temp.Tables("Temp_Node_Master").Select("TND_PARENT = " & ParentId, "TND_ID")
                For Each dr As DataRow In rows
                    Dim nodemap As New cls_TempNodeMap(CInt(dr("TND_TYPE")), CInt(dr("TND_ID")), 0, CInt(dr("TND_PARENT")))
                    nodemap.ResolutinMasterID = CInt(dr("RNT_ResolutionMaster_ID")) ''''''''''''' New For Resolution selection during Creation.
                    If FileTypeis = enumFileToCreate.EXTRACT_OF_MINUTES Then
                        If Not selectedresolutions Is Nothing Then
                            If Not selectedresolutions.Contains(dr("RNT_ResolutionMaster_ID")) Then
                                Continue For
                            End If
                        End If
                    End If

                    Dim Treenode As New TreeNode
                    Treenode.Tag = nodemap
                    Treenode.Text = GetDBStr(dr("TND_NAME"))
                    Treenode.Name = GetDBStr(dr("TND_NAME"))
                    Treenode.ToolTipText = GetDBStr(dr("TND_DESC"))
                    'add node in parent
                    Dim i As Integer = treeNoderes.Nodes.Add(Treenode)
                Next
            End If
        End If

    End Sub


    ''' <summary>
    ''' Fills ds_datacom using DbConstring. It must run before the tag tables and the attendance
    ''' queries, which read Director_Master, Company_Master and WIN_App.
    ''' </summary>
    Private Sub LoadDataSetCompanyDetail()
        Dim Com_bll As New W23ACBLL.CompanyMaster
        ds_datacom = Com_bll.GetDataCompanyDetailWordUtil(DbConstring)
        Com_bll = Nothing
    End Sub
    ''' <summary>
    ''' Loads the meeting data and designations. loadtreeobjError is renewed just before GetBD_Data,
    ''' so that call gets a fresh error holder.
    ''' </summary>
    Private Sub Loaddatasetres()
        ws_bll = New WordUtility_BLL
        dset = ws_bll.GetResolutionMas()
        ws_bll = Nothing

        Dim deg_bll As DesignationMaster
        Dim Bd_Bll As New BoardMeeting_Word_BLL
        loadtreeobjError = BrasatiaException.BrasatiaException.getNewObject()
        ds_data = Bd_Bll.GetBD_Data(loadtreeobjError, BoardMeetingMasterIdis, DbConstring)
        Bd_Bll = Nothing

        deg_bll = New DesignationMaster
        ds_deg = deg_bll.GetDesigList()
        deg_bll = Nothing

    End Sub

    ''' <summary>
    ''' Rendering build: OK_Print_Document is reset, then AddDegtrees renders every document and
    ''' stores it as node data while the tree is assembled. The view is cleared only after that
    ''' work, so the old tree stays on screen during rendering and the new root then replaces it.
    ''' Timer1_Tick calls it when no output is saved yet; a delete or a drop calls it to rebuild in
    ''' the new order.
    ''' </summary>
    Public Sub LoadTree()
        OK_Print_Document = False
        ws_bll = New WordUtility_BLL
        ds_temp = ws_bll.GetTemplate(TemplateIdis)
        ws_bll = Nothing
        If Not (ds_temp Is Nothing) Then
            If Not (ds_temp.Tables("tbl_temp") Is Nothing) Then
                If ds_temp.Tables("tbl_temp").Rows.Count > 0 Then
                    TreesNode = New TreeNode
                    Dim nodemaps As New cls_TempNodeMap(NodeItemType.TITLE, 0, 0, 0)
                    TreesNode.Name = GetDBStr(ds_temp.Tables("tbl_temp").Rows(0)("TMT_NAME"))
                    TreesNode.Text = GetDBStr(ds_temp.Tables("tbl_temp").Rows(0)("TMT_NAME")) & " Period Ended on "
                    TreesNode.ToolTipText = GetDBStr(ds_temp.Tables("tbl_temp").Rows(0)("TMT_DESC"))
                    TreesNode.Tag = nodemaps
                    TemplateName = GetDBStr(ds_temp.Tables("tbl_temp").Rows(0)("TMT_NAME"))

                    AddDegtrees()
                    trv_temp.Nodes.Clear()
                    Dim idex As Integer = trv_temp.Nodes.Add(TreesNode)
                    TreesNode.ExpandAll()

                End If

            End If
        End If
    End Sub

    ''' <summary>
    ''' Structure-only rebuild used after a resolution is added; nothing is rendered.
    ''' Compute("max(TND_ID)") needs Temp_Node_Master present with a non-null TND_ID,
    ''' otherwise the result is DBNull and CInt throws. Unlike the other two builders, this one runs
    ''' ExpandAll before the root is added to the view.
    ''' </summary>
    Public Sub LoadTreeaddres()
        ws_bll = New WordUtility_BLL
        ds_temp = ws_bll.GetTemplate(TemplateIdis)
        If (BoardMeetingMasterIdis > 0) Then
            ds_temppp = ws_bll.GetTemplate(BoardMeetingMasterIdis)
        End If

        ws_bll = Nothing
        Dim nodemaps As cls_TempNodeMap
        trv_temp.Nodes.Clear()
        If Not (ds_temp Is Nothing) Then
            If Not (ds_temp.Tables("tbl_temp") Is Nothing) Then
                If ds_temp.Tables("tbl_temp").Rows.Count > 0 Then

                    ''''for new resolution 
                    checkblankordernumber = CInt(ds_temp.Tables("Temp_Node_Master").Compute("max(TND_ID)", ""))
                    ''''for new resolution


                    TreesNode = New TreeNode
                    nodemaps = New cls_TempNodeMap(NodeItemType.TITLE, 0, 0, 0)
                    TreesNode.Name = GetDBStr(ds_temp.Tables("tbl_temp").Rows(0)("TMT_NAME"))
                    TreesNode.Text = GetDBStr(ds_temp.Tables("tbl_temp").Rows(0)("TMT_NAME")) & " Period Ended on "
                    TreesNode.ToolTipText = GetDBStr(ds_temp.Tables("tbl_temp").Rows(0)("TMT_DESC"))
                    TreesNode.Tag = nodemaps
                    TemplateName = GetDBStr(ds_temp.Tables("tbl_temp").Rows(0)("TMT_NAME"))

                    AddDegtreesaddress()
                    TreesNode.ExpandAll()
                    Dim idex As Integer = trv_temp.Nodes.Add(TreesNode)

                    ' Selecting the remembered node raises AfterSelect, whose handler is empty, so
                    ' only the highlight changes.
                    If Not newroderfornewresolution Is Nothing Then
                        trv_temp.SelectedNode = newroderfornewresolution
                    End If


                End If
            End If
        End If

    End Sub

#Region " Ext of Minutes "
    ''' <summary>
    ''' Walks the top-level rows. DOCUMENT nodes are filled from their template file through
    ''' ReplaceTag and stored. FOLDER nodes go to AddChildNode, where the text comes from the
    ''' resolution master instead. Nodes of any other type are added with nothing rendered. All of
    ''' this runs on the UI thread, so Application.DoEvents is what lets each wait form paint.
    ''' </summary>
    Private Sub AddDegtrees()
        If Not ds_temp Is Nothing Then
            If Not ds_temp.Tables("Temp_Node_Master") Is Nothing Then
                Dim rows() As DataRow = ds_temp.Tables("Temp_Node_Master").Select("TND_PARENT = 0", "TND_ID")
                For Each dr As DataRow In rows
                    Dim nodemap As New cls_TempNodeMap(CInt(dr("TND_TYPE")), CInt(dr("TND_ID")), NodeItemType.FOLDER, CInt(dr("TND_PARENT")))
                    Dim Treenode As New TreeNode
                    Treenode.Tag = nodemap
                    Treenode.Text = GetDBStr(dr("TND_NAME"))
                    Treenode.Name = GetDBStr(dr("TND_NAME"))
                    Treenode.ToolTipText = GetDBStr(dr("TND_DESC"))
                    If CInt(dr("TND_TYPE")) = NodeItemType.FOLDER Then
                        AddChildNode(Treenode, CInt(dr("TND_ID")))
                    ElseIf CInt(dr("TND_TYPE")) = NodeItemType.DOCUMENT Then

                        Dim fm_loading As New frm_wait
                        fm_loading.SendOption("Loading:" & Treenode.Text & "...")
                        fm_loading.Show()
                        Application.DoEvents()

                        ws_bll = New WordUtility_BLL
                        ' This local ds_data hides the field only inside this block. ReplaceTag is
                        ' a separate method and still reads the meeting data from the field.
                        Dim ds_data As DataSet = ws_bll.GetNodeTagData(nodemap.NodeId)
                        If Not ds_data Is Nothing Then
                            If Not ds_data.Tables("Temp_Node_Data") Is Nothing Then
                                ' Rendering happens only when exactly one Temp_Node_Data row
                                ' exists. With zero rows or several rows, the node is still added,
                                ' but nothing is rendered or stored.
                                If ds_data.Tables("Temp_Node_Data").Rows.Count = 1 Then
                                    ' Two fresh GUID names in the startup folder: fpb receives the
                                    ' filled template, and fpboi is the copy whose bytes are
                                    ' stored. The Exists test is a fallback; if the delete fails,
                                    ' a new GUID name is taken.
                                    Dim fpb As String = Application.StartupPath & "\" & Guid.NewGuid.ToString & ".doc"
                                    Dim fpboi As String = Application.StartupPath & "\" & Guid.NewGuid.ToString & ".doc"
                                    Try
                                        If System.IO.File.Exists(fpb) Then
                                            Try
                                                System.IO.File.Delete(fpb)
                                            Catch ex As Exception
                                                fpb = Application.StartupPath & "\" & Guid.NewGuid.ToString & ".doc"
                                            End Try
                                        End If
                                    Catch ex As Exception
                                    End Try
                                    ' ReplaceTag copies the template to fpb, opens it in the host
                                    ' and fills the tags. It swallows its own exceptions; the
                                    ' save below runs only if ReplaceTag opened fpb in the host,
                                    ' and if fpb was never created, the Exists test skips storing.
                                    ReplaceTag(nodemap.NodeId, fpb)
                                    If ReplaceTagOpened Then
                                        DocumentClass.Doc.SaveDocumentResolutionMaster(fpb)
                                    End If
                                    If System.IO.File.Exists(fpb) Then
                                        If System.IO.File.Exists(fpboi) Then
                                            fpboi = Application.StartupPath & "\" & Guid.NewGuid.ToString & ".doc"
                                        End If
                                        ' File.Copy without overwrite throws when the target
                                        ' exists, which is why a new name is taken just before if
                                        ' fpboi is already present.
                                        System.IO.File.Copy(fpb, fpboi)
                                        ' Stored bytes go through DataSetCodec.CompressByte. Every
                                        ' reader in this form runs DecompressByte on TOD_DOC_CONTE
                                        ' before writing the bytes to disk.
                                        ws_bll.Data_NodeTagData.TagData = DataSetCodec.CompressByte(System.IO.File.ReadAllBytes(fpboi))
                                        ws_bll.Data_NodeTagData.TempNodeDataId = nodemap.NodeId
                                        ws_bll.AddNodeTagData()
                                        Dim rbl As Boolean = ws_bll.InsertNodeTagData(loadtreeobjError)
                                    End If
                                    Try
                                        System.IO.File.Delete(fpboi)
                                    Catch ex As Exception
                                    End Try
                                    Try
                                        System.IO.File.Delete(fpb)
                                    Catch ex As Exception
                                    End Try
                                End If
                            End If
                        End If
                        fm_loading.Close()
                        Application.DoEvents()
                    End If
                    'add node in parent
                    Dim i As Integer = TreesNode.Nodes.Add(Treenode)
                Next
            End If
        End If
    End Sub
    ''' <summary>
    ''' For each child of a folder, the text comes from the resolution master document through
    ''' LoadTreeResolutiondata1 rather than from a template file. A child whose tag replacement
    ''' reports failure is drawn red and OK_Print_Document is cleared. Red nodes are what
    ''' Get_Prime_check counts and what double-click and Refresh render again. Extract-mode
    ''' filtering works as in AddChildNoderesOnly.
    ''' </summary>
    Private Sub AddChildNode(ByVal treeNode As TreeNode, ByVal ParentId As Integer)
        If Not ds_temp Is Nothing Then
            If Not ds_temp.Tables("Temp_Node_Master") Is Nothing Then
                Dim rows() As DataRow = ds_temp.Tables("Temp_Node_Master").Select("TND_PARENT = " & ParentId, "TND_ID")
                For Each dr As DataRow In rows
                    Dim nodemap As New cls_TempNodeMap(CInt(dr("TND_TYPE")), CInt(dr("TND_ID")), NodeItemType.FOLDER, CInt(dr("TND_PARENT")))
                    nodemap.ResolutinMasterID = CInt(dr("RNT_ResolutionMaster_ID"))
                    If FileTypeis = enumFileToCreate.EXTRACT_OF_MINUTES Then
                        If Not selectedresolutions Is Nothing Then
                            If Not selectedresolutions.Contains(dr("RNT_ResolutionMaster_ID")) Then
                                Continue For
                            End If
                        End If
                    End If
                    Dim childNode As New TreeNode
                    childNode.Tag = nodemap
                    childNode.Text = GetDBStr(dr("TND_NAME"))
                    childNode.Name = GetDBStr(dr("TND_NAME"))
                    childNode.ToolTipText = GetDBStr(dr("TND_DESC"))

                    Dim fm_loading As New frm_wait
                    fm_loading.SendOption("Loading:" & childNode.Text & "...")
                    fm_loading.Show()
                    Application.DoEvents()
                    ws_bll = New WordUtility_BLL
                    Dim ds_data As DataSet = ws_bll.GetNodeTagData(nodemap.NodeId)
                    If Not ds_data Is Nothing Then
                        If Not ds_data.Tables("Temp_Node_Data") Is Nothing Then
                            If ds_data.Tables("Temp_Node_Data").Rows.Count = 1 Then
                                Dim fpb As String = Application.StartupPath & "\" & Guid.NewGuid.ToString & ".doc"
                                Dim fpboi As String = Application.StartupPath & "\" & Guid.NewGuid.ToString & ".doc"
                                Try
                                    If System.IO.File.Exists(fpb) Then
                                        Try
                                            System.IO.File.Delete(fpb)
                                        Catch ex As Exception
                                            fpb = Application.StartupPath & "\" & Guid.NewGuid.ToString & ".doc"
                                        End Try
                                    End If
                                Catch ex As Exception
                                End Try
                                ' The wait form is closed before the resolution opens in the host.
                                ' Each of the other branches closes it too, so every child gets
                                ' exactly one Close.
                                fm_loading.Close()
                                Application.DoEvents()
                                ' LoadTreeResolutiondata1 leaves the filled resolution open in the
                                ' host and returns ReplaceDocument's result. Only on True is the
                                ' document saved to fpb and stored.
                                If LoadTreeResolutiondata1(nodemap.ResolutinMasterID, fpb) Then
                                    DocumentClass.Doc.SaveDocumentResolutionMaster(fpb)
                                    If System.IO.File.Exists(fpb) Then
                                        If System.IO.File.Exists(fpboi) Then
                                            fpboi = Application.StartupPath & "\" & Guid.NewGuid.ToString & ".doc"
                                        End If
                                        System.IO.File.Copy(fpb, fpboi)
                                        ' A new instance is needed here because
                                        ' LoadTreeResolutiondata1 sets ws_bll to Nothing.
                                        ws_bll = New WordUtility_BLL
                                        ws_bll.Data_NodeTagData.TagData = DataSetCodec.CompressByte(System.IO.File.ReadAllBytes(fpboi))
                                        ws_bll.Data_NodeTagData.TempNodeDataId = nodemap.NodeId
                                        ws_bll.AddNodeTagData()
                                        Dim rbl As Boolean = ws_bll.InsertNodeTagData(loadtreeobjError)
                                    End If
                                Else
                                    OK_Print_Document = False

                                    childNode.ForeColor = Drawing.Color.Red
                                End If

                            Else
                                fm_loading.Close()
                                Application.DoEvents()
                            End If
                        Else
                            fm_loading.Close()
                            Application.DoEvents()
                        End If
                    Else
                        fm_loading.Close()
                        Application.DoEvents()
                    End If

                    'add node in parent
                    Dim i As Integer = treeNode.Nodes.Add(childNode)
                Next
            End If
        End If
    End Sub
#End Region

#Region " Address Building "
    ''' <summary>
    ''' Same traversal as AddDegtrees, but nothing is rendered and no extract-mode filtering is
    ''' applied.
    ''' </summary>
    Private Sub AddDegtreesaddress()

        If Not ds_temp Is Nothing Then
            If Not ds_temp.Tables("Temp_Node_Master") Is Nothing Then
                Dim rows() As DataRow = ds_temp.Tables("Temp_Node_Master").Select("TND_PARENT = 0", "TND_ID")
                For Each dr As DataRow In rows
                    Dim nodemap As New cls_TempNodeMap(CInt(dr("TND_TYPE")), CInt(dr("TND_ID")), 0, CInt(dr("TND_PARENT")))
                    Dim Treenode As New TreeNode
                    Treenode.Tag = nodemap
                    Treenode.Text = GetDBStr(dr("TND_NAME"))
                    Treenode.Name = GetDBStr(dr("TND_NAME"))
                    Treenode.ToolTipText = GetDBStr(dr("TND_DESC"))
                    If CInt(dr("TND_TYPE")) = NodeItemType.FOLDER Then
                        AddChildNodeaddress(Treenode, CInt(dr("TND_ID")))
                    End If
                    'add node in parent
                    Dim i As Integer = TreesNode.Nodes.Add(Treenode)
                Next
            End If
        End If
    End Sub
    ''' <summary>
    ''' Example: if the highest TND_ID is 7, the child whose TND_ID is 7 becomes
    ''' newroderfornewresolution.
    ''' </summary>
    Private Sub AddChildNodeaddress(ByVal treeNode As TreeNode, ByVal ParentId As Integer)
        If Not ds_temp Is Nothing Then
            If Not ds_temp.Tables("Temp_Node_Master") Is Nothing Then
                Dim rows() As DataRow = ds_temp.Tables("Temp_Node_Master").Select("TND_PARENT = " & ParentId, "TND_ID")
                For Each dr As DataRow In rows
                    Dim nodemap As New cls_TempNodeMap(CInt(dr("TND_TYPE")), CInt(dr("TND_ID")), 0, CInt(dr("TND_PARENT")))
                    nodemap.ResolutinMasterID = CInt(dr("RNT_ResolutionMaster_ID"))
                    Dim childNode As New TreeNode
                    childNode.Tag = nodemap
                    childNode.Text = GetDBStr(dr("TND_NAME"))
                    childNode.Name = GetDBStr(dr("TND_NAME"))
                    childNode.ToolTipText = GetDBStr(dr("TND_DESC"))
                    If CInt(dr("TND_ID")) = checkblankordernumber Then
                        newroderfornewresolution = childNode
                    End If

                    'add node in parent
                    treeNode.Nodes.Add(childNode)
                Next
            End If
        End If
    End Sub
#End Region

    ''' <summary>
    ''' The host document is closed before the form. Me.Close raises FormClosing, which already
    ''' restores the dock style and reopens the list form, so the style change afterwards repeats
    ''' that step.
    ''' </summary>
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        If Not DocumentClass.Doc Is Nothing Then
            DocumentClass.Doc.Close()
        End If
        Me.Close()
        Try
            If Not dock_main.DockPanel1.DocumentStyle = WeifenLuo.WinFormsUI.DocumentStyles.DockingWindow Then
                dock_main.DockPanel1.DocumentStyle = WeifenLuo.WinFormsUI.DocumentStyles.DockingWindow
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub trv_temp_AfterSelect(sender As System.Object, e As System.Windows.Forms.TreeViewEventArgs) Handles trv_temp.AfterSelect
    End Sub

    ''' <summary>
    ''' The template path is StartupPath\Templates\ plus the trimmed TND_FILE_NAME. The fill is
    ''' chosen by exact, case-sensitive comparison of the trimmed TND_NAME. "DIRECTORS PRESENT" gets
    ''' the director list, "OTHER ITEMS" gets the Other_Items table, and any other node gets
    ''' ht_worddata when that table is not empty. An id with no row does nothing and shows no
    ''' message.
    ''' </summary>
    Private Sub ReplaceTag(ByVal dno As Integer, ByVal fname As String)
        ReplaceTagOpened = False
        If Not ds_temp Is Nothing Then
            If Not ds_temp.Tables("Temp_Node_Master") Is Nothing Then
                Dim rowv() As DataRow = ds_temp.Tables("Temp_Node_Master").Select("TND_ID = " & dno)
                If rowv.Length > 0 Then
                    Dim Filepath As String = Application.StartupPath & "\Templates\" & GetDBStr(rowv(0)("TND_FILE_NAME")).Trim()
                    If System.IO.File.Exists(Filepath) Then
                        Try
                            ' File.Copy without overwrite throws if fname already exists. The
                            ' Catch below takes that exception, and no filled document results.
                            System.IO.File.Copy(Filepath, fname)
                            If GetDBStr(rowv(0)("TND_NAME")).Trim() = "DIRECTORS PRESENT" Then
                                Dim dplist As Object = GetDirectorsPresent()
                                DocumentClass.Doc.OpenDocument(fname)
                                ReplaceTagOpened = True
                                DocumentClass.Doc.ReplaceDocumentwithDP(dplist)
                                Exit Sub
                            End If
                            ' The ElseIf belongs to this OTHER ITEMS test. An OTHER ITEMS node
                            ' with ds_data Nothing gets neither fill, and the unfilled template
                            ' copy stays at fname.
                            If GetDBStr(rowv(0)("TND_NAME")).Trim() = "OTHER ITEMS" Then
                                If Not ds_data Is Nothing Then
                                    If Not ds_data.Tables("Other_Items") Is Nothing Then
                                        DocumentClass.Doc.OpenDocument(fname)
                                        ReplaceTagOpened = True
                                        DocumentClass.Doc.ReplaceDocumentwithOI(ds_data.Tables("Other_Items"))
                                    End If
                                    Exit Sub
                                End If
                            ElseIf ht_worddata.Count > 0 Then
                                DocumentClass.Doc.OpenDocument(fname)
                                ReplaceTagOpened = True
                                DocumentClass.Doc.ReplaceDocumentwithBM(ht_worddata)
                            End If
                        Catch ex As Exception
                        End Try
                    Else
                        MessageBox.Show("Template file not found !", MsgboxTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                End If
            End If
        End If
    End Sub

#Region " Directors "
    ''' <summary>
    ''' Inner joins link attendance rows to directors by BMA_DIR_ID and directors to designations by
    ''' DSG_ID, so an attendee whose director or designation row is missing drops out. The query is
    ''' deferred: it runs when ReplaceDocumentwithDP enumerates it, against the datasets as they are
    ''' then. Names are built from the first name as stored, plus the trimmed middle and last names,
    ''' each with a leading space only when not blank; "A", blank and "B" give "A B".
    ''' </summary>
    Private Function GetDirectorsPresent() As Object
        Dim dplist As Object = From bmd In ds_data.Tables("BM_Attendance").AsEnumerable()
                               Join dm In ds_datacom.Tables("Director_Master").AsEnumerable() On GetDBInt(bmd("BMA_DIR_ID")) Equals GetDBInt(dm("ID"))
                               Join dg In ds_deg.Tables("Designation_Master").AsEnumerable() On GetDBInt(dm("DSG_ID")) Equals GetDBInt(dg("ID"))
                               Select FULL_NAME = GetDBStr(dm("FIRST_NAME")) & IIf(GetDBStr(dm("MIDDLE_NAME")).Trim().Length > 0, " " & GetDBStr(dm("MIDDLE_NAME")).Trim(), "") & IIf(GetDBStr(dm("LAST_NAME")).Trim().Length > 0, " " & GetDBStr(dm("LAST_NAME")).Trim(), ""),
                                      DIN = GetDBStr(dm("DIN")),
                                      DSG_DESC = GetDBStr(dg("DSG_DESC")),
                                      ID = GetDBStr(dm("ID")),
                                      BMA_ATTEND = GetDBInt(bmd("BMA_ATTEND")),
                                      CHAIRMAN = GetDBInt(bmd("BMA_CHAIRMAN"))
        Return dplist
    End Function

    ''' <summary>
    ''' Returns the proper-cased name from the first joined row with BMA_CHAIRMAN equal to 1, or ""
    ''' when no row has it. drow.CHAIRMAN is late-bound because the query is held as Object.
    ''' </summary>
    Private Function GetChairmanName() As String
        Dim ustr As String = ""
        Dim dplist As Object = From bmd In ds_data.Tables("BM_Attendance").AsEnumerable()
                               Join dm In ds_datacom.Tables("Director_Master").AsEnumerable() On GetDBInt(bmd("BMA_DIR_ID")) Equals GetDBInt(dm("ID"))
                               Join dg In ds_deg.Tables("Designation_Master").AsEnumerable() On GetDBInt(dm("DSG_ID")) Equals GetDBInt(dg("ID"))
                               Select FULL_NAME = GetDBStr(dm("FIRST_NAME")) & IIf(GetDBStr(dm("MIDDLE_NAME")).Trim().Length > 0, " " & GetDBStr(dm("MIDDLE_NAME")).Trim(), "") & IIf(GetDBStr(dm("LAST_NAME")).Trim().Length > 0, " " & GetDBStr(dm("LAST_NAME")).Trim(), ""),
                                      DIN = GetDBStr(dm("DIN")),
                                      DSG_DESC = GetDBStr(dg("DSG_DESC")),
                                      ID = GetDBStr(dm("ID")),
                                      CHAIRMAN = GetDBInt(bmd("BMA_CHAIRMAN"))
        If Not dplist Is Nothing Then
            For Each drow As Object In dplist
                If drow.CHAIRMAN = 1 Then
                    ustr = convert_oneTotext(drow.FULL_NAME, 3)
                    Exit For
                End If
            Next
        End If
        Return ustr
    End Function

    ''' <summary>
    ''' Lists every joined row with BMA_PRESENT equal to 1 as name, comma, trimmed designation,
    ''' comma. Example: two such rows give "A B, Director, C D, Secretary, ". The text keeps a
    ''' trailing ", " because every entry ends with one, and the designation is not proper-cased.
    ''' </summary>
    Private Function GetPresentDirectors() As String
        Dim ustr As String = ""
        Dim dplist As Object = From bmd In ds_data.Tables("BM_Attendance").AsEnumerable()
                               Join dm In ds_datacom.Tables("Director_Master").AsEnumerable() On GetDBInt(bmd("BMA_DIR_ID")) Equals GetDBInt(dm("ID"))
                               Join dg In ds_deg.Tables("Designation_Master").AsEnumerable() On GetDBInt(dm("DSG_ID")) Equals GetDBInt(dg("ID"))
                               Select FULL_NAME = GetDBStr(dm("FIRST_NAME")) & IIf(GetDBStr(dm("MIDDLE_NAME")).Trim().Length > 0, " " & GetDBStr(dm("MIDDLE_NAME")).Trim(), "") & IIf(GetDBStr(dm("LAST_NAME")).Trim().Length > 0, " " & GetDBStr(dm("LAST_NAME")).Trim(), ""),
                                      DIN = GetDBStr(dm("DIN")),
                                      DSG_DESC = GetDBStr(dg("DSG_DESC")),
                                      ID = GetDBStr(dm("ID")),
                                      BMA_PRESENT = GetDBInt(bmd("BMA_PRESENT"))
        If Not dplist Is Nothing Then
            For Each drow As Object In dplist
                If drow.BMA_PRESENT = 1 Then
                    ustr = ustr & convert_oneTotext(drow.FULL_NAME, 3) & ", " & GetDBStr(drow.DSG_DESC).Trim() & ", "
                End If
            Next
        End If
        Return ustr
    End Function

    ''' <summary>
    ''' Takes rows with a nonzero BMA_ATTEND and a BMA_DIRECTOR other than 1, in the same format as
    ''' GetPresentDirectors. BMA_PRESENT is not consulted here.
    ''' </summary>
    Private Function GetOtherAttendees() As String
        Dim ustr As String = ""
        Dim dplist As Object = From bmd In ds_data.Tables("BM_Attendance").AsEnumerable()
                               Join dm In ds_datacom.Tables("Director_Master").AsEnumerable() On GetDBInt(bmd("BMA_DIR_ID")) Equals GetDBInt(dm("ID"))
                               Join dg In ds_deg.Tables("Designation_Master").AsEnumerable() On GetDBInt(dm("DSG_ID")) Equals GetDBInt(dg("ID"))
                               Select FULL_NAME = GetDBStr(dm("FIRST_NAME")) & IIf(GetDBStr(dm("MIDDLE_NAME")).Trim().Length > 0, " " & GetDBStr(dm("MIDDLE_NAME")).Trim(), "") & IIf(GetDBStr(dm("LAST_NAME")).Trim().Length > 0, " " & GetDBStr(dm("LAST_NAME")).Trim(), ""),
                                      DIN = GetDBStr(dm("DIN")),
                                      DSG_DESC = GetDBStr(dg("DSG_DESC")),
                                      ID = GetDBStr(dm("ID")),
                                      BMA_ATTEND = GetDBInt(bmd("BMA_ATTEND")),
                                      BMA_DIRECTOR = GetDBInt(bmd("BMA_DIRECTOR"))
        If Not dplist Is Nothing Then
            For Each drow As Object In dplist
                If drow.BMA_ATTEND <> 0 And drow.BMA_DIRECTOR <> 1 Then
                    ustr = ustr & convert_oneTotext(drow.FULL_NAME, 3) & ", " & GetDBStr(drow.DSG_DESC).Trim() & ", "
                End If
            Next
        End If
        Return ustr
    End Function
#End Region

#Region "Fill Hashtable"

    ''' <summary>
    ''' Tag table for extracts. Hashtable.Add throws on a duplicate key, so each tag is added on at
    ''' most one path, and the chairman defaults below use Contains first. When BoardMeeting_Master
    ''' is missing or empty, only the company name tag is present.
    ''' </summary>
    Private Function Fill_hashtable() As Hashtable
        Dim ht As New Hashtable
        ht.Add("WIN_TAG_COMPANY_NAME", convert_oneTotext(CompanyName, 3))
        If Not ds_data Is Nothing Then
            If Not ds_data.Tables("BoardMeeting_Master") Is Nothing Then
                If ds_data.Tables("BoardMeeting_Master").Rows.Count > 0 Then
                    ' Venue type 1 uses the company's registered address; type 2 uses BM_VENUE.
                    ' Any other value adds no venue key at all.
                    If GetDBInt(ds_data.Tables("BoardMeeting_Master").Rows(0)("BM_VENUE_TYPE")) = 1 Then
                        ht.Add("WIN_TAG_VENUE", "Registered Office : " & convert_oneTotext(GetCompanyDetail(enumCompanyMaster.REG_ADD_BLD_FLAT_NO_ROO), 3))
                    ElseIf GetDBInt(ds_data.Tables("BoardMeeting_Master").Rows(0)("BM_VENUE_TYPE")) = 2 Then
                        ht.Add("WIN_TAG_VENUE", convert_oneTotext(GetDBStr(ds_data.Tables("BoardMeeting_Master").Rows(0)("BM_VENUE")).Trim(), 3))
                    End If
                    Dim dtdate As Date
                    Dim rowd() As DataRow
                    Dim rowg() As DataRow
                    If IsValidDate(ds_data.Tables("BoardMeeting_Master").Rows(0)("BM_DATE")) Then
                        dtdate = CDate(UtilHelper.ConvertToDate(GetDBStr(ds_data.Tables("BoardMeeting_Master").Rows(0)("BM_DATE"))))
                        ' The meeting date uses the long form "dd MMMM yyyy" and is then
                        ' proper-cased. The next date below uses numeric "dd/MM/yyyy" and is left
                        ' as is.
                        ht.Add("WIN_TAG_BM_DATE", convert_oneTotext(dtdate.Date.ToString("dd MMMM yyyy"), 3))
                    End If
                    ht.Add("WIN_TAG_BM_DAY", GetDBStr(ds_data.Tables("BoardMeeting_Master").Rows(0)("BM_DAY")).Trim())
                    If IsValidDate(ds_data.Tables("BoardMeeting_Master").Rows(0)("BM_NEXT_DATE")) Then
                        dtdate = CDate(UtilHelper.ConvertToDate(GetDBStr(ds_data.Tables("BoardMeeting_Master").Rows(0)("BM_NEXT_DATE"))))
                        ht.Add("WIN_TAG_NEXT_DATE", dtdate.Date.ToString("dd/MM/yyyy"))
                    End If
                    Try
                        If IsValidTime(ds_data.Tables("BoardMeeting_Master").Rows(0)("BM_START_TIME")) Then
                            ' NumberToTime turns the stored start time into text. Today's date is
                            ' prefixed only so that CDate can parse the string; only the time part
                            ' is written, with "hh:mm tt" giving a 12-hour clock with AM/PM. A
                            ' parse failure is swallowed, and the time tag is left out.
                            dtdate = CDate(Now.Date.ToString("dd-MMM-yyyy") & " " & UtilHelper.NumberToTime(GetDBStr(ds_data.Tables("BoardMeeting_Master").Rows(0)("BM_START_TIME"))))
                            ht.Add("WIN_TAG_BM_TIME", dtdate.ToString("hh:mm tt"))
                        End If
                    Catch ex As Exception
                    End Try
                    Try
                        If GetDBInt(ds_data.Tables("BoardMeeting_Master").Rows(0)("BM_CHAIRMAN_ID")) > 0 AndAlso Not ds_datacom Is Nothing AndAlso Not ds_datacom.Tables("Director_Master") Is Nothing Then
                            rowd = ds_datacom.Tables("Director_Master").Select("ID = " & GetDBInt(ds_data.Tables("BoardMeeting_Master").Rows(0)("BM_CHAIRMAN_ID")))
                            If rowd.Length > 0 Then
                                ' DIN is preferred. When DIN is blank, PAN goes under the same
                                ' tag; when both are blank, the default below sets "".
                                If GetDBStr(rowd(0)("DIN")).Trim().Length > 0 Then
                                    ht.Add("WIN_TAG_CHAIRMAN_DIN", GetDBStr(rowd(0)("DIN")).Trim())
                                ElseIf GetDBStr(rowd(0)("PAN")).Trim().Length > 0 Then
                                    ht.Add("WIN_TAG_CHAIRMAN_DIN", GetDBStr(rowd(0)("PAN")).Trim())
                                End If
                                ' The chairman name is not proper-cased here, unlike the
                                ' designation under it.
                                ht.Add("WIN_TAG_CHAIRMAN_NAME", GetDBStr(rowd(0)("FIRST_NAME")) & IIf(GetDBStr(rowd(0)("MIDDLE_NAME")).Trim().Length > 0, " " & GetDBStr(rowd(0)("MIDDLE_NAME")).Trim(), "") & IIf(GetDBStr(rowd(0)("LAST_NAME")).Trim().Length > 0, " " & GetDBStr(rowd(0)("LAST_NAME")).Trim(), ""))
                                If GetDBInt(rowd(0)("DSG_ID")) > 0 AndAlso Not ds_deg Is Nothing Then
                                    If Not ds_deg.Tables("Designation_Master") Is Nothing Then
                                        rowg = ds_deg.Tables("Designation_Master").Select("ID = " & GetDBInt(rowd(0)("DSG_ID")))
                                        If rowg.Length > 0 Then
                                            ht.Add("WIN_TAG_CHAIRMAN_DESG", convert_oneTotext(GetDBStr(rowg(0)("DSG_DESC")), 3))
                                        End If
                                    End If
                                End If
                            End If
                        End If
                        ' The defaults make all three chairman keys exist whenever this block
                        ' completes. An exception earlier inside the Try skips the defaults as
                        ' well.
                        If Not ht.Contains("WIN_TAG_CHAIRMAN_DIN") Then
                            ht.Add("WIN_TAG_CHAIRMAN_DIN", "")
                        End If
                        If Not ht.Contains("WIN_TAG_CHAIRMAN_NAME") Then
                            ht.Add("WIN_TAG_CHAIRMAN_NAME", "")
                        End If
                        If Not ht.Contains("WIN_TAG_CHAIRMAN_DESG") Then
                            ht.Add("WIN_TAG_CHAIRMAN_DESG", "")
                        End If
                    Catch ex As Exception
                    End Try
                End If
            End If
        End If
        Return ht
    End Function

    ''' <summary>
    ''' Tag table for board meeting outward documents. The company name goes in raw under NAME and
    ''' proper-cased under NAME1; the notice date is stored both ways too. Several tag names differ
    ''' from Fill_hashtable: WIN_TAG_BM_VENUE against WIN_TAG_VENUE, and WIN_TAG_NEXT_BM_DATE
    ''' against WIN_TAG_NEXT_DATE. Templates must use the name of the table that fills them.
    ''' </summary>
    Private Function Fill_hashtable_BM() As Hashtable
        Dim ht As New Hashtable
        ht.Add("WIN_TAG_COMPANY_NAME", CompanyName)
        ht.Add("WIN_TAG_COMPANY_NAME1", convert_oneTotext(CompanyName, 3))
        ht.Add("WIN_TAG_REG_ADDRESS", GetCompanyDetail(enumCompanyMaster.REG_ADD_BLD_FLAT_NO_ROO))
        If Not ds_data Is Nothing Then
            Dim dtdate As Date
            If Not ds_data.Tables("BoardMeeting_Master") Is Nothing Then
                If ds_data.Tables("BoardMeeting_Master").Rows.Count > 0 Then
                    If GetDBInt(ds_data.Tables("BoardMeeting_Master").Rows(0)("BM_VENUE_TYPE")) = 1 Then
                        ht.Add("WIN_TAG_BM_VENUE", "Registered Office : " & convert_oneTotext(GetCompanyDetail(enumCompanyMaster.REG_ADD_BLD_FLAT_NO_ROO), 3))
                    ElseIf GetDBInt(ds_data.Tables("BoardMeeting_Master").Rows(0)("BM_VENUE_TYPE")) = 2 Then
                        ht.Add("WIN_TAG_BM_VENUE", convert_oneTotext(GetDBStr(ds_data.Tables("BoardMeeting_Master").Rows(0)("BM_VENUE")).Trim(), 3))
                    End If
                    If IsValidDate(ds_data.Tables("BoardMeeting_Master").Rows(0)("BM_DATE")) Then
                        dtdate = CDate(UtilHelper.ConvertToDate(GetDBStr(ds_data.Tables("BoardMeeting_Master").Rows(0)("BM_DATE"))))
                        ht.Add("WIN_TAG_BM_DATE", convert_oneTotext(dtdate.Date.ToString("dd MMMM yyyy"), 3))
                    End If
                    If IsValidDate(ds_data.Tables("BoardMeeting_Master").Rows(0)("BM_NOTICE_DATE")) Then
                        dtdate = CDate(UtilHelper.ConvertToDate(GetDBStr(ds_data.Tables("BoardMeeting_Master").Rows(0)("BM_NOTICE_DATE"))))
                        ht.Add("WIN_TAG_NOTICE_DATE", dtdate.Date.ToString("dd MMMM yyyy"))
                        ht.Add("WIN_TAG_NOTICE_DATE1", convert_oneTotext(dtdate.Date.ToString("dd MMMM yyyy"), 3))
                    End If
                    ht.Add("WIN_TAG_BM_DAY", GetDBStr(ds_data.Tables("BoardMeeting_Master").Rows(0)("BM_DAY").Trim()))
                    ht.Add("WIN_TAG_BM_QUARTER", GetDBStr(ds_data.Tables("BoardMeeting_Master").Rows(0)("BM_QUARTER").Trim()))
                    If IsValidDate(ds_data.Tables("BoardMeeting_Master").Rows(0)("BM_NEXT_DATE")) Then
                        dtdate = CDate(UtilHelper.ConvertToDate(GetDBStr(ds_data.Tables("BoardMeeting_Master").Rows(0)("BM_NEXT_DATE"))))
                        ht.Add("WIN_TAG_NEXT_BM_DATE", dtdate.Date.ToString("dd/MM/yyyy"))
                    End If
                    Try
                        If IsValidTime(ds_data.Tables("BoardMeeting_Master").Rows(0)("BM_START_TIME")) Then
                            dtdate = CDate(Now.Date.ToString("dd-MMM-yyyy") & " " & UtilHelper.NumberToTime(GetDBStr(ds_data.Tables("BoardMeeting_Master").Rows(0)("BM_START_TIME"))))
                            ht.Add("WIN_TAG_BM_TIME", dtdate.ToString("hh:mm tt"))
                        End If
                    Catch ex As Exception
                    End Try
                    Try
                        If IsValidTime(ds_data.Tables("BoardMeeting_Master").Rows(0)("BM_END_TIME")) Then
                            dtdate = CDate(Now.Date.ToString("dd-MMM-yyyy") & " " & UtilHelper.NumberToTime(GetDBStr(ds_data.Tables("BoardMeeting_Master").Rows(0)("BM_END_TIME"))))
                            ht.Add("WIN_TAG_BM_END_TIME", dtdate.ToString("hh:mm tt"))
                        End If
                    Catch ex As Exception
                    End Try
                End If
            End If
            ' The three attendance tags are added in order inside one Try. If one helper throws,
            ' the tags after it are missing from the table.
            If Not ds_data.Tables("BM_Attendance") Is Nothing Then
                Try
                    ht.Add("WIN_TAG_CHAIRMAN", GetChairmanName())
                    ht.Add("WIN_TAG_DIRECTORS_PRESENT", GetPresentDirectors())
                    ht.Add("WIN_TAG_IN_ATTENDANCE", GetOtherAttendees())
                Catch ex As Exception
                End Try
            End If
        End If
        Return ht
    End Function

#End Region
    ''' <summary>
    ''' Case 1 gives upper case, 2 lower case and 3 proper case through StrConv; any other type
    ''' leaves the result Nothing. Proper case lowercases the rest of each word, so "ABC PRIVATE
    ''' LTD" becomes "Abc Private Ltd".
    ''' </summary>
    Private Function convert_oneTotext(ByVal str As String, Optional ByVal type As Integer = 3) As String
        Select Case type
            Case 1
                convert_oneTotext = StrConv(str, VbStrConv.Uppercase)
            Case 2
                convert_oneTotext = StrConv(str, VbStrConv.Lowercase)
            Case 3
                convert_oneTotext = StrConv(str, VbStrConv.ProperCase)
        End Select
    End Function

    ''' <summary>
    ''' Writes the decompressed TOD_DOC_CONTE of the first Resolution_Data row to fname, opens it
    ''' and runs ReplaceDocument. A missing dataset, missing table or empty table leaves fname
    ''' untouched.
    ''' </summary>
    Private Sub OpenResolutionDocument(ByVal dsres As DataSet, ByVal fname As String)
        If Not dsres Is Nothing Then
            If Not dsres.Tables("Resolution_Data") Is Nothing Then
                If dsres.Tables("Resolution_Data").Rows.Count > 0 Then
                    System.IO.File.WriteAllBytes(fname, DataSetCodec.DecompressByte(CType(dsres.Tables("Resolution_Data").Rows(0)("TOD_DOC_CONTE"), Byte())))
                    DocumentClass.Doc.OpenDocument(fname)
                    Dim rtn As Boolean = DocumentClass.Doc.ReplaceDocument()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Works like LoadTreeResolutiondata1, but also saves the document and stores it under
    ''' nodemap.NodeId, whatever ReplaceDocument returns.
    ''' </summary>
    Private Sub LoadTreeResolutiondata(ByVal nodemap As cls_TempNodeMap, ByVal fname As String)
        Dim newds As DataSet
        Dim Restext As Integer = nodemap.ResolutinMasterID

        ' The delete is not inside a Try, so a file that cannot be deleted throws out of this
        ' method.
        If System.IO.File.Exists(fname) Then
            System.IO.File.Delete(fname)
        End If

        ws_bll = New WordUtility_BLL
        newds = ws_bll.GetResolutionMasById(Restext)
        ws_bll = Nothing

        If Not newds Is Nothing Then
            If Not newds.Tables("Resolution_Master") Is Nothing Then
                Dim rowv() As DataRow = newds.Tables("Resolution_Master").Select("pk_Rm_id = " & Restext)

                If rowv.Length > 0 Then
                    System.IO.File.WriteAllBytes(fname, DataSetCodec.DecompressByte(CType(rowv(0)("RM_DOC_MAIN_CONTE"), Byte())))
                    DocumentClass.Doc.OpenDocument(fname)
                    Dim rtn As Boolean = DocumentClass.Doc.ReplaceDocument()
                    DocumentClass.Doc.SaveDocumentResolutionMaster(fname)

                    Dim Filepath As String = Application.StartupPath & "\" & Guid.NewGuid.ToString & ".doc"
                    Dim bm_bll As WordUtility_BLL
                    If System.IO.File.Exists(fname) Then
                        If System.IO.File.Exists(Filepath) Then
                            Filepath = Application.StartupPath & "\" & Guid.NewGuid.ToString & ".doc"
                        End If
                        System.IO.File.Copy(fname, Filepath)
                        bm_bll = New WordUtility_BLL
                        bm_bll.Data_NodeTagData.TagData = DataSetCodec.CompressByte(System.IO.File.ReadAllBytes(Filepath))
                        bm_bll.Data_NodeTagData.TempNodeDataId = nodemap.NodeId
                        bm_bll.AddNodeTagData()
                        Dim rbl As Boolean = bm_bll.InsertNodeTagData(loadtreeobjError)
                    End If
                End If
            End If
        End If
        newds = Nothing
    End Sub

    ''' <summary>
    ''' Returns False when the resolution dataset, its table or the pk_Rm_id row is missing;
    ''' otherwise it returns ReplaceDocument's result. The document stays open in the host unsaved,
    ''' and callers run SaveDocumentResolutionMaster only on True. ws_bll is Nothing afterwards.
    ''' </summary>
    Private Function LoadTreeResolutiondata1(ByVal dno As Integer, ByVal fname As String) As Boolean
        Dim newds As DataSet
        Dim ustr As Boolean = False

        If System.IO.File.Exists(fname) Then
            System.IO.File.Delete(fname)
        End If

        ws_bll = New WordUtility_BLL
        newds = ws_bll.GetResolutionMasById(dno)
        ws_bll = Nothing

        If Not newds Is Nothing Then
            If Not newds.Tables("Resolution_Master") Is Nothing Then
                Dim rowv() As DataRow = newds.Tables("Resolution_Master").Select("pk_Rm_id = " & dno)

                If rowv.Length > 0 Then
                    System.IO.File.WriteAllBytes(fname, DataSetCodec.DecompressByte(CType(rowv(0)("RM_DOC_MAIN_CONTE"), Byte())))
                    DocumentClass.Doc.OpenDocument(fname)
                    ustr = DocumentClass.Doc.ReplaceDocument()
                End If

            End If
        End If
        newds = Nothing
        Return ustr
    End Function

    Private Sub trv_temp_BeforeSelect(sender As System.Object, e As System.Windows.Forms.TreeViewCancelEventArgs) Handles trv_temp.BeforeSelect

    End Sub

    ''' <summary>
    ''' Generate rebuilds the preview from the already stored node data; nothing is rendered again.
    ''' </summary>
    Private Sub btn_prv_Click(sender As System.Object, e As System.EventArgs) Handles btn_prv.Click
        Dim ok As Boolean = CheckAllSavedDocument()
    End Sub

    ''' <summary>
    ''' With no host document, it returns True and does nothing. The root is selected while
    ''' EventCancel is False and the documents are cleared; EventCancel is then set True before the
    ''' preview is rebuilt. Each stored document goes to OpenDocumentPreview in tree order: children
    ''' of folders one by one, and top-level non-folder nodes directly.
    ''' </summary>
    Private Function CheckAllSavedDocument() As Boolean
        Dim _OK_Print_Doc As Boolean = True


        If Not DocumentClass.Doc Is Nothing Then
            EventCancel = False
            trv_temp.SelectedNode = trv_temp.Nodes(0)
            DocumentClass.Doc.ClearWordDocument()
            DocumentClass.Doc.ObjWord.Select()
            EventCancel = True
            DocumentClass.Doc.ClearWordDocumentPreview()

            For Each ndx As TreeNode In trv_temp.Nodes(0).Nodes

                Dim nodemap As cls_TempNodeMap = CType(ndx.Tag, cls_TempNodeMap)

                If nodemap.NodeType = NodeItemType.FOLDER Then
                    For Each nd As TreeNode In ndx.Nodes
                        ' This Exit For leaves only the inner loop, so the outer loop goes on with
                        ' the next top-level node. The Exit For in the Else branch stops the whole
                        ' walk.
                        If LoadTreeResolution(nd) = False Then
                            DocumentClass.Doc.ClearWordDocumentPreview()
                            _OK_Print_Doc = False
                            Exit For

                        End If

                    Next

                Else
                    If LoadTreeResolution(ndx) = False Then
                        _OK_Print_Doc = False
                        DocumentClass.Doc.ClearWordDocumentPreview()
                        Exit For
                    End If
                End If
            Next
        End If
        Return _OK_Print_Doc
    End Function


    ''' <summary>
    ''' Counts red nodes among folder children only. A count of zero sets OK_Print_Document True;
    ''' any other count leaves the field as it was. Callers read OK_Print_Document after the call
    ''' instead of the returned value.
    ''' </summary>
    Private Function Get_Prime_check() As Boolean
        Dim _OK_Print_Doc As Boolean
        Dim i As Integer = 0


        For Each ndx As TreeNode In trv_temp.Nodes(0).Nodes

            Dim nodemap As cls_TempNodeMap = CType(ndx.Tag, cls_TempNodeMap)

            If nodemap.NodeType = NodeItemType.FOLDER Then
                For Each nd As TreeNode In ndx.Nodes
                    If nd.ForeColor = Color.Red Then
                        i += 1
                    End If

                Next

            End If

        Next

        If i = 0 Then
            OK_Print_Document = True
        End If



        Return _OK_Print_Doc
    End Function


    ''' <summary>
    ''' Only DOCUMENT or FORM nodes add preview content. This method uses the first Temp_Node_Data
    ''' row whenever any rows exist, while the renderers need exactly one. Folders and nodes with no
    ''' stored data add nothing and still return True.
    ''' </summary>
    Private Function LoadTreeResolution(ByVal tnode As TreeNode) As Boolean
        Dim bret As Boolean = True
        If Not tnode Is Nothing Then
            If Not tnode.Tag Is Nothing Then
                Dim nodemap As cls_TempNodeMap = CType(tnode.Tag, cls_TempNodeMap)
                If Not nodemap Is Nothing Then
                    If nodemap.NodeType = NodeItemType.DOCUMENT Or nodemap.NodeType = NodeItemType.FORM Then
                        Dim ds_nodedata As DataSet
                        Dim fname As String = Application.StartupPath & "\" & Guid.NewGuid.ToString & ".doc"
                        ws_bll = New WordUtility_BLL
                        ds_nodedata = ws_bll.GetNodeTagData(nodemap.NodeId)
                        If System.IO.File.Exists(fname) Then
                            Try
                                System.IO.File.Delete(fname)
                            Catch ex As Exception
                                fname = Application.StartupPath & "\" & Guid.NewGuid.ToString & ".doc"
                            End Try
                        End If
                        If Not ds_nodedata Is Nothing Then
                            If Not ds_nodedata.Tables("Temp_Node_Data") Is Nothing Then
                                If ds_nodedata.Tables("Temp_Node_Data").Rows.Count > 0 Then
                                    System.IO.File.WriteAllBytes(fname, DataSetCodec.DecompressByte(CType(ds_nodedata.Tables("Temp_Node_Data").Rows(0)("TOD_DOC_CONTE"), Byte())))
                                    DocumentClass.Doc.OpenDocumentPreview(fname)
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If
        Return bret
    End Function

    ''' <summary>
    ''' Renders and stores the node again through LoadTreeResolutiondata, then reads the stored data
    ''' back and previews it. The incoming ds_nodedata and fname are replaced before use, so the
    ''' values a caller passes have no effect.
    ''' </summary>
    Private Function LoadTreeResolutionPreview(ByVal ds_nodedata As DataSet, ByVal fname As String, ByVal nodemap As cls_TempNodeMap) As Boolean
        LoadTreeResolutiondata(nodemap, fname)
        fname = Application.StartupPath & "\" & Guid.NewGuid.ToString & ".doc"
        ws_bll = New WordUtility_BLL
        ds_nodedata = ws_bll.GetNodeTagData(nodemap.NodeId)
        Dim bret As Boolean
        If System.IO.File.Exists(fname) Then
            Try
                System.IO.File.Delete(fname)
            Catch ex As Exception
                fname = Application.StartupPath & "\" & Guid.NewGuid.ToString & ".doc"
            End Try
        End If
        If Not ds_nodedata Is Nothing Then
            If Not ds_nodedata.Tables("Temp_Node_Data") Is Nothing Then
                If ds_nodedata.Tables("Temp_Node_Data").Rows.Count > 0 Then
                    System.IO.File.WriteAllBytes(fname, DataSetCodec.DecompressByte(CType(ds_nodedata.Tables("Temp_Node_Data").Rows(0)("TOD_DOC_CONTE"), Byte())))
                    DocumentClass.Doc.OpenDocumentPreview(fname)
                End If
            End If
        End If
        Return bret
    End Function

    ''' <summary>
    ''' A right-click selects the node first, so the menu handlers can read SelectedNode. The menu
    ''' appears only for DOCUMENT nodes.
    ''' </summary>
    Private Sub trv_temp_NodeMouseClick(sender As Object, e As System.Windows.Forms.TreeNodeMouseClickEventArgs) Handles trv_temp.NodeMouseClick
        If e.Button = MouseButtons.Right Then
            trv_temp.SelectedNode = e.Node
            If Not e.Node Is Nothing Then
                Dim nodemap As cls_TempNodeMap = CType(e.Node.Tag, cls_TempNodeMap)
                If nodemap.NodeType = NodeItemType.DOCUMENT Then
                    ContextMenuStrip1.Show(trv_temp, e.Location)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' The dialog sets msglbl True to confirm. The new node goes after the last child: if the last
    ''' child's OrderID is 4, the new one gets 5; with no children it gets 0. FlagN2 from the dialog
    ''' fills the same field that FIX fills from RNT_ResolutionMaster_ID. On success, LoadTreeaddres
    ''' rebuilds only the structure.
    ''' </summary>
    Private Sub ToolStripMenuItem3_Click(sender As System.Object, e As System.EventArgs) Handles addsubResolution.Click
        Dim tnode As TreeNode = Me.trv_temp.SelectedNode
        If Not tnode Is Nothing Then
            Dim nodemap As cls_TempNodeMap = CType(tnode.Tag, cls_TempNodeMap)
            If Not nodemap Is Nothing Then
                If nodemap.NodeType = NodeItemType.DOCUMENT Then
                    Dim fomr As New frm_SelectResolution
                    fomr.msglbl = False
                    fomr.SendOption()
                    fomr.ShowDialog()
                    If fomr.msglbl = True Then
                        loadtreeobjError = BrasatiaException.BrasatiaException.getNewObject()
                        ws_bll = New WordUtility_BLL
                        ws_bll.Data_TempNodeData.TagName = fomr.tagname
                        ws_bll.Data_TempNodeData.ParentID = nodemap.NodeId
                        If tnode.Nodes.Count > 0 Then
                            Dim nodemaplast As cls_TempNodeMap = CType(tnode.LastNode.Tag, cls_TempNodeMap)
                            If Not nodemaplast Is Nothing Then
                                ws_bll.Data_TempNodeData.OrderID = nodemaplast.OrderID + 1
                            End If
                        Else
                            ws_bll.Data_TempNodeData.OrderID = 0
                        End If

                        ws_bll.Data_TempNodeData.TempMasterID = TemplateIdis

                        ws_bll.Data_TempNodeData.TagType = NodeItemType.DOCUMENT

                        ws_bll.Data_TempNodeData.FlagN2 = fomr.FlagN2

                        ws_bll.AddTempNodeData()
                        If ws_bll.InsertTemplateNode(loadtreeobjError) Then
                            LoadTreeaddres()
                        Else
                            MessageBox.Show(loadtreeobjError.DatabaseError, MsgboxTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End If
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' The confirmation defaults to No. Changes are queued in this order: the delete flag for the
    ''' node, then the order changes for the following siblings through fixsiblingnode. After that,
    ''' InsertTemplateNode runs on the same ws_bll that FIX wrote into. On success, a full LoadTree
    ''' renders the tree again and the root is selected.
    ''' </summary>
    Private Sub DeleteResolutionToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles DeleteResolutionToolStripMenuItem.Click

        Dim rest As DialogResult = MessageBox.Show("Are you sure, You want to delete Resolution ?", MsgboxTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
        If rest = Windows.Forms.DialogResult.Yes Then
            Dim tnode As TreeNode = Me.trv_temp.SelectedNode
            If Not tnode Is Nothing Then
                Dim nodemap As cls_TempNodeMap = CType(tnode.Tag, cls_TempNodeMap)
                If Not nodemap Is Nothing Then

                    loadtreeobjError = BrasatiaException.BrasatiaException.getNewObject()
                    ws_bll = New WordUtility_BLL
                    ws_bll.Data_TempNodeData.DelFlag = 1
                    ws_bll.Data_TempNodeData.ID = nodemap.NodeId
                    ws_bll.AddTempNodeData()

                    ' Passing NextNode means the deleted node itself is not reordered. A last
                    ' child has no NextNode, so nothing more is queued.
                    fixsiblingnode(tnode.NextNode)

                    If ws_bll.InsertTemplateNode(loadtreeobjError) Then
                        LoadTree()
                        Me.trv_temp.SelectedNode = Me.trv_temp.Nodes.Item(0)
                    Else
                        MessageBox.Show(loadtreeobjError.DatabaseError, MsgboxTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' The last child is moved by minus 1; every other node is moved by minus 1 and the walk
    ''' continues to its next sibling. Example: following siblings with OrderIDs 5, 6 and 7 are
    ''' queued with 4, 5 and 6. The recursion is as deep as the number of following siblings.
    ''' </summary>
    Private Sub fixsiblingnode(ByVal tnode As TreeNode)
        If Not tnode Is Nothing Then
            Dim pnode As TreeNode = tnode.Parent
            If Not pnode Is Nothing Then
                If pnode.Nodes.Count > 0 Then
                    Dim LastNodemap As cls_TempNodeMap = CType(pnode.LastNode.Tag, cls_TempNodeMap)
                    Dim Nodemap As cls_TempNodeMap = CType(tnode.Tag, cls_TempNodeMap)

                    If Not LastNodemap Is Nothing Then
                        If Not Nodemap Is Nothing Then
                            If Nodemap.NodeId = LastNodemap.NodeId Then
                                FIX(Nodemap.NodeId, Nodemap.OrderID - 1)
                            Else
                                FIX(Nodemap.NodeId, Nodemap.OrderID - 1)
                                fixsiblingnode(tnode.NextNode)
                            End If
                        End If
                    End If
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Copies the stored row from ds_temp with only OrderID changed, and queues it through
    ''' ws_bll.AddTempNodeData; nothing is written until InsertTemplateNode. The parent is copied
    ''' from TND_PARENT, so the node keeps its parent. An id not found in ds_temp queues nothing.
    ''' ws_bll must already hold an instance.
    ''' </summary>
    Private Sub FIX(ByVal tnodeid As Integer, ByVal OrderID As Integer)
        If Not ds_temp Is Nothing Then
            If Not ds_temp.Tables("Temp_Node_Master") Is Nothing Then
                Dim rowv() As DataRow = ds_temp.Tables("Temp_Node_Master").Select("TND_ID = " & tnodeid)
                If rowv.Length > 0 Then
                    ws_bll.Data_TempNodeData.TagName = GetDBStr(rowv(0)("TND_NAME"))
                    ws_bll.Data_TempNodeData.TagDesc = GetDBStr(rowv(0)("TND_DESC"))
                    ws_bll.Data_TempNodeData.ParentID = CLng(GetDBInt(rowv(0)("TND_PARENT")))
                    ws_bll.Data_TempNodeData.TempMasterID = CLng(GetDBInt(rowv(0)("TMT_ID")))
                    ws_bll.Data_TempNodeData.TagType = GetDBInt(rowv(0)("TND_TYPE"))
                    ws_bll.Data_TempNodeData.OrderID = OrderID
                    ws_bll.Data_TempNodeData.ID = tnodeid
                    ws_bll.Data_TempNodeData.FlagN1 = CInt(GetDBInt(rowv(0)("TND_FLAG_N1")))
                    ws_bll.Data_TempNodeData.FlagN2 = CInt(GetDBInt(rowv(0)("RNT_ResolutionMaster_ID")))

                    ws_bll.AddTempNodeData()
                End If
            End If
        End If

    End Sub
    ''' <summary>
    ''' The target is SelectedNode, which DragOver keeps on the node under the cursor. Only a FOLDER
    ''' or DOCUMENT dropped on a FOLDER or TITLE goes ahead. The dragged node takes the target's
    ''' OrderID, and fixsiblings shifts the target and its later siblings. FIX copies the existing
    ''' TND_PARENT, so the stored parent of the dragged node stays the same; only the order changes.
    ''' </summary>
    Private Sub trv_temp_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles trv_temp.DragDrop

        ' Check that the data being dragged is of the correct type.
        If Not e.Data.GetDataPresent("System.Windows.Forms.TreeNode",
        False) Then Return

        ' Get the TreeView raising the event (incase multiple on form).
        Dim selectedTreeview As TreeView = CType(sender, TreeView)
        ' The node being dragged.
        Dim draggedNode As TreeNode = CType(e.Data.GetData(
        "System.Windows.Forms.TreeNode"), TreeNode)

        ' The node being dragged onto (target).
        Dim targetNode As TreeNode = selectedTreeview.SelectedNode

        If Not targetNode Is Nothing Then
            Dim tagnodemap As cls_TempNodeMap = CType(targetNode.Tag, cls_TempNodeMap)
            Dim draggedNodemap As cls_TempNodeMap = CType(draggedNode.Tag, cls_TempNodeMap)
            If tagnodemap Is Nothing = False And draggedNodemap Is Nothing = False Then
                If (tagnodemap.NodeType = NodeItemType.FOLDER And draggedNodemap.NodeType = NodeItemType.FOLDER) Or (tagnodemap.NodeType = NodeItemType.FOLDER And draggedNodemap.NodeType = NodeItemType.DOCUMENT) Or (tagnodemap.NodeType = NodeItemType.TITLE And draggedNodemap.NodeType = NodeItemType.FOLDER) Or (tagnodemap.NodeType = NodeItemType.TITLE And draggedNodemap.NodeType = NodeItemType.DOCUMENT) Then
                    ' The node is removed from the view before the store is updated. On success,
                    ' LoadTree replaces the whole tree anyway.
                    Dim draggedParent As TreeNode = draggedNode.Parent
                    Dim draggedIndex As Integer = draggedNode.Index
                    draggedNode.Remove()
                    loadtreeobjError = BrasatiaException.BrasatiaException.getNewObject()
                    ws_bll = New WordUtility_BLL
                    FIX(draggedNodemap.NodeId, tagnodemap.OrderID)
                    fixsiblings(targetNode)
                    Dim rl As Boolean = ws_bll.InsertTemplateNode(loadtreeobjError)
                    If rl = True Then
                        LoadTree()
                    Else
                        If draggedParent Is Nothing Then
                            selectedTreeview.Nodes.Insert(draggedIndex, draggedNode)
                        Else
                            draggedParent.Nodes.Insert(draggedIndex, draggedNode)
                        End If
                        MessageBox.Show(loadtreeobjError.DatabaseError, MsgboxTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Error)
                    End If


                End If

            End If

        End If

    End Sub

    ''' <summary>
    ''' The target and its later siblings are shifted: the last one by plus 1, every other one by
    ''' plus 1. Example: a target with OrderID 3, followed by 4 and then a last sibling with 5, is
    ''' queued as 4, 5 and 6.
    ''' </summary>
    Private Sub fixsiblings(ByVal tnode As TreeNode)
        If Not tnode Is Nothing Then
            Dim pnode As TreeNode = tnode.Parent
            If Not pnode Is Nothing Then
                If pnode.Nodes.Count > 0 Then
                    Dim LastNodemap As cls_TempNodeMap = CType(pnode.LastNode.Tag, cls_TempNodeMap)
                    Dim Nodemap As cls_TempNodeMap = CType(tnode.Tag, cls_TempNodeMap)

                    If Not LastNodemap Is Nothing Then
                        If Not Nodemap Is Nothing Then
                            If Nodemap.NodeId = LastNodemap.NodeId Then
                                FIX(Nodemap.NodeId, Nodemap.OrderID + 1)
                            Else
                                FIX(Nodemap.NodeId, Nodemap.OrderID + 1)
                                fixsiblings(tnode.NextNode)
                            End If
                        End If
                    End If
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' DoDragDrop blocks until the drop finishes or is cancelled, so DragDrop and its LoadTree have
    ''' completed before the host document is cleared and the root is selected. EventCancel blocks a
    ''' second drag during that time.
    ''' </summary>
    Private Sub trv_temp_ItemDrag(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemDragEventArgs) Handles trv_temp.ItemDrag

        ' Set the drag node and initiate the DragDrop.
        If EventCancel = False Then
            EventCancel = True
            Dim okk As DragDropEffects = DoDragDrop(e.Item, DragDropEffects.Move)
            If Not Doc Is Nothing Then
                Doc.ClearWordDocument()
            End If
            Me.trv_temp.SelectedNode = trv_temp.Nodes(0)
            EventCancel = False
        End If
    End Sub

    Private Sub trv_temp_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles trv_temp.DragEnter
        ' See if the data being dragged over has the correct format.

        If e.Data.GetDataPresent("System.Windows.Forms.TreeNode", False) Then
            ' Allow the data to be moved here.
            e.Effect = DragDropEffects.Move
        Else
            ' Do not allow the data to be dropped here.
            e.Effect = DragDropEffects.None
        End If
    End Sub

    ''' <summary>
    ''' Screen coordinates are converted to client coordinates, and SelectedNode follows the cursor
    ''' so DragDrop can read the target. The parent walk returns None when the dragged node is the
    ''' target or one of its ancestors, so a node cannot be dropped onto its own descendants. The
    ''' walk runs only when the node under the cursor changes. Over an empty area the target is
    ''' Nothing and the effect is Move, but DragDrop then does nothing.
    ''' </summary>
    Private Sub trv_temp_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles trv_temp.DragOver
        ' Check that the data being dragged is of the correct type.
        If Not (e.Data.GetDataPresent("System.Windows.Forms.TreeNode", False)) Then
            Return
        End If

        ' Get the TreeView raising the event (in case multiple on form).
        Dim selectedTreeview As TreeView = CType(sender, TreeView)

        ' Identify the current TreeNode position on the TreeView.
        Dim point As Point = CType(sender, TreeView).PointToClient(New Point(e.X, e.Y))
        Dim targetNode As TreeNode = selectedTreeview.GetNodeAt(point)

        ' If the mouse is not still over the same TreeNode, update the SelectedNode property.
        If selectedTreeview.SelectedNode IsNot targetNode Then
            selectedTreeview.SelectedNode = targetNode
            ' Set a variable to the TreeNode being dragged.
            Dim draggedNode As TreeNode = CType(e.Data.GetData("System.Windows.Forms.TreeNode"), TreeNode)

            ' Verify that the targetNode is a valid drop point.
            While Not targetNode Is Nothing
                ' If the targetNode is in the draggedNode's parent chain or 
                ' the targetNode is the draggedNode, set the target to None.
                If targetNode Is draggedNode Then
                    e.Effect = DragDropEffects.None
                    Return
                End If
                targetNode = targetNode.Parent
            End While
        End If

        ' If the targetNode is a valid drop point, allow the data to be moved here.
        e.Effect = DragDropEffects.Move
    End Sub

    ''' <summary>
    ''' Restores the DockingWindow style, then reopens the list form for the same meeting. A new one
    ''' is created when the variable is Nothing or disposed; a live form is left as it is.
    ''' </summary>
    Private Sub frm_PanelleftADDRESS_FormClosing1(sender As System.Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim Doc_frm_BoardMeeting As frm_BoardMeeting, Doc_frm_ExtractMinutBM As frm_ExtractMinutBM
        Try
            If Not dock_main.DockPanel1.DocumentStyle = WeifenLuo.WinFormsUI.DocumentStyles.DockingWindow Then
                dock_main.DockPanel1.DocumentStyle = WeifenLuo.WinFormsUI.DocumentStyles.DockingWindow
            End If
        Catch ex As Exception

        End Try


        If (FileTypeis = enumFileToCreate.BOARD_MEETING) Then
            If Doc_frm_BoardMeeting Is Nothing Then
                Doc_frm_BoardMeeting = New frm_BoardMeeting
                Doc_frm_BoardMeeting.MdiParent = dock_main
                Doc_frm_BoardMeeting.Sendoption(BoardMeetingMasterIdis)
                Doc_frm_BoardMeeting.Show()
            Else
                If Doc_frm_BoardMeeting.IsDisposed Then
                    Doc_frm_BoardMeeting = New frm_BoardMeeting
                    Doc_frm_BoardMeeting.MdiParent = dock_main
                    Doc_frm_BoardMeeting.Sendoption(BoardMeetingMasterIdis)
                    Doc_frm_BoardMeeting.Show()
                End If
            End If
        ElseIf (FileTypeis = enumFileToCreate.EXTRACT_OF_MINUTES) Then

            If Doc_frm_ExtractMinutBM Is Nothing Then
                Doc_frm_ExtractMinutBM = New frm_ExtractMinutBM
                Doc_frm_ExtractMinutBM.MdiParent = dock_main
                Doc_frm_ExtractMinutBM.Sendoption(BoardMeetingMasterIdis)
                Doc_frm_ExtractMinutBM.Show()
            Else
                If Doc_frm_ExtractMinutBM.IsDisposed Then
                    Doc_frm_ExtractMinutBM = New frm_ExtractMinutBM
                    Doc_frm_ExtractMinutBM.MdiParent = dock_main
                    Doc_frm_ExtractMinutBM.Sendoption(BoardMeetingMasterIdis)
                    Doc_frm_ExtractMinutBM.Show()
                End If
            End If

        End If


    End Sub

    ''' <summary>
    ''' When nodes are pending, the user must confirm. The default file name is the root's Name,
    ''' which is TMT_NAME without " Period Ended on ". Both the Word save and the PDF export act on
    ''' the document currently in the host. Errors are swallowed, so a failed save or export shows
    ''' nothing.
    ''' </summary>
    Private Sub btn_print_Click(sender As System.Object, e As System.EventArgs) Handles btn_print.Click
        Dim ok As Boolean = Get_Prime_check()
        If OK_Print_Document = False Then
            Dim messres As DialogResult = MessageBox.Show("Some Pending document is there do you want to print anyway ?", MsgboxTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
            If messres = Windows.Forms.DialogResult.No Then Exit Sub
        End If


        Dim fileDialog As New SaveFileDialog

        If rbn_word.Checked = True Then
            fileDialog.Title = "Select a file"
            fileDialog.Filter = "Ms-Word 1997-2003|*.doc"
            fileDialog.FileName = trv_temp.Nodes(0).Name & ".doc"
            If fileDialog.ShowDialog = Windows.Forms.DialogResult.OK Then

                Try
                    Dim oTemp As Object = System.Type.Missing

                    DocumentClass.Doc.ObjWord.Save(fileDialog.FileName, False, oTemp, oTemp)
                    System.Diagnostics.Process.Start(fileDialog.FileName)
                Catch ex As Exception
                End Try
            End If
        Else
            fileDialog.Title = "Select a file"
            fileDialog.Filter = "PDF Files (*.pdf)|*.pdf"
            fileDialog.FileName = trv_temp.Nodes(0).Name & ".pdf"
            If fileDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
                Try
                    If Not chk_sign.Checked Then
                        Dim [optional] As Object = System.Type.Missing
                        Dim wdoc As Microsoft.Office.Interop.Word.Document = DocumentClass.Doc.ObjWord.ActiveDocument
                        Dim oMissing As Object = System.Type.Missing
                        Dim PdfOutputFilename As Object = System.Reflection.Missing.Value
                        Dim ouFilename As Object = fileDialog.FileName
                        Dim Quality As Microsoft.Office.Interop.Word.WdExportFormat = 17
                        wdoc.ExportAsFixedFormat(ouFilename, Quality, False, Microsoft.Office.Interop.Word.WdExportOptimizeFor.wdExportOptimizeForOnScreen, Microsoft.Office.Interop.Word.WdExportRange.wdExportAllDocument, 0, 0, Microsoft.Office.Interop.Word.WdExportItem.wdExportDocumentContent, False, True, Microsoft.Office.Interop.Word.WdExportCreateBookmarks.wdExportCreateWordBookmarks, True, False, False, [optional])
                        System.Diagnostics.Process.Start(fileDialog.FileName)
                    Else

                        ' For a signed copy, the document is exported to a temporary PDF in the
                        ' startup folder, and frm_PdfSign reads that file and writes the chosen
                        ' one. The result is opened only if IsProcessdone is True and the file
                        ' exists.
                        Dim pdfdoc As String = Application.StartupPath & "\" & Guid.NewGuid.ToString & ".pdf"
                        Try
                            If System.IO.File.Exists(pdfdoc) Then
                                Try
                                    System.IO.File.Delete(pdfdoc)
                                Catch ex As Exception
                                    pdfdoc = Application.StartupPath & "\" & Guid.NewGuid.ToString & ".pdf"
                                End Try
                            End If
                            Dim [optional] As Object = System.Type.Missing
                            Dim wdoc As Microsoft.Office.Interop.Word.Document = DocumentClass.Doc.ObjWord.ActiveDocument
                            Dim oMissing As Object = System.Type.Missing
                            Dim PdfOutputFilename As Object = System.Reflection.Missing.Value
                            Dim ouFilename As Object = pdfdoc
                            Dim Quality As Microsoft.Office.Interop.Word.WdExportFormat = 17
                            wdoc.ExportAsFixedFormat(ouFilename, Quality, False, Microsoft.Office.Interop.Word.WdExportOptimizeFor.wdExportOptimizeForOnScreen, Microsoft.Office.Interop.Word.WdExportRange.wdExportAllDocument, 0, 0, Microsoft.Office.Interop.Word.WdExportItem.wdExportDocumentContent, False, True, Microsoft.Office.Interop.Word.WdExportCreateBookmarks.wdExportCreateWordBookmarks, True, False, False, [optional])

                            Dim pdfm As New SignPDFNew.frm_PdfSign
                            pdfm.SendOption(pdfdoc, fileDialog.FileName, 0)
                            pdfm.ShowDialog
                            If pdfm.IsProcessdone = True Then
                                If System.IO.File.Exists(fileDialog.FileName) Then
                                    System.Diagnostics.Process.Start(fileDialog.FileName)
                                End If

                            End If
                            pdfm.Dispose()
                        Catch ex As Exception
                        End Try

                    End If

                Catch ex As Exception
                End Try
            End If
        End If
    End Sub
    ''' <summary>
    ''' Signing can be chosen only for PDF. The designer starts with Word checked and the checkbox
    ''' disabled.
    ''' </summary>
    Private Sub rbn_PDF_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rbn_PDF.CheckedChanged
        If rbn_PDF.Checked = True Then
            chk_sign.Enabled = True
        Else
            chk_sign.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Saving runs only when no node is red. The host preview is saved to a temporary .doc, copied
    ''' and compressed. When the output table has a row, its pk_op_id is set as ID so the saved
    ''' output is addressed; otherwise no ID is given. The record is stored under the meeting id. If
    ''' ds_data or the output table is missing, nothing is saved and no message appears.
    ''' </summary>
    Private Sub btn_save_Click(sender As System.Object, e As System.EventArgs) Handles btn_save.Click
        Dim ok As Boolean = Get_Prime_check()
        If OK_Print_Document = True Then
            Dim pdfdoc As String = Application.StartupPath & "\" & Guid.NewGuid.ToString & ".doc"
            Dim Filepath As String
            If System.IO.File.Exists(pdfdoc) Then
                Try
                    System.IO.File.Delete(pdfdoc)
                Catch ex As Exception
                    pdfdoc = Application.StartupPath & "\" & Guid.NewGuid.ToString & ".doc"
                End Try
            End If

            DocumentClass.Doc.SaveDocumentResolutionMasterPreview(pdfdoc)

            Filepath = Application.StartupPath & "\" & Guid.NewGuid.ToString & ".doc"
            Dim bm_bll As WordUtility_BLL
            If System.IO.File.Exists(pdfdoc) Then
                If System.IO.File.Exists(Filepath) Then
                    Filepath = Application.StartupPath & "\" & Guid.NewGuid.ToString & ".doc"
                End If
                System.IO.File.Copy(pdfdoc, Filepath)
                bm_bll = New WordUtility_BLL
                If Not ds_data Is Nothing Then
                    If Not ds_data.Tables(SqlConStr_Outputtable) Is Nothing Then
                        If ds_data.Tables(SqlConStr_Outputtable).Rows.Count > 0 Then
                            bm_bll.Data_NodeTagData.ID = CLng(GetDBInt(ds_data.Tables(SqlConStr_Outputtable).Rows(0)("pk_op_id")))
                            bm_bll.Data_NodeTagData.TagData = DataSetCodec.CompressByte(System.IO.File.ReadAllBytes(Filepath))
                            bm_bll.Data_NodeTagData.TempNodeDataId = BoardMeetingMasterIdis
                            bm_bll.AddNodeTagData()
                            Dim rbl As Boolean = bm_bll.InsertNodeTagDataComp(loadtreeobjError, DbConstring)

                            If rbl = True Then
                                MessageBox.Show("Document Saved !", MsgboxTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Else
                                MessageBox.Show(loadtreeobjError.DatabaseError(), MsgboxTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
                            End If
                        Else
                            bm_bll.Data_NodeTagData.TagData = DataSetCodec.CompressByte(System.IO.File.ReadAllBytes(Filepath))
                            bm_bll.Data_NodeTagData.TempNodeDataId = BoardMeetingMasterIdis
                            bm_bll.AddNodeTagData()
                            Dim rbl As Boolean = bm_bll.InsertNodeTagDataComp(loadtreeobjError, DbConstring)
                            If rbl = True Then
                                MessageBox.Show("Document Saved !", MsgboxTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Else
                                MessageBox.Show(loadtreeobjError.DatabaseError(), MsgboxTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
                            End If
                        End If

                    End If
                End If
            End If
        Else
            MessageBox.Show("This Action can only perform if you go for New Document", MsgboxTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub
    ''' <summary>
    ''' Only REG_ADD_BLD_FLAT_NO_ROO is handled; any other value returns "". The row is the one
    ''' whose CMM_CD matches the first WIN_App row's WAP_CMM_CODE, so WIN_App must have a row.
    ''' Non-blank parts are each followed by ", ", state and country are always added, and a
    ''' non-blank pincode follows "- ". Example: "B", blank, "L", "T", state "S", country "C" and
    ''' pin "P" give "B, L, T, S, C- P".
    ''' </summary>
    Private Function GetCompanyDetail(ByVal dno As String) As String
        Dim ustr As String = ""
        Select Case dno
            Case enumCompanyMaster.REG_ADD_BLD_FLAT_NO_ROO
                If Not ds_datacom Is Nothing Then
                    If Not ds_datacom.Tables("Company_Master") Is Nothing Then
                        If ds_datacom.Tables("Company_Master").Rows.Count > 0 Then
                            Dim rowv() As DataRow = ds_datacom.Tables("Company_Master").Select("CMM_CD = " & ds_datacom.Tables("WIN_App").Rows(0)("WAP_CMM_CODE"))
                            If rowv.Length > 0 Then
                                Dim str As String = ""
                                If GetDBStr(rowv(0)("CMM_ADD_BLD_FLAT_NO_ROO")).Trim.Length > 0 Then
                                    str = GetDBStr(rowv(0)("CMM_ADD_BLD_FLAT_NO_ROO")).Trim() & ", "
                                End If
                                If GetDBStr(rowv(0)("CMM_ADD_ROAD_STREET_NAME")).Trim.Length > 0 Then
                                    str = str & GetDBStr(rowv(0)("CMM_ADD_ROAD_STREET_NAME")).Trim() & ", "
                                End If
                                If GetDBStr(rowv(0)("CMM_ADD_LOCA_NAME")).Trim.Length > 0 Then
                                    str = str & GetDBStr(rowv(0)("CMM_ADD_LOCA_NAME")).Trim() & ", "
                                End If
                                If GetDBStr(rowv(0)("CMM_ADD_CITY_TOWN_DISTRICT")).Trim.Length > 0 Then
                                    str = str & GetDBStr(rowv(0)("CMM_ADD_CITY_TOWN_DISTRICT")).Trim() & ", "
                                End If
                                str = str & objother.StateDesc(CInt(GetDBInt(rowv(0)("CMM_ADD_STA_CODE")))).Trim() & ", "
                                str = str & objother.CountryDesc(CInt(GetDBInt(rowv(0)("CMM_ADD_CNT_CODE")))).Trim()
                                If str.Trim.Length > 0 Then
                                    If GetDBStr(rowv(0)("CMM_ADD_PINCODE")).Trim.Length > 0 Then
                                        str = str & "- " & GetDBStr(rowv(0)("CMM_ADD_PINCODE")).Trim()
                                    End If
                                End If

                                ustr = str
                            End If
                        End If
                    End If
                End If
        End Select
        Return ustr
    End Function

    ''' <summary>
    ''' Load only starts Timer1, which has a 1000 ms interval, so Load returns before any document
    ''' is built.
    ''' </summary>
    Private Sub frm_PanelleftBM_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        Timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' The timer is disabled first, so this runs once. With no saved output row, LoadTree renders
    ''' everything and the preview is built. With a saved row, the stored output is opened through
    ''' OpenDocumentBMPreview and nothing is rendered. The tree then stays as LoadTreeOnly built it,
    ''' with no red nodes, so Get_Prime_check allows printing and saving.
    ''' </summary>
    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
        If Not ds_data Is Nothing Then
            If Not ds_data.Tables(SqlConStr_Outputtable) Is Nothing Then
                If ds_data.Tables(SqlConStr_Outputtable).Rows.Count = 0 Then
                    LoadTree()
                    Dim ok As Boolean = CheckAllSavedDocument()
                Else
                    Dim pdfdoc As String = Application.StartupPath & "\" & Guid.NewGuid.ToString & ".doc"
                    Try
                        If System.IO.File.Exists(pdfdoc) Then
                            Try
                                System.IO.File.Delete(pdfdoc)
                            Catch ex As Exception
                                pdfdoc = Application.StartupPath & "\" & Guid.NewGuid.ToString & ".doc"
                            End Try
                        End If
                    Catch ex As Exception
                    End Try
                    System.IO.File.WriteAllBytes(pdfdoc, DataSetCodec.DecompressByte(CType(ds_data.Tables(SqlConStr_Outputtable).Rows(0)("TOD_DOC_CONTE"), Byte())))
                    DocumentClass.Doc.OpenDocumentBMPreview(pdfdoc)
                End If
            End If
        End If
    End Sub

    Private Sub trv_temp_DoubleClick(sender As System.Object, e As System.EventArgs) Handles trv_temp.DoubleClick
    End Sub

    ''' <summary>
    ''' Only red nodes are rendered again, and only when exactly one Temp_Node_Data row exists. On
    ''' success, the new text is stored, the node turns black and the preview is rebuilt. When the
    ''' replacement fails, the node stays red.
    ''' </summary>
    Private Sub trv_temp_NodeMouseDoubleClick(sender As Object, e As System.Windows.Forms.TreeNodeMouseClickEventArgs) Handles trv_temp.NodeMouseDoubleClick
        Dim Treenode As TreeNode = e.Node
        If Not Treenode Is Nothing Then
            If Treenode.ForeColor = Color.Red Then
                Dim nodemap As cls_TempNodeMap = CType(Treenode.Tag, cls_TempNodeMap)
                If Not DocumentClass.Doc Is Nothing Then
                    ws_bll = New WordUtility_BLL
                    ' This local ds_data hides the meeting data field inside this handler only.
                    Dim ds_data As DataSet = ws_bll.GetNodeTagData(nodemap.NodeId)
                    If Not ds_data Is Nothing Then
                        If Not ds_data.Tables("Temp_Node_Data") Is Nothing Then
                            If ds_data.Tables("Temp_Node_Data").Rows.Count = 1 Then
                                Dim fpb As String = Application.StartupPath & "\" & Guid.NewGuid.ToString & ".doc"
                                Dim fpboi As String = Application.StartupPath & "\" & Guid.NewGuid.ToString & ".doc"
                                Try
                                    If System.IO.File.Exists(fpb) Then
                                        Try
                                            System.IO.File.Delete(fpb)
                                        Catch ex As Exception
                                            fpb = Application.StartupPath & "\" & Guid.NewGuid.ToString & ".doc"
                                        End Try
                                    End If
                                Catch ex As Exception
                                End Try

                                If LoadTreeResolutiondata1(nodemap.ResolutinMasterID, fpb) Then
                                    DocumentClass.Doc.SaveDocumentResolutionMaster(fpb)
                                    If System.IO.File.Exists(fpb) Then
                                        If System.IO.File.Exists(fpboi) Then
                                            fpboi = Application.StartupPath & "\" & Guid.NewGuid.ToString & ".doc"
                                        End If
                                        System.IO.File.Copy(fpb, fpboi)
                                        ws_bll = New WordUtility_BLL
                                        ws_bll.Data_NodeTagData.TagData = DataSetCodec.CompressByte(System.IO.File.ReadAllBytes(fpboi))
                                        ws_bll.Data_NodeTagData.TempNodeDataId = nodemap.NodeId
                                        ws_bll.AddNodeTagData()
                                        ws_bll.InsertNodeTagData(loadtreeobjError)

                                        Treenode.ForeColor = Color.Black
                                        Dim ofinish As Boolean = CheckAllSavedDocument()
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Renders any DOCUMENT node again, whatever its colour. Temp_Node_Data must exist but may be
    ''' empty. When it has a row, that row's TND_ID is set as ID; otherwise no ID is given. After
    ''' a successful store, the node turns black and the preview is rebuilt; otherwise the error is shown.
    ''' </summary>
    Private Sub RefreshResolutionToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles RefreshResolutionToolStripMenuItem.Click
        Dim tnode As TreeNode = Me.trv_temp.SelectedNode
        If Not tnode Is Nothing Then
            Dim nodemap As cls_TempNodeMap = CType(tnode.Tag, cls_TempNodeMap)
            If nodemap.NodeType = NodeItemType.DOCUMENT AndAlso Not DocumentClass.Doc Is Nothing Then
                ws_bll = New WordUtility_BLL
                Dim ds_nodedata As DataSet = ws_bll.GetNodeTagData(nodemap.NodeId)
                If Not ds_nodedata Is Nothing Then
                    If Not ds_nodedata.Tables("Temp_Node_Data") Is Nothing Then
                        Dim fpb As String = Application.StartupPath & "\" & Guid.NewGuid.ToString & ".doc"
                        Dim fpboi As String = Application.StartupPath & "\" & Guid.NewGuid.ToString & ".doc"
                        Try
                            If System.IO.File.Exists(fpb) Then
                                Try
                                    System.IO.File.Delete(fpb)
                                Catch ex As Exception
                                    fpb = Application.StartupPath & "\" & Guid.NewGuid.ToString & ".doc"
                                End Try
                            End If
                        Catch ex As Exception
                        End Try
                        If LoadTreeResolutiondata1(nodemap.ResolutinMasterID, fpb) Then
                            DocumentClass.Doc.SaveDocumentResolutionMaster(fpb)
                            If System.IO.File.Exists(fpb) Then
                                If System.IO.File.Exists(fpboi) Then
                                    fpboi = Application.StartupPath & "\" & Guid.NewGuid.ToString & ".doc"
                                End If
                                System.IO.File.Copy(fpb, fpboi)
                                ws_bll = New WordUtility_BLL
                                If ds_nodedata.Tables("Temp_Node_Data").Rows.Count > 0 Then
                                    ws_bll.Data_NodeTagData.ID = CLng(GetDBInt(ds_nodedata.Tables("Temp_Node_Data").Rows(0)("TND_ID")))
                                End If
                                ws_bll.Data_NodeTagData.TagData = DataSetCodec.CompressByte(System.IO.File.ReadAllBytes(fpboi))
                                ws_bll.Data_NodeTagData.TempNodeDataId = nodemap.NodeId
                                ws_bll.AddNodeTagData()
                                Dim rbl As Boolean = ws_bll.InsertNodeTagData(loadtreeobjError)
                                If rbl = True Then
                                    tnode.ForeColor = Color.Black
                                    CheckAllSavedDocument()
                                Else
                                    MessageBox.Show(loadtreeobjError.DatabaseError, MsgboxTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If
    End Sub
End Class
