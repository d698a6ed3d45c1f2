Imports W23ACBLL
Partial Public Class frm_ExtractMinutBM
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Master board-meeting data set, reloaded by InsertTemplateForMinutes for vMasterBDID and
    ''' vMasterSV. Its rows decide which nodes are staged for the template.
    ''' </summary>
    Private da_Master As DataSet
    ''' <summary>
    ''' Node data set read by vHeaderExtra. When it or its table is Nothing, every header comes back
    ''' as an empty string.
    ''' </summary>
    Private ds_Node As DataSet
    ''' <summary>
    ''' A new instance is created before each use. GetTemplateBDID releases it right after its
    ''' single call, but in InsertTemplateForMinutes the same instance must live from the first
    ''' staged node to InsertTemplateNodeBM.
    ''' </summary>
    Private objwordBLL As WordUtility_BLL
    ''' <summary>
    ''' Board-meeting ID tested by cmdCreateD_Click and used as the lookup key for both the template
    ''' and the master data.
    ''' </summary>
    Private vMasterBDID As Integer
    ''' <summary>
    ''' Wait form shown while the template is found or built. It is disposed on both outcomes of the
    ''' template check.
    ''' </summary>
    Private fwait As frm_wait
    Private objBM_Word As BoardMeeting_Word_BLL
    ''' <summary>
    ''' Rebuilt on each create click from the checked list items, then handed to the left panel.
    ''' </summary>
    Private htMNTemplateID As Hashtable

    Private Delegate Sub NoParamDelegate()

    ''' <summary>
    ''' Filters the node table by vNode2 and returns the trimmed header of the first matching row.
    ''' If the data set, the table or any match is missing, it returns an empty string, and extra
    ''' matches are ignored.
    ''' </summary>
    Private Function vHeaderExtra(ByVal vNode2 As Integer) As String
        Dim result As String = ""
        If Not ds_Node Is Nothing Then
            If Not ds_Node.Tables(GetPara(916318)) Is Nothing Then
                Dim ListRowNode() As DataRow = ds_Node.Tables(GetPara(916318)).Select(GetPara(739144) & vNode2)
                If ListRowNode.Length > 0 Then
                    result = GetStringValue(ListRowNode(0)(GetPara(916345))).Trim()
                End If
            End If
        End If
        Return result
    End Function
    ''' <summary>
    ''' Stages one node per master row under the template's GR_BM root, then writes all staged nodes
    ''' in one InsertTemplateNodeBM call. Root children not covered by any master row are staged
    ''' again with NoDelete.
    ''' </summary>
    Private Function InsertTemplateForMinutes(ByVal idTemplate As Integer) As Integer
        Dim ds_CNTempCenter As DataSet
        objwordBLL = New WordUtility_BLL
        ds_CNTempCenter = objwordBLL.GetTemplate(idTemplate)
        objwordBLL = Nothing
        objBM_Word = New BoardMeeting_Word_BLL
        objException = BrasatiaException.BrasatiaException.getNewObject
        da_Master = objBM_Word.GetBD_Data(objException, vMasterBDID, vMasterSV)
        objBM_Word = Nothing
        ' Stays 0 if the template, its table, the root row or the master table is missing, or if
        ' the insert fails. Callers read 0 as "no template built".
        Dim vSV As Integer = 0
        If Not ds_CNTempCenter Is Nothing Then
            If Not ds_CNTempCenter.Tables(GetPara(917998)) Is Nothing Then
                ' Only the first root row of type GR_BM becomes the parent of every staged node.
                Dim ListRowNodeRoot() As DataRow = ds_CNTempCenter.Tables(GetPara(917998)).Select(GetPara(918100) & CInt(CNodeType.GR_BM))
                If ListRowNodeRoot.Length > 0 Then
                    Dim iNewNodeID As Integer = 0
                    ' Records each master-row key already staged, with the same string as key and
                    ' value. Repeated keys are added once, and the cleanup loop below uses this
                    ' set to skip covered children.
                    Dim ht_NK_ID As New Hashtable
                    objException = BrasatiaException.BrasatiaException.getNewObject
                    objwordBLL = New WordUtility_BLL
                    If Not da_Master Is Nothing Then
                        If Not da_Master.Tables(GetPara(916379)) Is Nothing Then
                            Dim ListParrentT12 As DataRow
                            Dim ListRowNode() As DataRow
                            Dim iNode As Integer
                            ' An empty filter selects every master row, sorted by the given
                            ' column, so nodes are staged in that order.
                            Dim ListRowRoot() As DataRow = da_Master.Tables(GetPara(916379)).Select("", GetPara(918121))
                            For iNode = 0 To ListRowRoot.Length - 1
                                ListParrentT12 = ListRowRoot(iNode)
                                ' Looks for an existing node item under the root that matches this
                                ' master row's key.
                                ListRowNode = ds_CNTempCenter.Tables(GetPara(917998)).Select(GetPara(918142) & GetStringValueFromObject(ListParrentT12(GetPara(918161)), ConStr.StrZero) _
                                                                                          & GetPara(918186) & GetStringValueFromObject(ListRowNodeRoot(0)(GetPara(220813)), ConStr.StrZero) _
                                                                                          & GetPara(918219) & NodeItemType.Node)
                                If ListRowNode.Length > 0 Then 'Node secreará
                                    ' Counted on both branches, so every master row counts toward
                                    ' the check before the final insert.
                                    iNewNodeID += 1
                                    objwordBLL.Data_TempNodeData.ID = GetStringValueFromObject( _
                                            ListRowNode(0)(GetPara(220813)), ConStr.StrZero)

                                    objwordBLL.Data_TempNodeData.TagName = vHeaderExtra(CInt(GetStringValueFromObject( _
                                            ListParrentT12(GetPara(918161)), ConStr.StrZero)))

                                    objwordBLL.Data_TempNodeData.ParentID = GetStringValueFromObject( _
                                            ListRowNodeRoot(0)(GetPara(220813)), ConStr.StrZero)
                                    objwordBLL.Data_TempNodeData.OrderID = GetStringValueFromObject( _
                                            ListParrentT12(GetPara(305494)), ConStr.StrZero)
                                    objwordBLL.Data_TempNodeData.TempMasterID = idTemplate
                                    ' A matched node keeps its template ID and is tagged NT_Secra.
                                    ' The else branch differs only in using ID zero and CT_Secra.
                                    objwordBLL.Data_TempNodeData.TagType = CType(NodeType.NT_Secra, ET_NKType)
                                    objwordBLL.Data_TempNodeData.FlagN2 = GetStringValueFromObject(ListParrentT12(GetPara(918161)), ConStr.StrZero)
                                    objwordBLL.AddTempNodeData()
                                    If Not ht_NK_ID.Contains(GetStringValueFromObject(ListParrentT12(GetPara(918161)), ConStr.StrZero)) Then
                                        ht_NK_ID.Add(GetStringValueFromObject(ListParrentT12(GetPara(918161)), ConStr.StrZero), _
                                                    GetStringValueFromObject(ListParrentT12(GetPara(918161)), ConStr.StrZero))
                                    End If
                                Else
                                    iNewNodeID += 1
                                    ' ID zero marks a node that had no match in the template.
                                    objwordBLL.Data_TempNodeData.ID = ConStr.IDZero
                                    objwordBLL.Data_TempNodeData.TagName = vHeaderExtra(CInt(GetStringValueFromObject( _
                                            ListParrentT12(GetPara(918161)), ConStr.StrZero)))
                                    objwordBLL.Data_TempNodeData.ParentID = GetStringValueFromObject( _
                                            ListRowNodeRoot(0)(GetPara(220813)), ConStr.StrZero)
                                    objwordBLL.Data_TempNodeData.OrderID = GetStringValueFromObject( _
                                            ListParrentT12(GetPara(305494)), ConStr.StrZero)
                                    objwordBLL.Data_TempNodeData.TempMasterID = idTemplate
                                    objwordBLL.Data_TempNodeData.TagType = CType(NodeType.CT_Secra, ET_NKType)
                                    objwordBLL.Data_TempNodeData.FlagN2 = GetStringValueFromObject(ListParrentT12(GetPara(918161)), ConStr.StrZero)
                                    objwordBLL.AddTempNodeData()
                                    If Not ht_NK_ID.Contains(GetStringValueFromObject(ListParrentT12(GetPara(918161)), ConStr.StrZero)) Then
                                        ht_NK_ID.Add(GetStringValueFromObject(ListParrentT12(GetPara(918161)), ConStr.StrZero), _
                                                    GetStringValueFromObject(ListParrentT12(GetPara(918161)), ConStr.StrZero))
                                    End If
                                End If
                            Next
                            'Xoa cac node ko du lieu cua Extra Secra / ExtraNonSecra trong điều lệ gốc 
                            Dim ListRowY() As DataRow = ds_CNTempCenter.Tables(GetPara(917998)).Select(GetPara(918250) & GetStringValueFromObject( _
                                ListRowNodeRoot(0)(GetPara(220813)), ConStr.StrZero) _
                                & GetPara(918219) & NodeItemType.Node)
                            ' A root child whose key never appeared in the master rows is staged
                            ' with DelFlag NoDelete and its own ID; this loop sets no other
                            ' fields.
                            For Each y As DataRow In ListRowY
                                If Not ht_NK_ID.Contains(GetStringValueFromObject(y(GetPara(286856)), ConStr.StrZero)) Then
                                    iNewNodeID += 1
                                    objwordBLL.Data_TempNodeData.DelFlag = CNodeStatus.NoDelete
                                    objwordBLL.Data_TempNodeData.ID = GetStringValueFromObject(y(GetPara(220813)), ConStr.StrZero)
                                    objwordBLL.AddTempNodeData()
                                End If
                            Next
                        End If
                    End If
                    ' AndAlso means InsertTemplateNodeBM runs only after the staged-node counter
                    ' passes the IDZero test. Success returns CN_TemplateStructureID rather than
                    ' idTemplate.
                    If iNewNodeID > ConStr.IDZero AndAlso objwordBLL.InsertTemplateNodeBM(objException) Then vSV = CNodeType.CN_TemplateStructureID 'oke
                End If
            End If
        End If
        Return vSV
    End Function
    ''' <summary>
    ''' Returns the template ID of the first master-template row matching vMasterBDID and vMasterSV,
    ''' or IDZero when there is no data set, no table or no match.
    ''' </summary>
    Private Function GetTemplateBDID(ByVal iMasterBDID As Integer) As Integer
        Dim ds_Master As DataSet
        Dim iTemplate As Integer
        iTemplate = ConStr.IDZero
        objwordBLL = New WordUtility_BLL
        ds_Master = objwordBLL.GetTemplateMasterBoardMeeting
        objwordBLL = Nothing
        If Not ds_Master Is Nothing Then
            If Not ds_Master.Tables(GetPara(915104)) Is Nothing Then
                Dim ListRow() As DataRow = ds_Master.Tables(GetPara(915104)).Select(GetPara(919696) & CInt(vMasterBDID) _
                                                   & GetPara(917889) & vMasterSV)
                If ListRow.Length > 0 Then 'Oke
                    ' The value read as a string is converted implicitly to Integer on assignment.
                    iTemplate = GetStringValueFromObject(ListRow(0)(GetPara(214225)), ConStr.StrZero)
                End If
            End If
        End If
        Return iTemplate
    End Function

    ''' <summary>
    ''' Collects the checked documents, finds the current template or rebuilds it, then replaces the
    ''' left and main drafting panels. The dialog is hidden before the panels open and closed only
    ''' after both are shown.
    ''' </summary>
    Private Sub cmdCreateD_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdCreateD.Click
        Dim docPanelleft As frm_PanelleftBM
        Dim docPanelmain As frm_PanelmainBM
        If vMasterBDID > CNodeType.ET_MN_SecraT345 Then
            htMNTemplateID = New Hashtable
            Dim Item As ListViewItem
            ' Each checked item adds one entry whose key and value come from two different
            ' sub-item columns.
            For Each Item In LvBDoc.CheckedItems
                If Not htMNTemplateID.Contains(GetStringValueFromObject(Item.SubItems(CNodeType.ET_MN_ExtraNonSecra).Text, ConStr.StrZero)) Then
                    htMNTemplateID.Add(GetStringValueFromObject(Item.SubItems(CNodeType.ET_MN_ExtraNonSecra).Text, ConStr.StrZero), _
                    GetStringValueFromObject(Item.SubItems(CNodeType.ET_MN_SecraT345).Text, ConStr.StrZero))
                End If
                'gan mon la ok
            Next
            fwait = New frm_wait
            fwait.Show()
            ' Lets the wait form paint before the blocking lookup and data work.
            Application.DoEvents()
            Dim vRS As Integer  'Inser Template Secra By Node Contract
            vRS = GetTemplateBDID(vMasterBDID)
            ' When the lookup returns State_DeleteAll, the existing minutes template is deleted
            ' and the lookup runs again.
            If vRS = CNodeType.State_DeleteAll Then
                DeleteTemplateMinutes(vMasterBDID)
                vRS = GetTemplateBDID(vMasterBDID) 'Insert laij TempBD
            End If
            ' Only a result above ET_MN_TemplateStructure opens the panels. Otherwise the wait
            ' form is disposed and this dialog stays open.
            If vRS > CNodeType.ET_MN_TemplateStructure Then
                Me.Hide()
                Try
                    ' Switching the document style can throw. The exception is swallowed so the
                    ' panels still open under the current style.
                    If docDefalut.DocPanel.DocumentStyle <> WeifenLuo.WinFormsUI.DocumentStyles.DockingWindow Then docDefalut.DocPanel.DocumentStyle = WeifenLuo.WinFormsUI.DocumentStyles.DockingWindow
                Catch ex As Exception
                End Try
                ' Layout stays suspended while both panels are created, filled and shown, and
                ' resumes only after both are in place.
                docDefalut.DocPanel.SuspendLayout()
                docPanelleft = New frm_PanelleftBM
                docPanelmain = New frm_PanelmainBM
                ' The main panel gets its documents and options before it is shown. The left panel
                ' gets the template ID, the board ID and the checked-document table.
                docPanelmain.AddNewDocument()
                docPanelmain.AddNewDocumentPreview()
                docPanelmain.SendOption(CNodeType.ET_MN_TemplateStructure, vRS)
                docPanelleft.SendOption(CNodeType.GR_BM, vRS, vMasterBDID, htMNTemplateID)
                ' Selects the main panel's tab before either panel is shown.
                docPanelmain.DocTab.Select()
                docPanelmain.Show(docDefalut.DocPanel)
                docPanelleft.Show(docDefalut.DocPanel)
                docDefalut.DocPanel.ResumeLayout(False, False)
                ' The wait form is closed before this dialog and disposed only after pending
                ' messages are processed.
                fwait.Close()
                Close()
                Application.DoEvents()
                fwait.Dispose()
                Application.DoEvents()
            Else
                ' Flushes pending messages so the wait form disappears once disposed, leaving this
                ' dialog usable.
                Application.DoEvents()
                fwait.Dispose()
                Application.DoEvents()
            End If
        Else
            ' Shown when vMasterBDID fails the check; nothing is looked up or built.
            MessageBox.Show(GetPara(918273), vMsgCaption, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub
    ''' <summary>
    ''' Starts the configured browser with the support URL. Any failure to start it is silently
    ''' ignored.
    ''' </summary>
    Private Sub lnkSupport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles lnkSupport.Click
        Try
            Dim url As String = GetPara(919819)
            System.Diagnostics.Process.Start(ConStr.LinkIE, url)
        Catch ex As Exception
        End Try

    End Sub

End Class
