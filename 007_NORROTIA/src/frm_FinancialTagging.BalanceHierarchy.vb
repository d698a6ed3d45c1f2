Imports System.Windows.Forms
Imports System.Drawing

Imports W23ACEntity
Imports W23ACBLL.SharedFunctions
Imports Brasatia.Web.WebUtil23AC





Partial Public Class frm_FinancialTagging
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Gets a fresh exception object each time SaveFinancialTag runs; a failed insert reports
    ''' DatabaseError from it.
    ''' </summary>
    Dim objBrasatiaException As BrasatiaException.BrasatiaException
    ''' <summary>
    ''' Collects tags through AddfinTag across calls. They reach the database only when
    ''' SaveFinancialTag calls Insert.
    ''' </summary>
    Dim objFinTagBLL As W23ACBLL.FinancialTag_BLL
    ''' <summary>
    ''' Used as FYear for every tag built from the Amount column. iPrev_Year is used for tags built
    ''' from the ClosingBalance column.
    ''' </summary>
    Dim iCur_Year As Integer
    Dim iPrev_Year As Integer

    ''' <summary>
    ''' Its tAccountKey table holds the existing tag rows. GetTagStatus, IsAccountTagged and the
    ''' balance routines run their Select filters on it.
    ''' </summary>
    Dim dslBalance As DataSet
    ''' <summary>
    ''' Maps an element name to a node path of child indexes separated by line breaks, which
    ''' TreeView_FindNodeByElement walks.
    ''' </summary>
    Dim hstbNodes As Hashtable
    ''' <summary>
    ''' Its keys are trimmed element names that Check_NegativeBalance exempts from the
    ''' negative-balance check.
    ''' </summary>
    Dim hstbAccnt As Hashtable
    ''' <summary>
    ''' Copied into FlagN2 of each closing-balance total tag that MakeHiearchy_Balance builds.
    ''' </summary>
    Dim Flag_CurOrPrevYear As Integer

    ''' <summary>
    ''' Recomputes three equity total nodes from fixed child elements, writes the sums into the grid
    ''' and queues tags for them. It inserts the whole batch at once and reloads the data on
    ''' success. Each total is processed only when its element ID is non-blank and its node exists
    ''' in the tree.
    ''' </summary>
    Private Sub MakeHiearchy_Balance(ByVal e As AdvancedDataGridView.TreeGridNode)

        Dim nodeTotal As AdvancedDataGridView.TreeGridNode
        Dim iID_Cur As Integer
        Dim iElementID As String
        Dim objException As BrasatiaException.BrasatiaException

        ' A local business object, so only the tags queued below go into the Insert at the end,
        ' never the ones pending in objFinTagBLL.
        Dim bll As New W23ACBLL.FinancialTag_BLL
        iID_Cur = 0
        Dim iID_Prev As Integer = 0
        Dim CurAmount As Double = 0
        Dim CurBalance As Double = 0

        ' A blank ID skips this whole block, and its sums then never reach CurAmount and
        ' CurBalance.
        iElementID = GetTotalElementID("Element_ID")
        If iElementID.Trim.Length > 0 Then
            ' iID_Cur and iID_Prev are passed in here and later tested against zero to decide
            ' whether two more tags are queued.
            GetFinancialElementID(iElementID, iID_Cur, iID_Prev)
            nodeTotal = TreeView_FindNodeByElement(iElementID)
            If Not nodeTotal Is Nothing Then
                ' Despite the names, CapReserve sums the Amount column and Surplus sums the
                ' ClosingBalance column of the child elements. A missing child adds zero.
                Dim CapReserve As Double = 0, Surplus As Double = 0 ' accumulated profit
                Dim nodeChild As AdvancedDataGridView.TreeGridNode
                nodeChild = TreeView_FindNodeByElement("pOM.EQ.CapitalReserve")
                If Not nodeChild Is Nothing Then
                    CapReserve = TakeNumberValue(CStr(NullToValue(nodeChild.Cells(c.Col_Amount).Value, "0")))
                    Surplus = TakeNumberValue(CStr(NullToValue(nodeChild.Cells(c.Col_ClosingBalance).Value, "0")))
                End If
                nodeChild = TreeView_FindNodeByElement("pOM.EQ.CA.IncomeDiff")
                If Not nodeChild Is Nothing Then
                    CapReserve = CapReserve + TakeNumberValue(CStr(NullToValue(nodeChild.Cells(c.Col_Amount).Value, "0")))
                    Surplus = Surplus + TakeNumberValue(CStr(NullToValue(nodeChild.Cells(c.Col_ClosingBalance).Value, "0")))
                End If
                nodeChild = TreeView_FindNodeByElement("pOM.EQ.RetainedEarnings")
                If Not nodeChild Is Nothing Then
                    CapReserve = CapReserve + TakeNumberValue(CStr(NullToValue(nodeChild.Cells(c.Col_Amount).Value, "0")))
                    Surplus = Surplus + TakeNumberValue(CStr(NullToValue(nodeChild.Cells(c.Col_ClosingBalance).Value, "0")))
                End If

                ' Starts the running totals that the third block turns into the grand total.
                CurAmount = CapReserve
                CurBalance = Surplus

                ' Both values go through TakeNumberValue, so the tags below read the same
                ' normalised numbers shown in the grid.
                nodeTotal.Cells(c.Col_Amount).Value = TakeNumberValue(CStr(CapReserve))
                nodeTotal.Cells(c.Col_ClosingBalance).Value = TakeNumberValue(CStr(Surplus))

                ' ID 0 with the current year carries the Amount. The next tag carries the closing
                ' balance under the previous year.
                bll.Data_finTag.ID = 0
                bll.Data_finTag.Amount = CDbl(NullToValue(nodeTotal.Cells(c.Col_Amount).Value, "0"))
                bll.Data_finTag.FYear = iCur_Year
                bll.Data_finTag.ParentElementName = ""
                bll.Data_finTag.AccountName = ""
                bll.Data_finTag.RoleName = ""
                bll.Data_finTag.ElementName = CleanString(nodeTotal.Cells(c.Col_Element_Name).Value)
                bll.AddfinTag()

                bll.Data_finTag.ID = 0
                bll.Data_finTag.Amount = CDbl(NullToValue(nodeTotal.Cells(c.Col_ClosingBalance).Value, "0"))
                bll.Data_finTag.FYear = iPrev_Year
                bll.Data_finTag.ParentElementName = ""
                bll.Data_finTag.AccountName = ""
                bll.Data_finTag.RoleName = ""
                bll.Data_finTag.ElementName = CleanString(nodeTotal.Cells(c.Col_Element_Name).Value)
                bll.Data_finTag.FlagN2 = Flag_CurOrPrevYear
                bll.AddfinTag()

                ' IDs above zero add extra tags flagged with tElementInserted, each queued through
                ' another AddfinTag call.
                If iID_Cur > 0 Then
                    bll.Data_finTag.ID = iID_Cur
                    bll.Data_finTag.FlagN1 = tConstant.tElementInserted
                    bll.AddfinTag()
                End If
                If iID_Prev > 0 Then
                    bll.Data_finTag.ID = iID_Prev
                    bll.Data_finTag.FlagN1 = tConstant.tElementInserted
                    bll.AddfinTag()
                End If
            End If
        End If

        ' Same steps as above for the previous-year children, whose element names end in ".Prev".
        iElementID = GetTotalElementID("Element_ID_Prev")
        If iElementID.Trim.Length > 0 Then
            GetFinancialElementID(iElementID, iID_Cur, iID_Prev)
            nodeTotal = TreeView_FindNodeByElement(iElementID)
            If Not nodeTotal Is Nothing Then
                Dim CapReserve As Double = 0, Surplus As Double = 0 ' accumulated profit
                Dim nodeChild As AdvancedDataGridView.TreeGridNode
                nodeChild = TreeView_FindNodeByElement("pOM.EQ.CapitalReserve.Prev")
                If Not nodeChild Is Nothing Then
                    CapReserve = CapReserve + TakeNumberValue(CStr(NullToValue(nodeChild.Cells(c.Col_Amount).Value, "0")))
                    Surplus = Surplus + TakeNumberValue(CStr(NullToValue(nodeChild.Cells(c.Col_ClosingBalance).Value, "0")))
                End If
                nodeChild = TreeView_FindNodeByElement("pOM.EQ.CA.IncomeDiff.Prev")
                If Not nodeChild Is Nothing Then
                    CapReserve = CapReserve + TakeNumberValue(CStr(NullToValue(nodeChild.Cells(c.Col_Amount).Value, "0")))
                    Surplus = Surplus + TakeNumberValue(CStr(NullToValue(nodeChild.Cells(c.Col_ClosingBalance).Value, "0")))
                End If
                nodeChild = TreeView_FindNodeByElement("pOM.EQ.RetainedEarnings.Prev")
                If Not nodeChild Is Nothing Then
                    CapReserve = CapReserve + TakeNumberValue(CStr(NullToValue(nodeChild.Cells(c.Col_Amount).Value, "0")))
                    Surplus = Surplus + TakeNumberValue(CStr(NullToValue(nodeChild.Cells(c.Col_ClosingBalance).Value, "0")))
                End If

                ' Adds onto the first block's sums only when this total node was found.
                CurAmount = CurAmount + CapReserve
                CurBalance = CurBalance + Surplus

                ' This node shows only its own three children. The running sum is written by the
                ' third block.
                nodeTotal.Cells(c.Col_Amount).Value = TakeNumberValue(CStr(CapReserve))
                nodeTotal.Cells(c.Col_ClosingBalance).Value = TakeNumberValue(CStr(Surplus))


                bll.Data_finTag.ID = 0
                bll.Data_finTag.Amount = CDbl(NullToValue(nodeTotal.Cells(c.Col_Amount).Value, "0"))
                bll.Data_finTag.FYear = iCur_Year
                bll.Data_finTag.ParentElementName = ""
                bll.Data_finTag.AccountName = ""
                bll.Data_finTag.RoleName = ""
                bll.Data_finTag.ElementName = CleanString(nodeTotal.Cells(c.Col_Element_Name).Value)
                bll.AddfinTag()

                bll.Data_finTag.ID = 0
                bll.Data_finTag.Amount = CDbl(NullToValue(nodeTotal.Cells(c.Col_ClosingBalance).Value, "0"))
                bll.Data_finTag.FYear = iPrev_Year
                bll.Data_finTag.ParentElementName = ""
                bll.Data_finTag.AccountName = ""
                bll.Data_finTag.RoleName = ""
                bll.Data_finTag.ElementName = CleanString(nodeTotal.Cells(c.Col_Element_Name).Value)
                bll.Data_finTag.FlagN2 = Flag_CurOrPrevYear
                bll.AddfinTag()

                If iID_Cur > 0 Then
                    bll.Data_finTag.ID = iID_Cur
                    bll.Data_finTag.FlagN1 = tConstant.tElementInserted
                    bll.AddfinTag()
                End If
                If iID_Prev > 0 Then
                    bll.Data_finTag.ID = iID_Prev
                    bll.Data_finTag.FlagN1 = tConstant.tElementInserted
                    bll.AddfinTag()
                End If
            End If
        End If

        ' The third total shows the sum of everything. Example: first block amounts 100+20+30=150,
        ' second block 40, NetEquity 10, so the node shows 200.
        iElementID = GetTotalElementID("Element_ID_Prev_OPN")
        If iElementID.Trim.Length > 0 Then
            GetFinancialElementID(iElementID, iID_Cur, iID_Prev)
            nodeTotal = TreeView_FindNodeByElement(iElementID)
            If Not nodeTotal Is Nothing Then
                Dim CapReserve As Double = 0, Surplus As Double = 0 ' accumulated profit
                Dim nodeChild As AdvancedDataGridView.TreeGridNode
                nodeChild = TreeView_FindNodeByElement("pOM.EQ.NetEquity")
                If Not nodeChild Is Nothing Then
                    CapReserve = CapReserve + TakeNumberValue(CStr(NullToValue(nodeChild.Cells(c.Col_Amount).Value, "0")))
                    Surplus = Surplus + TakeNumberValue(CStr(NullToValue(nodeChild.Cells(c.Col_ClosingBalance).Value, "0")))
                End If
                CurAmount = CurAmount + CapReserve
                CurBalance = CurBalance + Surplus

                ' Unlike the other blocks, this writes the running totals CurAmount and
                ' CurBalance, not just the NetEquity values.
                nodeTotal.Cells(c.Col_Amount).Value = TakeNumberValue(CStr(CurAmount))
                nodeTotal.Cells(c.Col_ClosingBalance).Value = TakeNumberValue(CStr(CurBalance))

                bll.Data_finTag.ID = 0
                bll.Data_finTag.Amount = CDbl(NullToValue(nodeTotal.Cells(c.Col_Amount).Value, "0"))
                bll.Data_finTag.FYear = iCur_Year
                bll.Data_finTag.ParentElementName = ""
                bll.Data_finTag.AccountName = ""
                bll.Data_finTag.RoleName = ""
                bll.Data_finTag.ElementName = CleanString(nodeTotal.Cells(c.Col_Element_Name).Value)
                bll.AddfinTag()

                bll.Data_finTag.ID = 0
                bll.Data_finTag.Amount = CDbl(NullToValue(nodeTotal.Cells(c.Col_ClosingBalance).Value, "0"))
                bll.Data_finTag.FYear = iPrev_Year
                bll.Data_finTag.ParentElementName = ""
                bll.Data_finTag.AccountName = ""
                bll.Data_finTag.RoleName = ""
                bll.Data_finTag.ElementName = CleanString(nodeTotal.Cells(c.Col_Element_Name).Value)
                bll.Data_finTag.FlagN2 = Flag_CurOrPrevYear
                bll.AddfinTag()

                If iID_Cur > 0 Then
                    bll.Data_finTag.ID = iID_Cur
                    bll.Data_finTag.FlagN1 = tConstant.tElementInserted
                    bll.AddfinTag()
                End If
                If iID_Prev > 0 Then
                    bll.Data_finTag.ID = iID_Prev
                    bll.Data_finTag.FlagN1 = tConstant.tElementInserted
                    bll.AddfinTag()
                End If
            End If
        End If

        ' All queued tags are inserted in one call. On failure the error is shown and readData is
        ' not called.
        objException = BrasatiaException.BrasatiaException.getNewObject
        If bll.Insert(objException, gSessionInfo) Then
            readData()
        Else
            MessageBox.Show(objException.DatabaseError, VWC, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        bll = Nothing
        objException = Nothing
    End Sub

#Region " Balance Data "

    ''' <summary>
    ''' Returns the node whose element name is strPath, or Nothing when the name is not in hstbNodes
    ''' or the walk ends elsewhere.
    ''' </summary>
    Private Function TreeView_FindNodeByElement(ByVal strPath As String) As AdvancedDataGridView.TreeGridNode
        ' split the path into lines
        Dim hori As String = CStr(hstbNodes.Item(strPath))
        If hori Is Nothing Then
            Return Nothing
        End If

        ' Splitting on the first character of vbCrLf leaves a line feed at the start of later
        ' pieces, and Val skips it when parsing. Empty pieces are skipped in the loop.
        Dim lines As Array = hori.Split(CChar(vbCrLf))
        Dim I As Integer

        ' traverse the tree through the valid lines in reverse order
        Dim tvn As AdvancedDataGridView.TreeGridNode = Nothing
        ' An index error ends the walk silently. The name check after the loop then rejects the
        ' partly reached node.
        Try
            ' The last piece indexes the top-level node and earlier pieces go deeper. Example:
            ' "2", "0", "3" walks top node 3, then its child 0, then that child's child 2.
            For I = lines.Length - 1 To 0 Step -1
                If CleanString(lines.GetValue(I)).Trim() <> "" Then
                    If Not tvn Is Nothing Then
                        tvn = tvn.Nodes(CInt(Val(lines.GetValue(I))))
                    Else
                        tvn = tgvFinancialTag.Nodes(CInt(Val(lines.GetValue(I))))
                    End If
                End If
            Next I
        Catch ex As Exception
        End Try

        ' check whether a node was found
        If Not tvn Is Nothing AndAlso CleanString(tvn.Cells(c.Col_Element_Name).Value) = strPath Then
            Return tvn
        End If

        Return Nothing
    End Function

    ''' <summary>
    ''' Walks a path given directly instead of looked up in hstbNodes, with no name check. After an
    ''' index error it returns whatever node the walk had reached.
    ''' </summary>
    Private Function TreeView_FindNodeByElementID(ByVal strPath As String) As AdvancedDataGridView.TreeGridNode
        ' split the path into lines
        Dim hori As String = strPath
        If hori Is Nothing Then
            Return Nothing
        End If

        Dim lines As Array = hori.Split(CChar(vbCrLf))
        Dim I As Integer

        ' traverse the tree through the valid lines in reverse order
        Dim tvn As AdvancedDataGridView.TreeGridNode = Nothing
        Try
            For I = lines.Length - 1 To 0 Step -1
                If CleanString(lines.GetValue(I)).Trim() <> "" Then
                    If Not tvn Is Nothing Then
                        tvn = tvn.Nodes(CInt(Val(lines.GetValue(I))))
                    Else
                        tvn = tgvFinancialTag.Nodes(CInt(Val(lines.GetValue(I))))
                    End If
                End If
            Next I
        Catch ex As Exception
        End Try

        Return tvn
    End Function

#End Region

    ''' <summary>
    ''' Inserts every tag queued in objFinTagBLL. It returns True and reloads after success, and
    ''' False after showing the database error.
    ''' </summary>
    Private Function SaveFinancialTag() As Boolean
        Dim bResult As Boolean = True
        objBrasatiaException = BrasatiaException.BrasatiaException.getNewObject
        If objFinTagBLL.Insert(objBrasatiaException, gSessionInfo) Then
            readData()
        Else
            bResult = False
            ' The cursor is reset before the message box so the error is not shown under a busy
            ' cursor.
            Me.Cursor = Cursors.Default
            MessageBox.Show(objBrasatiaException.DatabaseError, VWC, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
        Return bResult
    End Function

    ''' <summary>
    ''' Codes the current pairing: 3 when the active cell's account is tagged and the current node's
    ''' element has a tag row, 2 for the element only, 1 for the account only, 0 for neither.
    ''' </summary>
    Private Function GetTagStatus() As Integer
        Try
            Dim bAccountTagged As Boolean
            Dim nodeCurrent As AdvancedDataGridView.TreeGridNode = tgvFinancialTag.CurrentNode
            bAccountTagged = IsAccountTagged(spdFinancialData.ActiveCell)
            ' EscapeQuote keeps an apostrophe in the element name from breaking the quoted
            ' DataTable.Select filter.
            If bAccountTagged And dslBalance.Tables(tConstant.tAccountKey).Select(tConstant.tElementName & "='" & EscapeQuote(CleanString(nodeCurrent.Cells(c.Col_Element_Name).Value)) & "'").Length > 0 Then
                Return 3
            End If
            If dslBalance.Tables(tConstant.tAccountKey).Select(tConstant.tElementName & "='" & EscapeQuote(CleanString(nodeCurrent.Cells(c.Col_Element_Name).Value)) & "'").Length > 0 Then
                Return 2
            End If
            If bAccountTagged Then
                Return 1
            End If
            Return 0
        Catch ex As Exception
            ' Any failure, such as no current node or a missing table, gives -1 instead of a
            ' status.
            Return -1
        End Try
    End Function

    ''' <summary>
    ''' True when a tag row carries the cell's current-year account ID or, failing that, its
    ''' previous-year account ID. False when the dataset or table is absent.
    ''' </summary>
    Private Function IsAccountTagged(ByVal e As Object) As Boolean
        If Not dslBalance Is Nothing Then
            If Not dslBalance.Tables(tConstant.tAccountKey) Is Nothing Then
                If dslBalance.Tables(tConstant.tAccountKey).Select(tConstant.tAccountID & "='" & EscapeQuote(GetAccountID(e)) & "'").Length > 0 Then
                    Return True
                End If
                If dslBalance.Tables(tConstant.tAccountKey).Select(tConstant.tAccountID & "='" & EscapeQuote(GetPrevYearAccountID(e)) & "'").Length > 0 Then
                    Return True
                End If
            End If
        End If
        Return False
    End Function

    ''' <summary>
    ''' Shows a warning and returns False if adding the cell's amounts to the node would take either
    ''' year below zero.
    ''' </summary>
    Private Function Check_NegativeBalance(ByVal e As AdvancedDataGridView.TreeGridNode, ByVal cellRef As Object) As Boolean
        Dim bValid As Boolean = True
        ' Elements listed in hstbAccnt skip the check and always pass.
        If Not hstbAccnt.Contains(CleanString(e.Cells(c.Col_Element_Name).Value).Trim()) Then
            ' Val turns non-numeric text into 0. Example: node amount 100 with cell amount -150
            ' gives -50 and fails.
            Dim CurValue As Double = Val(CleanString(e.Cells(c.Col_Amount).Value)) + Val(GetCellCurrentAmount(cellRef))
            Dim PrevValue As Double = Val(CleanString(e.Cells(c.Col_ClosingBalance).Value)) + Val(GetCellPreviousAmount(cellRef))
            ' One negative year is enough to reject the tag.
            If CurValue < 0 Or PrevValue < 0 Then
                bValid = False
                MessageBox.Show("Balance cannot be negative.", VWC, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        End If
        Return bValid
    End Function

#Region "BALANCE"
    ''' <summary>
    ''' Takes an Object, which selects this overload instead of the TreeGridNode one. It compares
    ''' the stored tags of the cell's accounts with the grid and queues HVAL-flagged tags. It then
    ''' passes the totals up to the parent nodes.
    ''' </summary>
    Private Sub MakeHiearchy_Balance(ByVal e As Object)

        Dim pNode As AdvancedDataGridView.TreeGridNode = Nothing
        Dim CurTotal, CurBalance As Double
        Dim PrevTotal, PrevBalance As Double

        If Not dslBalance Is Nothing Then
            If Not dslBalance.Tables(tConstant.tAccountKey) Is Nothing Then
                Dim drastr() As DataRow
                Dim drPrev() As DataRow
                ' The current-year rows are handled first. pNode is set only here, so
                ' previous-year rows alone never update the parents.
                drastr = dslBalance.Tables(tConstant.tAccountKey).Select(tConstant.tAccountID & "='" & EscapeQuote(GetAccountID(e)) & "'")
                If drastr.Length > 0 Then
                    Dim CurAmt As Double
                    CurAmt = 0
                    For i As Integer = 0 To drastr.Length - 1
                        Dim dsrow As DataRow
                        Dim nodeCur As AdvancedDataGridView.TreeGridNode
                        dsrow = drastr(i)
                        ' The amount recorded for the tag is read from the tFinTag_FlagN2N1
                        ' column.
                        CurAmt = CDbl(NullToValue(dsrow(tConstant.tFinTag_FlagN2N1), "0"))
                        nodeCur = TreeView_FindNodeByElement(CleanString(drastr(i)(tConstant.tElementName)))
                        If Not nodeCur Is Nothing Then
                            pNode = nodeCur
                            CurBalance = CDbl(NullToValue(nodeCur.Cells(c.Col_ClosingBalance).Value, "0"))
                            ' Equal amounts clear the DuplicateValue cell.
                            If CurAmt = NullToValue(nodeCur.Cells(c.Col_Amount).Value, "0") Then
                                nodeCur.Cells(c.Col_DuplicateValue).Value = ""
                            Else
                                ' Shows how far the grid amount exceeds the stored amount.
                                ' Example: grid 500 and stored 300 show 200, while grid 300 and
                                ' stored 500 give -200 and the cell is blanked.
                                nodeCur.Cells(c.Col_DuplicateValue).Value = NullToValue(nodeCur.Cells(c.Col_Amount).Value, "0") - CurAmt
                                If NullToValue(nodeCur.Cells(c.Col_DuplicateValue).Value, "0") <= 0 Then
                                    nodeCur.Cells(c.Col_DuplicateValue).Value = ""
                                End If
                            End If
                            CurTotal = CDbl(NullToValue(nodeCur.Cells(c.Col_Amount).Value, "0"))
                        End If
                        ' Each matched row queues a tag keyed by its taxonomy ID into
                        ' objFinTagBLL, and SaveFinancialTag later inserts it.
                        objFinTagBLL.Data_finTag.ID = CInt(NullToValue(dsrow(tConstant.tFinTag_TaxonomyID), "0"))
                        objFinTagBLL.Data_finTag.FlagN1 = HVAL
                        objFinTagBLL.AddfinTag()
                    Next
                End If
                ' The same comparison for the previous-year account ID. Its node supplies
                ' PrevTotal and PrevBalance.
                drPrev = dslBalance.Tables(tConstant.tAccountKey).Select(tConstant.tAccountID & "='" & EscapeQuote(GetPrevYearAccountID(e)) & "'")
                If drPrev.Length > 0 Then
                    Dim prvAmt As Double
                    prvAmt = 0
                    For i As Integer = 0 To drPrev.Length - 1
                        Dim dsrow As DataRow
                        Dim nodePrev As AdvancedDataGridView.TreeGridNode
                        dsrow = drPrev(i)
                        prvAmt = CDbl(NullToValue(dsrow(tConstant.tFinTag_FlagN2N1), "0"))
                        nodePrev = TreeView_FindNodeByElement(CleanString(drPrev(i)(tConstant.tElementName)))
                        If Not nodePrev Is Nothing Then
                            PrevBalance = CDbl(NullToValue(nodePrev.Cells(c.Col_ClosingBalance).Value, "0"))
                            If prvAmt = NullToValue(nodePrev.Cells(c.Col_Amount).Value, "0") Then
                                nodePrev.Cells(c.Col_DuplicateValue).Value = ""
                            Else
                                nodePrev.Cells(c.Col_DuplicateValue).Value = NullToValue(nodePrev.Cells(c.Col_Amount).Value, "0") - prvAmt
                                If NullToValue(nodePrev.Cells(c.Col_DuplicateValue).Value, "0") <= 0 Then
                                    nodePrev.Cells(c.Col_DuplicateValue).Value = ""
                                End If
                            End If
                            PrevTotal = CDbl(NullToValue(nodePrev.Cells(c.Col_Amount).Value, "0"))
                        End If
                        objFinTagBLL.Data_finTag.ID = CInt(NullToValue(dsrow(tConstant.tFinTag_TaxonomyID), "0"))
                        objFinTagBLL.Data_finTag.FlagN1 = HVAL
                        objFinTagBLL.AddfinTag()
                    Next
                End If
            End If
        End If
        ' The totals come from the last node found in each loop, and the call starts at the found
        ' node's parent.
        If Not pNode Is Nothing Then
            MakeHiearchy_Parent_Balance(pNode.Parent, CurTotal, PrevTotal, CurBalance, PrevBalance, True)
        End If
    End Sub
#End Region

End Class
