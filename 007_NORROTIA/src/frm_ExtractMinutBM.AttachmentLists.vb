Imports BrasatiaException
Imports W23ACBLL

Partial Public Class frm_ExtractMinutBM
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Source list of diagram items. An item shown in green is in the attached list, and one shown
    ''' in black is not, as the handlers below set it.
    ''' </summary>
    Friend WithEvents lvOutputDiagram As ListView
    ''' <summary>
    ''' Attached list. Its count is written to lblDiagramTotal after every add, move or remove.
    ''' </summary>
    Friend WithEvents lvDigramAtta As ListView
    Friend WithEvents lblDiagramTotal As Label
    Friend WithEvents cntmnuAddTag As ContextMenuStrip
    Friend WithEvents cntmnuRemoveTag As ContextMenuStrip
    Friend WithEvents mnuRemoveTag As ToolStripMenuItem
    Friend WithEvents mnuAddTag As ToolStripMenuItem
    Friend WithEvents btnAddTag As Button
    Friend WithEvents btnRemoveTag As Button
    Friend WithEvents chkShowPreview As CheckBox
    Friend WithEvents pnlPreview As Panel

    ''' <summary>
    ''' Its TABLE_COMMON_DATA table is joined against schedule data in GetAttachedItemStatus for the
    ''' ECONTRACT and EDEBENTURE tags.
    ''' </summary>
    Dim tmpdsTemp As DataSet
    ''' <summary>
    ''' Schedule data read by GetAttachedItemStatus. When it is Nothing, every schedule-based tag
    ''' case stays False.
    ''' </summary>
    Dim tmpdsTempSchdeul As DataSet
    ''' <summary>
    ''' Shared business-layer field. Save assigns a new instance before each fetch or insert batch
    ''' and sets it to Nothing after some fetches.
    ''' </summary>
    Dim WordUtility_BLL As WordUtility_BLL
    ''' <summary>
    ''' Obtained from getNewObject just before each insert batch and passed into the insert call.
    ''' </summary>
    Dim othOBJWhole As BrasatiaException.BrasatiaException
    ''' <summary>
    ''' Key used by Save: the existing template is the common-data row whose TAG_NAME1 column equals
    ''' this value and whose Flag_N1 is one.
    ''' </summary>
    Dim intID As Integer
    ''' <summary>
    ''' Name of the ListView a drag started from. Both ItemDrag handlers set it, and the drop
    ''' handlers compare it with LIST_VIEW_ATTACHED and LIST_VIEW_OUTPUT_DIAGRAM to tell a reorder
    ''' from an add.
    ''' </summary>
    Dim strSourceOfLV As String
    ''' <summary>
    ''' Name of the ListView that received the last drop on the output list.
    ''' </summary>
    Dim strDestinationOFLV As String

#Region "Add Selected Item to Destination ListView"
    ''' <summary>
    ''' Detaches the first selected attached item. It finds the output item whose column 1 text
    ''' equals the selected item's column 0 text, turns that item black, then removes the selection.
    ''' With nothing selected, only the total label is refreshed. Double-click, Enter, the add-tag
    ''' menu item and the remove button all call it.
    ''' </summary>
    Private Sub RemoveTag()

        If lvDigramAtta.SelectedItems.Count > 0 Then
            For s As Integer = 0 To lvOutputDiagram.Items.Count - 1
                If lvOutputDiagram.Items(s).SubItems(1).Text = lvDigramAtta.SelectedItems(0).Text Then
                    lvOutputDiagram.Items(s).ForeColor = Color.Black
                    Exit For
                End If
            Next
            ' Removal comes after the colour search because the search reads the selected item's
            ' text.
            lvDigramAtta.SelectedItems(0).Remove()
        End If

        ' Runs even when nothing was selected, so the label always matches the list count.
        lblDiagramTotal.Text = "Total of Items: " & lvDigramAtta.Items.Count & " Item(s)"
    End Sub
    Private Sub lvDigramAtta_MouseDoubleClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles lvDigramAtta.MouseDoubleClick
        RemoveTag()
    End Sub
    ''' <summary>
    ''' The remove-tag menu item calls AddPatt, the same routine used by the add button and by
    ''' double-click and Enter on the output list.
    ''' </summary>
    Private Sub mnuRemove_Click(sender As System.Object, e As System.EventArgs) Handles mnuRemoveTag.Click

        AddPatt()
    End Sub

    ''' <summary>
    ''' The add-tag menu item calls RemoveTag, which acts on the attached list's selection rather
    ''' than the output list's.
    ''' </summary>
    Private Sub mnuAddTag_Click(sender As System.Object, e As System.EventArgs) Handles mnuAddTag.Click
        RemoveTag()
    End Sub
    ''' <summary>
    ''' A right click opens the add menu at the click point, in the output list's own coordinates.
    ''' </summary>
    Private Sub lvOutputDiagram_MouseClick1(sender As Object, e As MouseEventArgs) Handles lvOutputDiagram.MouseClick
        If e.Button = MouseButtons.Right Then
            cntmnuAddTag.Show(lvOutputDiagram, e.Location)
        End If
    End Sub
    ''' <summary>
    ''' A right click opens the remove menu at the click point over the attached list.
    ''' </summary>
    Private Sub lvDigramAtta_MouseClick1(sender As Object, e As MouseEventArgs) Handles lvDigramAtta.MouseClick
        If e.Button = MouseButtons.Right Then
            cntmnuRemoveTag.Show(lvDigramAtta, e.Location)
        End If
    End Sub
    Private Sub btnAddTag_Click(sender As System.Object, e As System.EventArgs) Handles btnAddTag.Click
        AddPatt()
    End Sub
    Private Sub btnRemoveTag_Click(sender As System.Object, e As System.EventArgs) Handles btnRemoveTag.Click
        RemoveTag()
    End Sub
#End Region

#Region "Drag Drop Functionaity"
    Private Sub lvOutputDiagram_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles lvOutputDiagram.MouseDoubleClick
        AddPatt()
    End Sub
    Private Sub lvOutputDiagram_KeyDown(sender As Object, e As KeyEventArgs) Handles lvOutputDiagram.KeyDown
        If e.KeyCode = Keys.Enter Then
            AddPatt()
        End If
    End Sub
    Private Sub lvDigramAtta_KeyDown(sender As Object, e As KeyEventArgs) Handles lvDigramAtta.KeyDown
        If e.KeyCode = Keys.Enter Then
            RemoveTag()
        End If
    End Sub
    '--Drag
    Private Sub lvOutputDiagram_ItemDrag(sender As Object, e As ItemDragEventArgs) Handles lvOutputDiagram.ItemDrag
        ' Packs the output list's selected items into a list under the drag_SelByDragDrop format
        ' and offers only a Move effect.
        Dim objListView As ListView = CType(sender, ListView)
        Dim selectedList As New List(Of ListViewItem)
        ' This must be set before DoDragDrop, because the drop handlers run inside that call and
        ' read it.
        strSourceOfLV = objListView.Name
        For Each objItem As ListViewItem In objListView.SelectedItems
            selectedList.Add(objItem)
        Next
        ''Dropdrag code for   Copy dta from one ListView to other
        Dim dropEffect = objListView.DoDragDrop(New DataObject(Me.drag_SelByDragDrop, selectedList), DragDropEffects.Move)
    End Sub
    ''' <summary>
    ''' Only data in the drag_SelByDragDrop format is accepted. Anything else shows the no-drop
    ''' cursor.
    ''' </summary>
    Private Sub lvOutputDiagram_DragEnter(sender As Object, e As DragEventArgs) Handles lvOutputDiagram.DragEnter
        If e.Data.GetDataPresent(Me.drag_SelByDragDrop) Then
            e.Effect = DragDropEffects.Move
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub
    ''' <summary>
    ''' Dropping onto the output list detaches items. For each dragged item that came from the
    ''' attached list, the output item whose column 1 text equals its Text turns black. Any dragged item whose column
    ''' 1 text matches an attached entry is removed from the attached list.
    ''' </summary>
    Private Sub lvOutputDiagram_DragDrop(sender As Object, e As DragEventArgs) Handles lvOutputDiagram.DragDrop
        strDestinationOFLV = CType(sender, ListView).Name
        Dim selectedList As List(Of ListViewItem) = CType(e.Data.GetData(Me.drag_SelByDragDrop), List(Of ListViewItem))
        For Each x As ListViewItem In selectedList
            Dim y As Integer = 0
            Dim d As ListViewItem = CType(x.Clone, ListViewItem)
            ' Recolouring happens only for drags from the attached list. A drag from the output
            ' list onto itself changes no colour.
            If strSourceOfLV = LIST_VIEW_ATTACHED Then
                For y = 0 To lvOutputDiagram.Items.Count - 1
                    If x.Text = lvOutputDiagram.Items(y).SubItems(1).Text Then
                        lvOutputDiagram.Items(y).ForeColor = Color.Black

                        Exit For
                    End If
                Next
            End If
            ' Matching is on column 1 text, but the removal passes the dragged item itself. That
            ' item belongs to the attached list when the drag started there.
            For Each r As ListViewItem In lvDigramAtta.Items
                If x.SubItems.Item(1).Text = r.SubItems.Item(1).Text Then
                    lvDigramAtta.Items.Remove(x)
                    Exit For
                End If

            Next
        Next
        ' Runs once, after all dragged items are processed.
        RefreshObject(lvDigramAtta)
        lblDiagramTotal.Text = "Total of Items: " & lvDigramAtta.Items.Count & " Item(s)"
    End Sub
    ''' <summary>
    ''' Offers every effect, but both DragEnter handlers only ever grant Move.
    ''' </summary>
    Private Sub lvDigramAtta_ItemDrag(sender As Object, e As ItemDragEventArgs) Handles lvDigramAtta.ItemDrag
        Dim objListView As ListView = CType(sender, ListView)
        Dim selectedList As New List(Of ListViewItem)
        strSourceOfLV = objListView.Name
        For Each objItem As ListViewItem In objListView.SelectedItems
            selectedList.Add(objItem)
        Next
        ''Dropdrag code for   Copy dta from one ListView to other
        Dim dropEffect = objListView.DoDragDrop(New DataObject(Me.drag_SelByDragDrop, selectedList), DragDropEffects.All)
    End Sub
    Private Sub lvDigramAtta_DragEnter(sender As Object, e As DragEventArgs) Handles lvDigramAtta.DragEnter
        If e.Data.GetDataPresent(Me.drag_SelByDragDrop) Then
            e.Effect = DragDropEffects.Move
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub
    ''' <summary>
    ''' Handles only the first dragged item. From the attached list, that item moves to the drop
    ''' position. From the output list, a new two-column entry is inserted there and its output
    ''' counterpart turns green, unless an attached entry already matches, in which case a message
    ''' is shown and nothing changes.
    ''' </summary>
    Private Sub lvDigramAtta_DragDrop(sender As Object, e As DragEventArgs) Handles lvDigramAtta.DragDrop
        Dim objListView As ListView = CType(sender, ListView)
        Dim selectedList As List(Of ListViewItem) = CType(e.Data.GetData(Me.drag_SelByDragDrop), List(Of ListViewItem))

        ' Nothing converts to 0 for an Integer, so a drop on empty space inserts at the top. For
        ' example, dropping below the last of three items finds no hit item and inserts at index
        ' 0, while dropping on the third item gives index 2.
        Dim ItemIndex As Integer = Nothing


        ' Drag coordinates are in screen space and must be converted to client coordinates before
        ' GetItemAt.
        Dim p As Point = objListView.PointToClient(New Point(e.X, e.Y))
        Dim hitItem As ListViewItem = objListView.GetItemAt(p.X, p.Y)

        If Not hitItem Is Nothing Then
            ItemIndex = hitItem.Index
        End If


        ' Only the first dragged item is used. Any other selected items are ignored.
        Dim iteTmp As ListViewItem = selectedList(0)

        If Not iteTmp Is Nothing Then
            ' Scans the attached list for an entry matching the dragged item. If the drag came
            ' from the attached list, the match is removed here so it can be reinserted at the new
            ' index. If it came from the output list, the drop stops before anything changes.
            For Each r As ListViewItem In lvDigramAtta.Items
                If iteTmp.SubItems.Item(1).Text = If(strSourceOfLV = LIST_VIEW_OUTPUT_DIAGRAM, r.Text, r.SubItems.Item(1).Text) Then
                    If strSourceOfLV = LIST_VIEW_ATTACHED Then
                        objListView.Items.Remove(iteTmp)
                        Exit For
                    ElseIf strSourceOfLV = LIST_VIEW_OUTPUT_DIAGRAM Then
                        MessageBox.Show(iteTmp.SubItems.Item(0).Text & " already taken to Attached list", MSG_TITLE, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Exit Sub
                    End If
                End If
            Next


            If strSourceOfLV = LIST_VIEW_ATTACHED Then
                ' Reinserts the same item object, with all its columns, at the drop index.
                Dim itm As ListViewItem = lvDigramAtta.Items.Insert(ItemIndex, iteTmp)

            ElseIf strSourceOfLV = LIST_VIEW_OUTPUT_DIAGRAM Then
                ' The new entry's text is output column 1, and its one added subitem is output
                ' column 2. Each output column therefore sits one place further left in the
                ' attached list.
                Dim itm As ListViewItem = lvDigramAtta.Items.Insert(ItemIndex, iteTmp.SubItems.Item(1).Text)
                Dim AbowSubItem As ListViewItem.ListViewSubItem = itm.SubItems.Add(iteTmp.SubItems.Item(2).Text)

            End If

            ' Green marks the output item as attached. RemoveTag and a drop onto the output list
            ' set it back to black.
            If strSourceOfLV = LIST_VIEW_OUTPUT_DIAGRAM Then
                For Each ite As ListViewItem In lvOutputDiagram.Items
                    If iteTmp.SubItems.Item(1).Text = ite.SubItems.Item(1).Text Then
                        ite.ForeColor = Color.Green
                        Exit For
                    End If
                Next

            End If

            RefreshObject(lvDigramAtta)
            lblDiagramTotal.Text = "Total of Items: " & lvDigramAtta.Items.Count & " Item(s)"
        End If
    End Sub
#End Region
    ''' <summary>
    ''' The preview panel follows the check box and takes focus when it is shown.
    ''' </summary>
    Private Sub chkShowPreview_CheckedChanged(sender As Object, e As EventArgs) Handles chkShowPreview.CheckedChanged
        pnlPreview.Visible = chkShowPreview.Checked
        If chkShowPreview.Checked Then
            pnlPreview.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Ensures a template exists for intID and returns its id, or zero when none is found or
    ''' created. If no row is flagged for intID, the master template (Flag_N1 equal to two) is
    ''' copied whole into a new template whose FlagN3 is intFlagN3. If one exists, its node rows
    ''' with Temp_ID zero are queued for deletion, and the master's matching rows are queued again,
    ''' filtered through GetAttachedItemStatus. Both paths end with AddTagInTemplate on the
    ''' resulting id.
    ''' </summary>
    Private Function Save(ByVal intFlagN3 As Integer) As Integer
        Dim intCurrTemplateId As Integer = Constants.cZERO
        Dim intReturn As Integer = Constants.cZERO
        WordUtility_BLL = New WordUtility_BLL
        ' This one fetch drives both the lookup of the existing template and the lookup of the
        ' master template.
        Dim tmpds As DataSet = WordUtility_BLL.GetTemplateMasterBoardMeeting()
        WordUtility_BLL = Nothing
        If Not tmpds Is Nothing Then
            If Not tmpds.Tables(TABLE_COMMON_DATA) Is Nothing Then
                ' The filter concatenates the Integer intID, so no quoting is needed. An empty
                ' result means no template exists yet for this key.
                Dim drow() As DataRow = tmpds.Tables(TABLE_COMMON_DATA).Select(COL_COMMON_DATA_TAG_NAME1 & " = " & intID & " AND " & COL_COMMON_DATA_Flag_N1 & " = " & cONE)

                If drow.Length = Constants.cZERO Then

                    ' The master is the first row with Flag_N1 equal to two. If there is none,
                    ' nothing is created and zero is returned.
                    drow = tmpds.Tables(TABLE_COMMON_DATA).Select(COL_COMMON_DATA_Flag_N1 & " = " & cTWO)
                    If drow.Length > Constants.cZERO Then
                        WordUtility_BLL = New WordUtility_BLL
                        Dim tmpRoot As DataSet = WordUtility_BLL.GetTemplate(CInt(drow(0).Item(COL_COMMON_DATA_CID)))
                        If Not tmpRoot Is Nothing Then
                            If Not tmpRoot.Tables(TABLE_COMMON_DATA) Is Nothing Then
                                If tmpRoot.Tables(TABLE_COMMON_DATA).Rows.Count > Constants.cZERO Then


                                    othOBJWhole = BrasatiaException.BrasatiaException.getNewObject
                                    WordUtility_BLL = New WordUtility_BLL
                                    ' The new master record gets ID zero and FlagN1 one. Its name,
                                    ' both type values and description come from the master's
                                    ' first row, with name and description trimmed.
                                    WordUtility_BLL.Data_TemplateMas.ID = Constants.cZERO
                                    WordUtility_BLL.Data_TemplateMas.TemplateName = CStr(tmpRoot.Tables(TABLE_COMMON_DATA).Rows(0)(COL_COMMON_DATA_Name)).Trim
                                    WordUtility_BLL.Data_TemplateMas.FlagN1 = cONE
                                    WordUtility_BLL.Data_TemplateMas.TempTypeN = CInt(tmpRoot.Tables(TABLE_COMMON_DATA).Rows(0)(COL_COMMON_DATA_TAG_TYPE1))
                                    WordUtility_BLL.Data_TemplateMas.TempTypeS = CStr(tmpRoot.Tables(TABLE_COMMON_DATA).Rows(0)(COL_COMMON_DATA_TAG_TYPE))
                                    WordUtility_BLL.Data_TemplateMas.TempDesc = CStr(tmpRoot.Tables(TABLE_COMMON_DATA).Rows(0)(COL_COMMON_DATA_TAG_DESC)).Trim
                                    WordUtility_BLL.Data_TemplateMas.FlagN3 = intFlagN3
                                    WordUtility_BLL.AddTemplateMas()
                                    ' Every master node row is queued, without the
                                    ' GetAttachedItemStatus filter used in the other branch.
                                    If Not tmpRoot.Tables(TABLE_COMMON_DATA1) Is Nothing Then
                                        For Each r As DataRow In tmpRoot.Tables(TABLE_COMMON_DATA1).Rows
                                            WordUtility_BLL.Data_TempNodeData.TagName = CStr(r.Item(COL_COMMON_DATA_TAG_NAME))
                                            WordUtility_BLL.Data_TempNodeData.TagDesc = CStr(r.Item(COL_COMMON_DATA_TAG_DESC))
                                            WordUtility_BLL.Data_TempNodeData.ParentID = CLng(r.Item(COL_COMMON_DATA_PID))
                                            WordUtility_BLL.Data_TempNodeData.OrderID = CLng(r.Item(COL_COMMON_DATA_OID))
                                            WordUtility_BLL.Data_TempNodeData.TagType = CStr(r.Item(COL_COMMON_DATA_TAG_VALUE))
                                            ' FlagN1 carries the source node's CID.
                                            WordUtility_BLL.Data_TempNodeData.FlagN1 = CInt(r.Item(COL_COMMON_DATA_CID))
                                            WordUtility_BLL.Data_TempNodeData.FlagN2 = CInt(r.Item(COL_COMMON_DATA_FLAG_N2))
                                            WordUtility_BLL.Data_TempNodeData.FlagC3 = CStr(r.Item(COL_COMMON_DATA_FLAG_C3))
                                            WordUtility_BLL.AddTempNodeData()
                                        Next
                                    End If
                                    ' A positive return is taken as the new template id. Zero or
                                    ' less leaves the result at zero and skips AddTagInTemplate.
                                    intReturn = WordUtility_BLL.InsertTemplateWithNode(othOBJWhole)
                                    If intReturn > Constants.cZERO Then
                                        intCurrTemplateId = intReturn
                                        Dim tmpAddTag As Integer = AddTagInTemplate(intCurrTemplateId)
                                    End If

                                End If
                            End If
                        End If
                    End If
                Else

                    ' The existing template's CODE value is returned even if the tag refresh below
                    ' does nothing. intFlagN3 is not used on this path.
                    intCurrTemplateId = CInt(drow(0).Item(COL_COMMON_DATA_CODE))
                    WordUtility_BLL = New WordUtility_BLL
                    Dim tmpTemplateWord As DataSet = WordUtility_BLL.GetTemplate(CInt(drow(0).Item(COL_COMMON_DATA_CODE)))
                    WordUtility_BLL = Nothing
                    If Not tmpTemplateWord Is Nothing Then
                        If Not tmpTemplateWord.Tables(TABLE_COMMON_DATA1) Is Nothing Then
                            ' Only node rows with Temp_ID zero are replaced. If there are none,
                            ' the template is left unchanged.
                            Dim drowTags() As DataRow = tmpTemplateWord.Tables(TABLE_COMMON_DATA1).Select(COL_COMMON_DATA_Temp_ID & " = " & cZERO)
                            If drowTags.Length > Constants.cZERO Then


                                othOBJWhole = BrasatiaException.BrasatiaException.getNewObject
                                WordUtility_BLL = New WordUtility_BLL
                                Dim dw As DataRow
                                For Each dw In drowTags
                                    ' Each old node is queued as a delete by its CID. The
                                    ' deletions and the new nodes below are queued on the same
                                    ' instance, so one InsertTemplateNodeBM call receives both.
                                    WordUtility_BLL.Data_TempNodeData.DelFlag = Constants.cONE
                                    WordUtility_BLL.Data_TempNodeData.ID = CLng(dw(COL_COMMON_DATA_CID))
                                    WordUtility_BLL.AddTempNodeData()
                                Next
                                ' Looks up the master again in the data set fetched at the start
                                ' of Save.
                                drow = tmpds.Tables(TABLE_COMMON_DATA).Select(COL_COMMON_DATA_Flag_N1 & " = " & cTWO)
                                If drow.Length > Constants.cZERO Then


                                    Dim tmpTemplate As DataSet = WordUtility_BLL.GetTemplate(CInt(drow(0).Item(COL_COMMON_DATA_CID)))
                                    If Not tmpTemplate Is Nothing Then
                                        If Not tmpTemplate.Tables(TABLE_COMMON_DATA1) Is Nothing Then

                                            Dim rows() As DataRow = tmpTemplate.Tables(TABLE_COMMON_DATA1).Select(COL_COMMON_DATA_Temp_ID & " = " & cZERO)
                                            For Each r As DataRow In rows
                                                ' Only master rows whose tag name makes
                                                ' GetAttachedItemStatus return True are queued.
                                                If GetAttachedItemStatus(CStr(r.Item(COL_COMMON_DATA_TAG_NAME))) Then
                                                    WordUtility_BLL.Data_TempNodeData.TempMasterID = intCurrTemplateId
                                                    WordUtility_BLL.Data_TempNodeData.TagName = CStr(r.Item(COL_COMMON_DATA_TAG_NAME))
                                                    WordUtility_BLL.Data_TempNodeData.TagDesc = CStr(r.Item(COL_COMMON_DATA_TAG_DESC))
                                                    WordUtility_BLL.Data_TempNodeData.ParentID = CLng(r.Item(COL_COMMON_DATA_PID))
                                                    WordUtility_BLL.Data_TempNodeData.OrderID = CLng(r.Item(COL_COMMON_DATA_OID))
                                                    WordUtility_BLL.Data_TempNodeData.TagType = CStr(r.Item(COL_COMMON_DATA_TAG_VALUE))
                                                    WordUtility_BLL.Data_TempNodeData.FlagN1 = CInt(r.Item(COL_COMMON_DATA_CID))
                                                    WordUtility_BLL.Data_TempNodeData.FlagN2 = CInt(r.Item(COL_COMMON_DATA_FLAG_N2))
                                                    WordUtility_BLL.Data_TempNodeData.FlagC3 = CStr(r.Item(COL_COMMON_DATA_FLAG_C3))
                                                    WordUtility_BLL.AddTempNodeData()
                                                End If
                                            Next
                                        End If
                                    End If
                                End If
                                ' If the master lookup found nothing, the queue holds only
                                ' deletions and is still sent.
                                If WordUtility_BLL.InsertTemplateNodeBM(othOBJWhole) Then
                                    AddTagInTemplate(intCurrTemplateId)
                                End If
                            End If
                        End If
                    End If


                End If
            End If
        End If
        Return intCurrTemplateId
    End Function


    ''' <summary>
    ''' Decides whether a master tag is carried into the template. Blank names give False, the four
    ''' tags below depend on tmpdsTempSchdeul, and every other name gives True.
    ''' </summary>
    Private Function GetAttachedItemStatus(ByVal strName As String) As Boolean

        GetAttachedItemStatus = False
        If strName.Trim.Length > Constants.cZERO Then
            Select Case strName.Trim
                ' EBALANCESHEET: True when the TABLE_SCHEDULE_MAS table has at least one row.
                Case enmTAGNAME.EBALANCESHEET
                    If Not tmpdsTempSchdeul Is Nothing Then
                        If Not tmpdsTempSchdeul.Tables(TABLE_SCHEDULE_MAS) Is Nothing Then
                            If tmpdsTempSchdeul.Tables(TABLE_SCHEDULE_MAS).Rows.Count > Constants.cZERO Then
                                GetAttachedItemStatus = Constants.cTrue
                            End If
                        End If
                    End If
                ' ECONTRACT: joins schedule data to tmpdsTemp common data on the agreement detail
                ' column and CID. Gives True if any joined row has an ID equal to zero.
                Case enmTAGNAME.ECONTRACT
                    If Not tmpdsTempSchdeul Is Nothing Then
                        ' Any exception is swallowed, leaving whatever result was already set.
                        ' Query execution is deferred to the For Each inside the Try, so errors
                        ' during enumeration are caught too.
                        Try

                            Dim res = (From ro1 In tmpdsTempSchdeul.Tables(TABLE_SCHEDULE_DATA) _
                                 Join ro2 In tmpdsTemp.Tables(TABLE_COMMON_DATA) _
                                     On ro1.Field(Of Object)(COL_SCHEDULE_DATA_Agreement_Details) Equals ro2.Field(Of Object)(COL_COMMON_DATA_CID) _
                                 Select ID = ro1.Field(Of Object)(COL_SCHEDULE_DATA_ID), _
                                        TagName = ro2.Field(Of String)(COL_COMMON_DATA_TAG_NAME), _
                                        Code = ro2.Field(Of Object)(COL_COMMON_DATA_CODE))

                            If Not res Is Nothing Then
                                For Each ro In res
                                    If ro.ID = cZERO Then
                                        GetAttachedItemStatus = Constants.cTrue
                                    End If
                                Next
                            End If
                        Catch ex As Exception

                        End Try
                    End If
                ' ESHAREDIR: True only when the first TABLE_SCHEDULE_GRD_MAS row's IS_UNCHECK
                ' value evaluates true through CBoolean.
                Case enmTAGNAME.ESHAREDIR
                    If Not tmpdsTempSchdeul Is Nothing Then
                        If Not tmpdsTempSchdeul.Tables(TABLE_SCHEDULE_GRD_MAS) Is Nothing Then
                            If tmpdsTempSchdeul.Tables(TABLE_SCHEDULE_GRD_MAS).Rows.Count > Constants.cZERO Then
                                If CBoolean(tmpdsTempSchdeul.Tables(TABLE_SCHEDULE_GRD_MAS).Rows(0).Item(COL_SCHEDULE_GRD_MAS_IS_UNCHECK)) Then
                                    GetAttachedItemStatus = Constants.cTrue
                                End If
                            End If
                        End If
                    End If
                ' EDEBENTURE: the same kind of join, on the debenture detail column. Gives True if
                ' any joined row has both number and amount nonzero. For example, rows (5, 0) and
                ' (5, 1000) give True because of the second row.
                Case enmTAGNAME.EDEBENTURE
                    If Not tmpdsTempSchdeul Is Nothing Then
                        Try

                            Dim res = (From ro1 In tmpdsTempSchdeul.Tables(TABLE_SCHEDULE_DATA) _
                                 Join ro2 In tmpdsTemp.Tables(TABLE_COMMON_DATA) _
                                     On ro1.Field(Of Object)(COL_SCHEDULE_DATA_Debenture_Details) Equals ro2.Field(Of Object)(COL_COMMON_DATA_CID) _
                                 Select ID = ro1.Field(Of Object)(COL_SCHEDULE_DATA_ID), _
                                        TagName = ro2.Field(Of String)(COL_COMMON_DATA_TAG_NAME), _
                                        Code = ro2.Field(Of Object)(COL_COMMON_DATA_CODE), _
                                        DebentureNo = ro1.Field(Of Object)(COL_SCHEDULE_DATA_Debenture_No), _
                                        DebentureAmount = ro1.Field(Of Object)(COL_SCHEDULE_DATA_Debenture_Amount))

                            If Not res Is Nothing Then
                                For Each ro In res
                                    ' And, not AndAlso, so both comparisons are evaluated even
                                    ' when the first is False.
                                    If ro.DebentureNo <> cZERO And ro.DebentureAmount <> cZERO Then
                                        GetAttachedItemStatus = Constants.cTrue
                                    End If
                                Next
                            End If
                        Catch ex As Exception

                        End Try
                    End If
                ' Tags with no specific rule are always included.
                Case Else
                    GetAttachedItemStatus = Constants.cTrue
            End Select
        End If

    End Function

End Class
