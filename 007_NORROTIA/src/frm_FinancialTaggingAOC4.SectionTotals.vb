Option Strict Off
Imports W23ACBLL.Common
Imports BrasatiaException
Imports WebControlCS.ExcelReader
Imports WebControlCS.GridControl
Imports WebControlCS.BaseControl
Imports NORROTIA.Common23AC
Imports W23ACBLL
Imports System.Runtime.InteropServices

Partial Public Class frm_FinancialTaggingAOC4
    Inherits System.Windows.Forms.Form

    Private dbException As BrasatiaException.BrasatiaException

    Private finTagBll As W23ACBLL.FinancialTag_BLL

    Private currentFYear As Integer

    Private previousFYear As Integer

    Private dsAccounts As DataSet

    Private nodePathTable As Hashtable

    Private excludedElements As Hashtable

    Private flagN2Value As Integer

    ''' <summary>
    ''' Recomputes the totals of sections "1,1", "1,2" and "1,3" in the grid and records them
    ''' through one local FinancialTag_BLL, then writes every record with a single Insert at the
    ''' end. Section "1,1" adds cells 2 and 3 of its three children; "1,2" does the same; "1,3"
    ''' reads cells 4 and 5 of its only child and writes the running total of all three sections.
    ''' For example, children 100, 200 and 300 give 600; a "1,2" sum of 50 makes 650; a "1,3" child
    ''' value of 10 leaves 660 in cell 4 of "1,3".
    ''' </summary>
    Private Sub UpdateSectionTotals(ByVal e As AdvancedDataGridView.TreeGridNode)
        Dim tagBll As New W23ACBLL.FinancialTag_BLL
        Dim totalCurrent, totalPrevious As Double
        Dim sectionKey As String
        Dim mappedId1, mappedId2 As Integer
        Dim dbError As BrasatiaException.BrasatiaException
        ' Both mapped ids start at 0 and only mor can change them, so the mapped-record steps run
        ' only when mor sets a positive id.
        mappedId1 = 0
        mappedId2 = 0
        totalCurrent = 0
        totalPrevious = 0
        sectionKey = aasx("1,1")
        ' A blank key skips the whole section, both its grid update and its records, while
        ' totalCurrent and totalPrevious carry on unchanged into the next section.
        If sectionKey.Trim.Length > 0 Then
            mor(sectionKey, mappedId1, mappedId2)
            Dim sectionNode As AdvancedDataGridView.TreeGridNode
            sectionNode = GetNodeByElement(sectionKey)
            If Not sectionNode Is Nothing Then
                Dim sumCurrent, sumPrevious As Double
                sumCurrent = 0
                sumPrevious = 0
                Dim firstNode, secondNode, thirdNode As AdvancedDataGridView.TreeGridNode

                firstNode = GetNodeByElement("1,1,1")
                If Not firstNode Is Nothing Then
                    ' A child that GetNodeByElement cannot find adds nothing, so a missing child
                    ' counts as 0 rather than raising an error.
                    sumCurrent = aasu(CStr(vxv(firstNode.Cells(2).Value, "")))
                    sumPrevious = aasu(CStr(vxv(firstNode.Cells(3).Value, "")))
                End If

                secondNode = GetNodeByElement("1,1,2")
                If Not secondNode Is Nothing Then
                    sumCurrent += aasu(CStr(vxv(secondNode.Cells(2).Value, "")))
                    sumPrevious += aasu(CStr(vxv(secondNode.Cells(3).Value, "")))
                End If

                thirdNode = GetNodeByElement("1,1,3")
                If Not thirdNode Is Nothing Then
                    sumCurrent += aasu(CStr(vxv(thirdNode.Cells(2).Value, "")))
                    sumPrevious += aasu(CStr(vxv(thirdNode.Cells(3).Value, "")))
                End If

                totalCurrent = sumCurrent
                totalPrevious = sumPrevious
                ' Cells 4 and 5 take the section's own sums; section "1,3" later reads this column
                ' pair from its child.
                sectionNode.Cells(4).Value = aasu(CStr(sumCurrent))
                sectionNode.Cells(5).Value = aasu(CStr(sumPrevious))

                ' Data_finTag is reused for every record in this method, so any field not assigned
                ' again carries into later AddfinTag calls. For example, FlagN2 set for the
                ' previous-year record and FlagN1 set for a mapped record stay set on the next
                ' section's records.
                tagBll.Data_finTag.ID = 22
                tagBll.Data_finTag.Amount = If(aazp(vxv(sectionNode.Cells(22).Value, "")).Trim = "", 0, CDbl(vxv(sectionNode.Cells(22).Value, "")))
                tagBll.Data_finTag.FYear = currentFYear
                tagBll.Data_finTag.ParentElementName = ""
                tagBll.Data_finTag.AccountName = ""
                tagBll.Data_finTag.RoleName = ""
                tagBll.Data_finTag.ElementName = aazp(sectionNode.Cells(1).Value)
                tagBll.AddfinTag()

                ' The second record for the section is stamped with previousFYear and is the only
                ' kind that sets FlagN2.
                tagBll.Data_finTag.ID = 26
                tagBll.Data_finTag.Amount = If(aazp(vxv(sectionNode.Cells(26).Value, "")).Trim = "", 0, CDbl(vxv(sectionNode.Cells(26).Value, "")))
                tagBll.Data_finTag.FYear = previousFYear
                tagBll.Data_finTag.ParentElementName = ""
                tagBll.Data_finTag.AccountName = ""
                tagBll.Data_finTag.RoleName = ""
                tagBll.Data_finTag.ElementName = aazp(sectionNode.Cells(1).Value)
                tagBll.Data_finTag.FlagN2 = flagN2Value
                tagBll.AddfinTag()

                ' Mapped records change only ID and FlagN1, so they keep the amount, previous
                ' year, element name and FlagN2 of the record added just before them.
                If mappedId1 > 0 Then
                    tagBll.Data_finTag.ID = mappedId1
                    tagBll.Data_finTag.FlagN1 = 1
                    tagBll.AddfinTag()
                End If

                If mappedId2 > 0 Then
                    tagBll.Data_finTag.ID = mappedId2
                    tagBll.Data_finTag.FlagN1 = 2
                    tagBll.AddfinTag()
                End If
            End If
        End If
        sectionKey = aasx("1,2")
        If sectionKey.Trim.Length > 0 Then
            mor(sectionKey, mappedId1, mappedId2)
            Dim sectionNode As AdvancedDataGridView.TreeGridNode
            sectionNode = GetNodeByElement(sectionKey)
            If Not sectionNode Is Nothing Then
                Dim sumCurrent, sumPrevious As Double
                sumCurrent = 0
                sumPrevious = 0
                Dim firstNode, secondNode, thirdNode As AdvancedDataGridView.TreeGridNode
                firstNode = GetNodeByElement("1,2,1")
                If Not firstNode Is Nothing Then
                    sumCurrent += aasu(CStr(vxv(firstNode.Cells(2).Value, "")))
                    sumPrevious += aasu(CStr(vxv(firstNode.Cells(3).Value, "")))
                End If

                secondNode = GetNodeByElement("1,2,2")
                If Not secondNode Is Nothing Then
                    sumCurrent += aasu(CStr(vxv(secondNode.Cells(2).Value, "")))
                    sumPrevious += aasu(CStr(vxv(secondNode.Cells(3).Value, "")))
                End If

                thirdNode = GetNodeByElement("1,2,3")
                If Not thirdNode Is Nothing Then
                    sumCurrent += aasu(CStr(vxv(thirdNode.Cells(2).Value, "")))
                    sumPrevious += aasu(CStr(vxv(thirdNode.Cells(3).Value, "")))
                End If

                ' Adds to the totals rather than replacing them, so by section "1,3" they hold the
                ' sums of every section processed so far.
                totalCurrent += sumCurrent
                totalPrevious += sumPrevious
                sectionNode.Cells(4).Value = aasu(CStr(sumCurrent))
                sectionNode.Cells(5).Value = aasu(CStr(sumPrevious))

                tagBll.Data_finTag.ID = 23
                tagBll.Data_finTag.Amount = CDbl(vxv(sectionNode.Cells(23).Value, ""))
                tagBll.Data_finTag.FYear = currentFYear
                tagBll.Data_finTag.ParentElementName = ""
                tagBll.Data_finTag.AccountName = ""
                tagBll.Data_finTag.RoleName = ""
                tagBll.Data_finTag.ElementName = aazp(sectionNode.Cells(1).Value)
                tagBll.AddfinTag()

                tagBll.Data_finTag.ID = 27
                tagBll.Data_finTag.Amount = CDbl(vxv(sectionNode.Cells(27).Value, ""))
                tagBll.Data_finTag.FYear = previousFYear
                tagBll.Data_finTag.ParentElementName = ""
                tagBll.Data_finTag.AccountName = ""
                tagBll.Data_finTag.RoleName = ""
                tagBll.Data_finTag.ElementName = aazp(sectionNode.Cells(1).Value)
                tagBll.Data_finTag.FlagN2 = flagN2Value
                tagBll.AddfinTag()

                If mappedId1 > 0 Then
                    tagBll.Data_finTag.ID = mappedId1
                    tagBll.Data_finTag.FlagN1 = 1
                    tagBll.AddfinTag()
                End If

                If mappedId2 > 0 Then
                    tagBll.Data_finTag.ID = mappedId2
                    tagBll.Data_finTag.FlagN1 = 2
                    tagBll.AddfinTag()
                End If
            End If
        End If
        sectionKey = aasx("1,3")
        If sectionKey.Trim.Length > 0 Then
            mor(sectionKey, mappedId1, mappedId2)
            Dim sectionNode As AdvancedDataGridView.TreeGridNode
            sectionNode = GetNodeByElement(sectionKey)
            If Not sectionNode Is Nothing Then
                Dim sumCurrent, sumPrevious As Double
                sumCurrent = 0
                sumPrevious = 0

                Dim firstNode As AdvancedDataGridView.TreeGridNode

                firstNode = GetNodeByElement("1,3,1")
                If Not firstNode Is Nothing Then
                    ' Reads cells 4 and 5, the total columns, instead of the child-value columns 2
                    ' and 3 that the other sections use.
                    sumCurrent += aasu(CStr(vxv(firstNode.Cells(4).Value, "")))
                    sumPrevious += aasu(CStr(vxv(firstNode.Cells(5).Value, "")))
                End If
                totalCurrent += sumCurrent
                totalPrevious += sumPrevious
                ' Writes the running total of all three sections, not just this section's sum.
                sectionNode.Cells(4).Value = aasu(CStr(totalCurrent))
                sectionNode.Cells(5).Value = aasu(CStr(totalPrevious))

                tagBll.Data_finTag.ID = 24
                tagBll.Data_finTag.Amount = CDbl(vxv(sectionNode.Cells(24).Value, ""))
                tagBll.Data_finTag.FYear = currentFYear
                tagBll.Data_finTag.ParentElementName = ""
                tagBll.Data_finTag.AccountName = ""
                tagBll.Data_finTag.RoleName = ""
                tagBll.Data_finTag.ElementName = aazp(sectionNode.Cells(1).Value)
                tagBll.AddfinTag()

                tagBll.Data_finTag.ID = 28
                tagBll.Data_finTag.Amount = CDbl(vxv(sectionNode.Cells(28).Value, ""))
                tagBll.Data_finTag.FYear = previousFYear
                tagBll.Data_finTag.ParentElementName = ""
                tagBll.Data_finTag.AccountName = ""
                tagBll.Data_finTag.RoleName = ""
                tagBll.Data_finTag.ElementName = aazp(sectionNode.Cells(1).Value)
                tagBll.Data_finTag.FlagN2 = flagN2Value
                tagBll.AddfinTag()

                If mappedId1 > 0 Then
                    tagBll.Data_finTag.ID = mappedId1
                    tagBll.Data_finTag.FlagN1 = 1
                    tagBll.AddfinTag()
                End If

                If mappedId2 > 0 Then
                    tagBll.Data_finTag.ID = mappedId2
                    tagBll.Data_finTag.FlagN1 = 2
                    tagBll.AddfinTag()
                End If
            End If
        End If
        ' Nothing added above reaches Insert until this point. On failure the error text is shown
        ' and the method returns before tagBll and dbError are cleared.
        dbError = BrasatiaException.BrasatiaException.getNewObject
        If tagBll.Insert(dbError, dgrid_refresh_false) = True Then
            Call moy()
        Else
            MessageBox.Show(dbError.DatabaseError, GL_MessageBox_Header, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        tagBll = Nothing
        dbError = Nothing
    End Sub

    ''' <summary>
    ''' Finds the DakKonsoParent rows whose NomorAkun matches the debit key from mor(e) and then the
    ''' credit key from aast(e). For each row it adjusts the grid node of the row's element and adds
    ''' a finTagBll record with KodeLawan as its ID, using FlagN1 1 for debit rows and 2 for credit
    ''' rows. Nothing is inserted here; the records stay on finTagBll until SaveFinTag runs. If no
    ''' debit node was found, moq is not called at all.
    ''' </summary>
    Private Sub RemoveMappedAmounts(ByVal e As Object)
        Dim debitNode As AdvancedDataGridView.TreeGridNode
        Dim debitLast, creditLast, debitFirst, creditFirst As Double
        If Not dsAccounts Is Nothing Then
            If Not dsAccounts.Tables("DakKonsoParent") Is Nothing Then
                Dim dr() As DataRow
                ' The key is placed inside a LIKE filter of DataTable.Select after passing through
                ' aazw.
                dr = dsAccounts.Tables("DakKonsoParent").Select("NomorAkun like '" & aazw(mor(e)) & "'")
                If dr.Length > 0 Then
                    Dim debitAmount As Double
                    Dim dri As DataRow
                    Dim dgv1 As AdvancedDataGridView.TreeGridNode
                    debitAmount = 0
                    For Each dri In dr
                        debitAmount = CDbl(vxv(dri.Item("Debet"), ""))
                        dgv1 = GetNodeByElement(aazp(dri.Item("ElementName")))
                        ' When no grid node matches, the cell changes are skipped but the record
                        ' is still added for this row.
                        If Not dgv1 Is Nothing Then
                            debitNode = dgv1
                            debitFirst = CDbl(vxv(dgv1.Cells(10).Value, ""))
                            ' A row amount equal to cell 12 clears cell 13. Otherwise cell 14
                            ' becomes cell 15 minus the amount, for example 500 − 200 = 300, and
                            ' cell 17 is cleared when cell 16 is zero or less.
                            If debitAmount = vxv(dgv1.Cells(12).Value, "") Then
                                dgv1.Cells(13).Value = ""
                            Else
                                dgv1.Cells(14).Value = vxv(dgv1.Cells(15).Value, "") - debitAmount
                                If vxv(dgv1.Cells(16).Value, "") <= 0 Then
                                    dgv1.Cells(17).Value = ""
                                End If
                            End If
                            debitLast = CDbl(vxv(dgv1.Cells(18).Value, ""))
                        End If
                        finTagBll.Data_finTag.ID = CInt(vxv(dri.Item("KodeLawan"), ""))
                        finTagBll.Data_finTag.FlagN1 = 1
                        finTagBll.AddfinTag()
                    Next
                End If

                dr = dsAccounts.Tables("DakKonsoParent").Select("NomorAkun like '" & aazw(aast(e)) & "'")
                If dr.Length > 0 Then
                    Dim creditAmount As Double
                    Dim dri As DataRow
                    Dim dgv2 As AdvancedDataGridView.TreeGridNode
                    creditAmount = 0
                    For Each dri In dr
                        creditAmount = CDbl(vxv(dri.Item("Debet"), ""))
                        dgv2 = GetNodeByElement(aazp(dri.Item("ElementName")))
                        If Not dgv2 Is Nothing Then
                            creditFirst = CDbl(vxv(dgv2.Cells(19).Value, ""))
                            ' Same rule as the debit side, applied to cells 21 to 26; cell 19 and
                            ' cell 27 give the first and last credit values passed to moq.
                            If creditAmount = vxv(dgv2.Cells(21).Value, "") Then
                                dgv2.Cells(22).Value = ""
                            Else
                                dgv2.Cells(23).Value = vxv(dgv2.Cells(24).Value, "") - creditAmount
                                If vxv(dgv2.Cells(25).Value, "") <= 0 Then
                                    dgv2.Cells(26).Value = ""
                                End If
                            End If
                            creditLast = CDbl(vxv(dgv2.Cells(27).Value, ""))
                        End If
                        finTagBll.Data_finTag.ID = CInt(vxv(dri.Item("KodeLawan"), ""))
                        finTagBll.Data_finTag.FlagN1 = 2
                        finTagBll.AddfinTag()
                    Next
                End If
            End If
        End If
        ' debitNode is set only inside the debit loop, so credit-only matches never reach moq.
        ' Values that were never assigned reach moq as 0.
        If Not debitNode Is Nothing Then
            Call moq(debitNode.Parent, debitLast, creditLast, debitFirst, creditFirst, True)
        End If
    End Sub

    ''' <summary>
    ''' Walks the "|"-separated index path stored for an element in nodePathTable. The last segment
    ''' indexes the root nodes of nrt_file_Selector and each earlier segment indexes the previous
    ''' node's children. For example, "2|0|" splits to "2", "0", "": the blank is skipped, then root
    ''' node 0 is taken, then its child 2. A node is returned only if its cell 1 equals the element
    ''' name.
    ''' </summary>
    Private Function GetNodeByElement(ByVal e As String) As AdvancedDataGridView.TreeGridNode

        ' Hashtable.Item returns Nothing for a missing key, which sends the call to the final
        ' Return Nothing.
        Dim str As String = nodePathTable.Item(e)
        If Not str Is Nothing Then
            Dim items() As String = str.Split(CChar("|"))
            Dim i As Integer
            Dim dgn As AdvancedDataGridView.TreeGridNode
            dgn = Nothing
            Try

                For i = items.Length - 1 To 0 Step -1
                    If Not aazp(items.GetValue(i)).Trim = "" Then
                        If Not dgn Is Nothing Then
                            ' Val turns a non-numeric segment into 0, so such a segment selects
                            ' the first child instead of failing.
                            dgn = dgn.Nodes(CInt(Val(items.GetValue(i))))
                        Else
                            dgn = Me.nrt_file_Selector.Nodes(CInt(Val(items.GetValue(i))))
                        End If
                    End If
                Next

            Catch ex As System.Exception

            End Try
            If dgn Is Nothing Then
                Return Nothing
            End If
            ' An index that is out of range is swallowed by the Catch and leaves dgn at the last
            ' node reached. This comparison keeps such a partial walk, or a stale path, from
            ' returning the wrong node.
            If Not aazp(dgn.Cells(1).Value) = e Then
                Return Nothing
            Else
                Return dgn
            End If
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' Walks a path given directly, in the same way as GetNodeByElement, but without a lookup table
    ''' or a name check. When an index fails, the deepest node reached, possibly an ancestor of the
    ''' target, is returned.
    ''' </summary>
    Private Function GetNodeByPath(ByVal e As String) As AdvancedDataGridView.TreeGridNode

        Dim str As String = e
        If Not str Is Nothing Then
            Dim items() As String = str.Split(CChar("|"))
            Dim i As Integer
            Dim dgn As AdvancedDataGridView.TreeGridNode
            dgn = Nothing
            Try

                For i = items.Length - 1 To 0 Step -1
                    If Not aazp(items.GetValue(i)).Trim = "" Then
                        If Not dgn Is Nothing Then
                            dgn = dgn.Nodes(CInt(Val(items.GetValue(i))))
                        Else
                            dgn = Me.nrt_file_Selector.Nodes(CInt(Val(items.GetValue(i))))
                        End If
                    End If
                Next

            Catch ex As System.Exception

            End Try
            Return dgn
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' Writes everything added to finTagBll, for example by RemoveMappedAmounts, in one Insert and
    ''' calls moy on success. On failure it restores the default cursor, shows the database error
    ''' and returns False.
    ''' </summary>
    Private Function SaveFinTag() As Boolean
        SaveFinTag = True
        dbException = BrasatiaException.BrasatiaException.getNewObject
        If finTagBll.Insert(dbException, dgrid_refresh_false) = True Then
            Call moy()
        Else
            SaveFinTag = False
            Me.Cursor = Cursors.Default
            MessageBox.Show(dbException.DatabaseError, GL_MessageBox_Header, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Function

    ''' <summary>
    ''' Classifies the current grid row and mapping cell. 1 means the cell is mapped and some row's
    ''' ParentNomorAkun matches cell 5; 2 means some row matches cell 6, whether or not the cell is
    ''' mapped; 3 means the cell is mapped only; 0 means none of these. Because the checks are tried
    ''' in that order, a mapped cell that also matches cell 6 gets 2, not 3.
    ''' </summary>
    Private Function GetMappingState() As Integer
        Dim isMapped As Boolean
        Dim dgn As AdvancedDataGridView.TreeGridNode
        Try
            dgn = nrt_file_Selector.CurrentNode
            isMapped = IsAccountMapped(nrt_file_selector_Mapping.ActiveCell)
            If isMapped And dsAccounts.Tables("DakKonsoParent").Select("ParentNomorAkun like '" & aazw(aazp(dgn.Cells(5).Value)) & "'").Length > 0 Then
                Return 1
            ElseIf dsAccounts.Tables("DakKonsoParent").Select("ParentNomorAkun like '" & aazw(aazp(dgn.Cells(6).Value)) & "'").Length > 0 Then
                Return 2
            ElseIf isMapped Then
                Return 3
            Else
                Return 0
            End If
        Catch ex As System.Exception
            Return -1
        End Try
    End Function

    ''' <summary>
    ''' True when either the mor key or the aast key of the cell matches a NomorAkun in
    ''' DakKonsoParent. False when the dataset or the table is missing.
    ''' </summary>
    Private Function IsAccountMapped(ByVal e As Object) As Boolean
        If Not dsAccounts Is Nothing Then
            If Not dsAccounts.Tables("DakKonsoParent") Is Nothing Then
                If dsAccounts.Tables("DakKonsoParent").Select("NomorAkun like '" & aazw(mor(e)) & "'").Length > 0 Then
                    Return True
                End If
                If dsAccounts.Tables("DakKonsoParent").Select("NomorAkun like '" & aazw(aast(e)) & "'").Length > 0 Then
                    Return True
                End If
            End If
        End If
        Return False
    End Function

    ''' <summary>
    ''' Adds mos(i) to cell 9 and moq(i) to cell 13 and rejects the change if either result is below
    ''' zero. Elements listed in excludedElements, compared by the trimmed text of cell 3, are never
    ''' checked.
    ''' </summary>
    Private Function ValidateBalance(ByVal e As AdvancedDataGridView.TreeGridNode, ByVal i As Object) As Boolean
        Dim isValid As Boolean
        isValid = True
        If Not excludedElements.Contains(aazp(e.Cells(3).Value).Trim) Then
            Dim currentBalance, previousBalance As Double
            ' Val reads only the leading number and gives 0 for text, so a blank cell counts as
            ' zero. For example, "100" plus -150 is -50, which is rejected.
            currentBalance = Val(aazp(e.Cells(9).Value))
            currentBalance += Val(mos(i))
            previousBalance = Val(aazp(e.Cells(13).Value))
            previousBalance += Val(moq(i))
            If currentBalance < 0 Or previousBalance < 0 Then
                isValid = False
                ' The message says the balance may not be less than zero. It is shown once, even
                ' when both balances are negative.
                MessageBox.Show("Saldo tidak boleh kurang dari nol", GL_MessageBox_Header, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
        Return isValid
    End Function

End Class
