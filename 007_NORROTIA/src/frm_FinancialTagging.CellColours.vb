Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports WebControl
Imports AdvancedDataGridView
Imports System.Math
Imports System.Threading.Thread
Partial Public Class frm_FinancialTagging
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Created anew on each Tag click, so every click works with a fresh instance.
    ''' </summary>
    Private FinancialTag_BLL As W23ACBLL.FinancialTag_BLL
    Private grdCol As Integer
    ''' <summary>
    ''' Holds the relationship table that RemoveColorForEmptyCellsOnDelete queries with
    ''' DataTable.Select.
    ''' </summary>
    Private TagSet As DataSet
    ''' <summary>
    ''' Tree nodes collected for highlight clearing; treefinancialtag_Leave resets each stored node
    ''' and then empties the list, so it never carries over between visits to the tree.
    ''' </summary>
    Private flushnode As ArrayList
    ''' <summary>
    ''' Trimmed relationship reference of the current node, captured when a cell edit starts, so the
    ''' value from before the edit is still known after the cell changes.
    ''' </summary>
    Private RelDeleteNode As String
    Private ConRoleDeleteNode As String
    ''' <summary>
    ''' These three tables are keyed by trimmed label text; btnTag_Click checks a label against
    ''' them, in this order, before it falls back to nature or fixed label groups.
    ''' </summary>
    Private prevsilabelFrom As Hashtable
    Private prevsilabelTo As Hashtable
    Private siFromTo As Hashtable

    Private Sub treefinancialtag_CellBeginEdit(ByVal sender As Object, ByVal e As Windows.Forms.DataGridViewCellCancelEventArgs) Handles treefinancialtag.CellBeginEdit

        ' Both values are read before the edit is committed, so they reflect the row as it was
        ' when editing began.
        RelDeleteNode = StringEnteredByUser(treefinancialtag.CurrentNode.Cells(COLUMN_RELATTREF).Value).ToString.Trim
        ConRoleDeleteNode = StringEnteredByUser(treefinancialtag.CurrentNode.Cells(COLUMN_ROLE).Value).ToString.Trim

    End Sub

    Private Sub RemoveColorForEmptyCellsOnDelete(ByVal TreeNode As AdvancedDataGridView.TreeGridNode)
        ' The node's value is escaped and then closed with a single quote inside the Select
        ' filter, so quotes in user text cannot break the expression; with no matching row,
        ' nothing is cleared.
        If TagSet.Tables(FINANCIAL_REPORT_REL_TABLE).Select(Relat_Refer & EscapeFilterValue(StringEnteredByUser(TreeNode.Cells(COLUMN_ATTREF).Value)) & "'").Length > 0 Then
            Dim collctdata As DataRow
            Dim r As Integer
            Dim colldata() As DataRow
            colldata = TagSet.Tables(FINANCIAL_REPORT_REL_TABLE).Select(Relat_Refer & EscapeFilterValue(StringEnteredByUser(TreeNode.Cells(COLUMN_ATTREF).Value)) & "'")
            ' Each matching relation row that has a non-blank FROM value has its sheet rows
            ' repainted white; rows with a blank FROM are skipped.
            For r = 0 To colldata.Length - 1 Step 1
                collctdata = colldata(r)
                If StringEnteredByUser(collctdata(FINANCIAL_REPORT_REL_FROM)).Trim <> "" Then
                    RemoveColor(StringEnteredByUser(collctdata(FINANCIAL_REPORT_REL_FROM)))
                End If
            Next
        End If
    End Sub

    Public Sub RemoveColor(ByVal Relat As String)
        Dim rowIndex_Count As Integer
        Dim startRowIndex As Integer
        Dim endRowIndex As Integer

        Try
            ' The sheet number and the first and last row are all looked up from the same relation
            ' key, so the rows that get repainted belong to that relation's sheet.
            rowIndex_Count = LookupRelatSheetno(Relat)
            startRowIndex = lookupRelatfromstRowIndex(Relat)
            endRowIndex = lookupRelattoendRowIndex(Relat)
            ' The sheet is unprotected only for the moment the row interiors are recolored, and
            ' protection is turned back on straight after.
            CType(axframeworknc.Sheets(rowIndex_Count), Object).Protection.Enabled = False
            Try
                CType(axframeworknc.Sheets(rowIndex_Count), Object).Rows(startRowIndex, endRowIndex).Interior.Color = RGB(255, 255, 255)
            Finally
                CType(axframeworknc.Sheets(rowIndex_Count), Object).Protection.Enabled = True
            End Try
        Catch ex As Exception

        End Try

    End Sub

    Private Sub treefinancialtag_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles treefinancialtag.Leave
        If flushnode.Count > 0 Then
            Dim rowindex As Integer
            ' Each stored entry is cast back to a tree node and its highlight is reset.
            For rowindex = 0 To flushnode.Count - 1 Step 1
                RemoveColorForEmptyCellsOnExpand(CType(flushnode(rowindex), AdvancedDataGridView.TreeGridNode))
            Next
        End If
        flushnode.Clear()
    End Sub

    Private Sub RemoveColorForEmptyCellsOnExpand(ByVal nodex As AdvancedDataGridView.TreeGridNode)
        ' The back colour is reset before the Tag check, so it sticks even if that check throws.
        nodex.DefaultCellStyle.BackColor = System.Drawing.Color.White
        Try
            ' Tag acts as a highlighted flag. A Tag that cannot be compared with True raises an
            ' exception, which is ignored.
            If nodex.Tag = True Then
                nodex.Tag = False
            End If
        Catch ex As Exception
        End Try
    End Sub


    Private Sub btnTag_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnTag.Click

        ' The row range stored on the node is read before FillCurrentRow overwrites it from the
        ' active spreadsheet cell. Both the old range and the new range go to the SI and default
        ' handlers.
        Dim prevStartRowIndexData As Double = CDbl(VlookupValue(treefinancialtag.CurrentNode.Cells(COLUMN_STARTROWINDEX).Value, EN_US))
        Dim prevEndRowIndexData As Double = CDbl(VlookupValue(treefinancialtag.CurrentNode.Cells(COLUMN_ENDROWINDEX).Value, EN_US))
        FinancialTag_BLL = New W23ACBLL.FinancialTag_BLL
        FillCurrentRow(treefinancialtag.CurrentNode, axframeworknc.ActiveCell)
        Dim Eraseall As Boolean = GetNodesNextNode()
        ' The new range is read after FillCurrentRow. For example, if the node held rows 10–12 and
        ' the user tagged a block at 14–20, the handlers receive 14, 20, 10, 12.
        Dim startStRowIndexData As Double = CDbl(VlookupValue(treefinancialtag.CurrentNode.Cells(COLUMN_STARTROWINDEX).Value, EN_US))
        Dim endStRowIndexData As Double = CDbl(VlookupValue(treefinancialtag.CurrentNode.Cells(COLUMN_ENDROWINDEX).Value, EN_US))

        ' Branches are tried in order, so a label found in prevsilabelFrom takes that path even
        ' when its nature is single-table. A label found only in prevsilabelTo matches a branch
        ' with no statements, so no table is filled for it.
        If prevsilabelFrom.Contains(StringEnteredByUser(treefinancialtag.CurrentNode.Cells(COLUMN_LABEL).Value).Trim) Then
            PopulateSIlabelTo(treefinancialtag.CurrentNode.Parent, startStRowIndexData, endStRowIndexData, prevStartRowIndexData, prevEndRowIndexData)
        ElseIf prevsilabelTo.Contains(StringEnteredByUser(treefinancialtag.CurrentNode.Cells(COLUMN_LABEL).Value).Trim) Then
        ElseIf siFromTo.Contains(StringEnteredByUser(treefinancialtag.CurrentNode.Cells(COLUMN_LABEL).Value).Trim) Then
            PopulateSIlabelfromto(treefinancialtag.CurrentNode.Parent, startStRowIndexData, endStRowIndexData, prevStartRowIndexData, prevEndRowIndexData)
        ElseIf StringEnteredByUser(treefinancialtag.CurrentNode.Cells(COLUMN_NATURE).Value).Trim = NATURE_SINGLE_TABLE Then
            Singletable(treefinancialtag.CurrentNode.Parent, startStRowIndexData, endStRowIndexData)
        ElseIf StringEnteredByUser(treefinancialtag.CurrentNode.Cells(COLUMN_NATURE).Value).Trim = NATURE_SINGLE_TABLE_COMPLEX Then
            COMPLETEXNATURE(treefinancialtag.CurrentNode.Parent, startStRowIndexData, endStRowIndexData)
        ElseIf StringEnteredByUser(treefinancialtag.CurrentNode.Cells(COLUMN_LABEL).Value).Trim = "PPE_At Fair Value" Or
            StringEnteredByUser(treefinancialtag.CurrentNode.Cells(COLUMN_LABEL).Value).Trim = "LABEL_A2" Or
            StringEnteredByUser(treefinancialtag.CurrentNode.Cells(COLUMN_LABEL).Value).Trim = "LABEL_A3" Or
            StringEnteredByUser(treefinancialtag.CurrentNode.Cells(COLUMN_LABEL).Value).Trim = "LABEL_A4" Then
            ' Every table handler receives the parent node rather than the tagged node, so it
            ' fills the sibling rows under the same parent.
            PopulateFairValueTable(treefinancialtag.CurrentNode.Parent, startStRowIndexData, endStRowIndexData)
        ElseIf StringEnteredByUser(treefinancialtag.CurrentNode.Cells(COLUMN_LABEL).Value).Trim = "LABEL_B1" Or
            StringEnteredByUser(treefinancialtag.CurrentNode.Cells(COLUMN_LABEL).Value).Trim = "LABEL_B2" Or
            StringEnteredByUser(treefinancialtag.CurrentNode.Cells(COLUMN_LABEL).Value).Trim = "LABEL_B3" Or
            StringEnteredByUser(treefinancialtag.CurrentNode.Cells(COLUMN_LABEL).Value).Trim = "LABEL_B4" Then
            PopulateTableTypeB(treefinancialtag.CurrentNode.Parent, startStRowIndexData, endStRowIndexData)
        ElseIf StringEnteredByUser(treefinancialtag.CurrentNode.Cells(COLUMN_LABEL).Value).Trim = "LABEL_C1" Or
            StringEnteredByUser(treefinancialtag.CurrentNode.Cells(COLUMN_LABEL).Value).Trim = "LABEL_C2" Or
            StringEnteredByUser(treefinancialtag.CurrentNode.Cells(COLUMN_LABEL).Value).Trim = "LABEL_C3" Or
            StringEnteredByUser(treefinancialtag.CurrentNode.Cells(COLUMN_LABEL).Value).Trim = "LABEL_C4" Or
            StringEnteredByUser(treefinancialtag.CurrentNode.Cells(COLUMN_LABEL).Value).Trim = "LABEL_C5" Or
            StringEnteredByUser(treefinancialtag.CurrentNode.Cells(COLUMN_LABEL).Value).Trim = "LABEL_C6" Then
            ' Types C and F receive no row range, while A, B, D and E receive the new start and
            ' end rows.
            PopulateTableTypeC(treefinancialtag.CurrentNode.Parent)
        ElseIf StringEnteredByUser(treefinancialtag.CurrentNode.Cells(COLUMN_LABEL).Value).Trim = "LABEL_D1" Or
            StringEnteredByUser(treefinancialtag.CurrentNode.Cells(COLUMN_LABEL).Value).Trim = "LABEL_D2" Or
            StringEnteredByUser(treefinancialtag.CurrentNode.Cells(COLUMN_LABEL).Value).Trim = "LABEL_D3" Or
            StringEnteredByUser(treefinancialtag.CurrentNode.Cells(COLUMN_LABEL).Value).Trim = "LABEL_D4" Or
            StringEnteredByUser(treefinancialtag.CurrentNode.Cells(COLUMN_LABEL).Value).Trim = "LABEL_D5" Or
            StringEnteredByUser(treefinancialtag.CurrentNode.Cells(COLUMN_LABEL).Value).Trim = "LABEL_D6" Then
            PopulateTableTypeD(treefinancialtag.CurrentNode.Parent, startStRowIndexData, endStRowIndexData)
        ElseIf StringEnteredByUser(treefinancialtag.CurrentNode.Cells(COLUMN_LABEL).Value).Trim = "LABEL_E1" Or
            StringEnteredByUser(treefinancialtag.CurrentNode.Cells(COLUMN_LABEL).Value).Trim = "LABEL_E2" Or
            StringEnteredByUser(treefinancialtag.CurrentNode.Cells(COLUMN_LABEL).Value).Trim = "LABEL_E3" Then
            PopulateTableTypeE(treefinancialtag.CurrentNode.Parent, startStRowIndexData, endStRowIndexData)
        ElseIf StringEnteredByUser(treefinancialtag.CurrentNode.Cells(COLUMN_LABEL).Value).Trim = "LABEL_F1" Or
            StringEnteredByUser(treefinancialtag.CurrentNode.Cells(COLUMN_LABEL).Value).Trim = "LABEL_F2" Or
            StringEnteredByUser(treefinancialtag.CurrentNode.Cells(COLUMN_LABEL).Value).Trim = "LABEL_F3" Or
            StringEnteredByUser(treefinancialtag.CurrentNode.Cells(COLUMN_LABEL).Value).Trim = "LABEL_F4" Or
            StringEnteredByUser(treefinancialtag.CurrentNode.Cells(COLUMN_LABEL).Value).Trim = "LABEL_F5" Or
            StringEnteredByUser(treefinancialtag.CurrentNode.Cells(COLUMN_LABEL).Value).Trim = "LABEL_F6" Or
            StringEnteredByUser(treefinancialtag.CurrentNode.Cells(COLUMN_LABEL).Value).Trim = "LABEL_F7" Then
            PopulateTableTypeF(treefinancialtag.CurrentNode.Parent)
        Else
            ' Any label that no earlier branch matches lands here, with both old and new ranges
            ' and a final True argument.
            PopulateCell(treefinancialtag.CurrentNode.Parent, startStRowIndexData, endStRowIndexData, prevStartRowIndexData, prevEndRowIndexData, True)
        End If

        ' PopulateSI runs after every branch, whichever one handled the row.
        PopulateSI()
        ' Only the document tag type reloads all five code lists; any other tag type refreshes
        ' relations alone, with grdCol choosing between the two relation loaders.
        If cmb_tagtype.Text = DOCUMENT_TAG Then
            PopulateRelCode()
            PopulateContextCode()
            PopulateUnitcode()
            PopulateDocumentCode()
            populaterole()
        Else
            ' grdCol equal to 1 selects Populatenotagdocrelate; every other value, including 0,
            ' selects PopulateRelIf.
            If grdCol = 1 Then
                Populatenotagdocrelate()
            Else
                PopulateRelIf()
            End If

        End If

    End Sub

End Class
