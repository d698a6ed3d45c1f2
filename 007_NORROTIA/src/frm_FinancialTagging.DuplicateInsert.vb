Imports System.Data.SqlClient
Imports Brasatia.Web.WebUtil23AC
Imports W23ACEntity.FinancialTag_ENT
Imports W23ACBLL
Imports AdvancedDataGridView

Partial Public Class frm_FinancialTagging
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Error holder handed to prlBLL.Insert in prcInsertduplicate. It is recreated just before each
    ''' Insert, so the DatabaseError shown after a failure comes from that call.
    ''' </summary>
    Dim prlException As BrasatiaException.BrasatiaException
    ''' <summary>
    ''' Shared with prcInsertduplicate, which replaces it with a new FinancialTag_BLL for each
    ''' matching child node. The tags queued for one node are therefore committed by that node's
    ''' Insert before the next node starts.
    ''' </summary>
    Dim prlBLL As FinancialTag_BLL

    ''' <summary>
    ''' Both years are written as FYear on the two rows queued per element, and they are used in the
    ''' year= filter against the mds table.
    ''' </summary>
    Dim prnCYear As Integer     'current year
    Dim prnPYear As Integer     'previous year

    ''' <summary>
    ''' Only its "mds_mappings_finTag_Dur_CPD" table is read, filtered by ElementName and year. When
    ''' mds or that table is Nothing, the node keeps its current cell amounts and is still saved.
    ''' </summary>
    Dim mds As DataSet
    ''' <summary>
    ''' Assigned as FlagN2 just before the previous-year row is queued. The current-year row is
    ''' queued before this assignment is made.
    ''' </summary>
    Dim pnCOM As Integer

    ''' <summary>
    ''' Sets one node's current and previous amounts to the sum of four labelled equity nodes,
    ''' queues two new tag rows for it, and queues flag resets for any ids found. It then commits
    ''' everything with a single Insert and reloads the tree on success. For example, Capital
    ''' reserves 500/400, Minority interest 50/40, no other comprehensive income node and Total
    ''' equity 1000/900 give 1550/1340.
    ''' </summary>
    Private Sub prcInsertduplicate_CPD(ByVal e As TreeGridNode, ByVal i As Double, ByVal o As Double)
        Dim RLBLL As New FinancialTag_BLL
        Dim CurrentSid As Integer = 0
        Dim PreviousSid As Integer = 0
        Dim MainElement As String = GetElementName("change")
        Dim objException As BrasatiaException.BrasatiaException
        ' With a blank element name nothing is queued, but the Insert below is still called.
        If MainElement.Trim.Length > 0 Then
            ' CurrentSid and PreviousSid go in as 0. They matter below only if they are above 0
            ' afterwards, in which case a flag update is queued for each.
            getSidforDisclosure(MainElement, CurrentSid, PreviousSid)
            Dim MainParentnode As TreeGridNode = SrchNode(MainElement)
            ' If no node carries this element name, no amounts are changed and no rows are queued.
            If MainParentnode IsNot Nothing Then


                Dim parentcur As Double = 0.0
                Dim parentpre As Double = 0.0

                ' Each of the four labelled nodes is optional. A missing node simply adds nothing
                ' to either running total.
                Dim CapRes As TreeGridNode = SrchNode("Capital reserves and retained earnings")
                If CapRes IsNot Nothing Then
                    parentcur = getformatedamount(WV.getFormatedEmptyAmount(CapRes.Cells("CurrentYear").Value))
                    parentpre = getformatedamount(WV.getFormatedEmptyAmount(CapRes.Cells("PreviousYear").Value))
                End If

                Dim MinInt As TreeGridNode = SrchNode("Minority interest")
                If MinInt IsNot Nothing Then
                    parentcur += getformatedamount(WV.getFormatedEmptyAmount(MinInt.Cells("CurrentYear").Value))
                    parentpre += getformatedamount(WV.getFormatedEmptyAmount(MinInt.Cells("PreviousYear").Value))
                End If

                Dim othercomperhensive As TreeGridNode = SrchNode("other comprehensive income")
                If othercomperhensive IsNot Nothing Then
                    parentcur += getformatedamount(WV.getFormatedEmptyAmount(othercomperhensive.Cells("CurrentYear").Value))
                    parentpre += getformatedamount(WV.getFormatedEmptyAmount(othercomperhensive.Cells("PreviousYear").Value))
                End If

                Dim TotalEquate As TreeGridNode = SrchNode("Total equity")
                If TotalEquate IsNot Nothing Then
                    parentcur += getformatedamount(WV.getFormatedEmptyAmount(TotalEquate.Cells("CurrentYear").Value))
                    parentpre += getformatedamount(WV.getFormatedEmptyAmount(TotalEquate.Cells("PreviousYear").Value))
                End If

                ' The totals are written back to the grid first, because the amounts saved below
                ' are read back from these same cells.
                MainParentnode.Cells("CurrentYear").Value = getformatedamount(parentcur)
                MainParentnode.Cells("PreviousYear").Value = getformatedamount(parentpre)


                ' ID 0 queues a new row. The element name comes from the node's "change" cell, and
                ' the parent, account and role names are left blank.
                RLBLL.Data_finTag.ID = 0          'set 0 for insert new sid
                RLBLL.Data_finTag.Amount = CDbl(WV.getFormatedEmptyAmount(MainParentnode.Cells("CurrentYear").Value))
                RLBLL.Data_finTag.FYear = prnCYear         'current year
                RLBLL.Data_finTag.ParentElementName = ""
                RLBLL.Data_finTag.AccountName = ""
                RLBLL.Data_finTag.RoleName = ""
                RLBLL.Data_finTag.ElementName = WV.Checker(MainParentnode.Cells("change").Value)
                RLBLL.AddfinTag()                                       'Insert new sid

                ' The same Data_finTag is reused, so every field is overwritten here. FlagN2 is
                ' set only on this previous-year row.
                RLBLL.Data_finTag.ID = 0          'set 0 for insert new sid
                RLBLL.Data_finTag.Amount = CDbl(WV.getFormatedEmptyAmount(MainParentnode.Cells("PreviousYear").Value))
                RLBLL.Data_finTag.FYear = prnPYear         'previous year
                RLBLL.Data_finTag.ParentElementName = ""
                RLBLL.Data_finTag.AccountName = ""
                RLBLL.Data_finTag.RoleName = ""
                RLBLL.Data_finTag.ElementName = WV.Checker(MainParentnode.Cells("change").Value)
                RLBLL.Data_finTag.FlagN2 = pnCOM
                RLBLL.AddfinTag()                                       'Insert new sid

                ' The same Data_finTag is reused with an existing ID and FlagN1 set to 0. Its
                ' other fields still hold the previous-year values set above.
                If CurrentSid > 0 Then                                  'Update flag for sid
                    RLBLL.Data_finTag.ID = CurrentSid
                    RLBLL.Data_finTag.FlagN1 = 0
                    RLBLL.AddfinTag()
                End If

                If PreviousSid > 0 Then
                    RLBLL.Data_finTag.ID = PreviousSid
                    RLBLL.Data_finTag.FlagN1 = 0
                    RLBLL.AddfinTag()
                End If
            End If
        End If
        ' A single Insert commits everything queued on RLBLL. On failure the error is shown and
        ' the sub exits before the two clean-up lines.
        objException = BrasatiaException.BrasatiaException.getNewObject()
        If RLBLL.Insert(objException, prnConString) Then
            fillTreeData()
        Else
            Dim result As DialogResult = MessageBox.Show(objException.DatabaseError, prnMessage, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        RLBLL = Nothing
        objException = Nothing
    End Sub
    ''' <summary>
    ''' Recomputes the amounts of the "Duplicate of" child nodes under e whose parent label equals
    ''' pnETCA, then saves each one with its own Insert and climbs to the parent. The first call
    ''' runs with replaceOrignal False. Every ancestor is then handled with True, which adjusts the
    ''' stored sums by swapping old amounts p and v for new amounts i and o.
    ''' </summary>
    Private Sub prcInsertduplicate(ByVal e As TreeGridNode, ByVal i As Double, ByVal o As Double, ByVal p As Double, ByVal v As Double, Optional ByVal replaceOrignal As Boolean = False)
        Dim CurrentSid As Integer = 0
        Dim PreviousSid As Integer = 0
        Dim replace As Boolean = True

        ' In this mode a duplicate node takes the running totals of the ELEMENT_LABEL siblings
        ' seen so far. Order in e.Nodes therefore matters: siblings of 100 and 200 placed before
        ' it give 300, and siblings after it are not counted.
        If replaceOrignal = False Then
            Dim dbltotalcur As Double = 0.0
            Dim dbltotalpre As Double = 0.0
            For Each n As TreeGridNode In e.Nodes
                ' Only children whose change text contains a plus or minus sign are candidates.
                ' The ElseIf further down handles the remaining children.
                If (WV.Checker(n.Cells("change").Value).Trim.Contains("+") Or WV.Checker(n.Cells("change").Value).Trim.Contains("-")) Then
                    ' Each comparison is compared again with True, which leaves its result
                    ' unchanged.
                    If WV.Checker(n.Cells("param_elemt").Value).Trim = "Duplicate of" = True And WV.Checker(n.Cells("flatParentElementLabel").Value).Trim = pnETCA = True Then
                        If mds IsNot Nothing Then
                            If mds.Tables("mds_mappings_finTag_Dur_CPD") IsNot Nothing Then
                                ' An exception anywhere in this lookup ends it, and the node is
                                ' still saved below with whatever cell values it holds.
                                Try
                                    ' Select returns an empty array when nothing matches. The
                                    ' element name comes from the param_elemt cell after WV.aq.
                                    Dim foundRows As DataRow() = mds.Tables("mds_mappings_finTag_Dur_CPD").Select( _
                                                           "ElementName = '" & WV.aq(WV.Checker(n.Cells("param_elemt").Value)).Trim & "' AND year=" & prnCYear)
                                    If foundRows.Length > 0 Then
                                        Dim sum As Double = CDbl(WV.getFormatedEmptyAmount(mds.Tables("mds_mappings_finTag_Dur_CPD").Compute("SUM(Amount)", "ElementName = '" & WV.aq(WV.Checker(n.Cells("param_elemt").Value)).Trim & "' AND year=" & prnCYear)))
                                        n.Cells("CurrentYear").Value = getformatedamount(dbltotalcur)
                                        ' Only the ID of the first matching row is kept, even when
                                        ' several rows match.
                                        CurrentSid = CInt(WV.getFormatedEmptyAmount(foundRows(0).Item("ID"), "0"))        'Getfin tag sid for updating flag
                                    Else
                                        n.Cells("CurrentYear").Value = getformatedamount(dbltotalcur)
                                    End If

                                    Dim foundRowsprevious As DataRow() = mds.Tables("mds_mappings_finTag_Dur_CPD").Select( _
                                                          "ElementName = '" & WV.aq(WV.Checker(n.Cells("param_elemt").Value)).Trim & "' AND year=" & prnPYear)
                                    If foundRowsprevious.Length > 0 Then
                                        Dim sumpre As Double = CDbl(WV.getFormatedEmptyAmount(mds.Tables("mds_mappings_finTag_Dur_CPD").Compute("SUM(Amount)", "ElementName = '" & WV.aq(WV.Checker(n.Cells("param_elemt").Value)).Trim & "' AND year=" & prnPYear)))
                                        n.Cells("PreviousYear").Value = getformatedamount(dbltotalpre)
                                        PreviousSid = CInt(WV.getFormatedEmptyAmount(foundRowsprevious(0).Item("ID"), "0"))
                                        GoTo Done
                                    Else
                                        n.Cells("PreviousYear").Value = getformatedamount(dbltotalpre)
                                    End If
Done:
                                Catch ex As Exception
                                End Try
                            End If
                        End If

                        ' A fresh BLL per node means each node's rows are committed on their own.
                        Try
                            prlBLL = New FinancialTag_BLL
                            prlBLL.Data_finTag.ID = 0                'set 0 for insert new sid
                            prlBLL.Data_finTag.Amount = CDbl(WV.getFormatedEmptyAmount(n.Cells("CurrentYear").Value))    'set current value
                            prlBLL.Data_finTag.FYear = prnCYear         'current year
                            prlBLL.Data_finTag.ParentElementName = ""
                            prlBLL.Data_finTag.AccountName = ""
                            prlBLL.Data_finTag.RoleName = ""
                            prlBLL.Data_finTag.ElementName = WV.Checker(n.Cells("change").Value)        'element name
                        Catch ex As Exception

                        End Try
                        Try
                            prlBLL.AddfinTag()                                       'Insert new sid 

                            prlBLL.Data_finTag.ID = 0          'set 0 for insert new sid
                            prlBLL.Data_finTag.Amount = CDbl(WV.getFormatedEmptyAmount(n.Cells("PreviousYear").Value))    'set prev value 
                            prlBLL.Data_finTag.FYear = prnPYear         'previous year
                            prlBLL.Data_finTag.ParentElementName = ""
                            prlBLL.Data_finTag.AccountName = ""
                            prlBLL.Data_finTag.RoleName = ""
                            prlBLL.Data_finTag.ElementName = WV.Checker(n.Cells("change").Value)    'element name
                            prlBLL.Data_finTag.FlagN2 = pnCOM
                            prlBLL.AddfinTag()                                       'Insert new sid 
                        Catch ex As Exception
                        End Try
                        ' CurrentSid and PreviousSid are declared once per call, not per node. An
                        ' id found for one node is therefore reused for later nodes whose lookup
                        ' finds no rows.
                        If CurrentSid > 0 Then                                  'Update flag for sid
                            prlBLL.Data_finTag.ID = CurrentSid
                            prlBLL.Data_finTag.FlagN1 = 0
                            prlBLL.AddfinTag()
                        End If
                        If PreviousSid > 0 Then
                            prlBLL.Data_finTag.ID = PreviousSid
                            prlBLL.Data_finTag.FlagN1 = 0
                            prlBLL.AddfinTag()
                        End If
                        ' On a failed Insert the sub exits, which also skips the remaining nodes
                        ' and the recursive call to the parent.
                        prlException = BrasatiaException.BrasatiaException.getNewObject()
                        If prlBLL.Insert(prlException, prnConString) Then
                        Else
                            Dim result As DialogResult = MessageBox.Show(prlException.DatabaseError, prnMessage, MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Exit Sub
                        End If
                    End If
                ElseIf WV.Checker(n.Cells("param_elemt").Value).Trim = "ELEMENT_LABEL" = True And WV.Checker(n.Cells("flatParentElementLabel").Value).Trim = "PARENT_ELEMENT_LABEL" = True Then
                    dbltotalcur += Val(getformatedamount(n.Cells("CurrentYear").Value))
                    dbltotalpre += Val(getformatedamount(n.Cells("PreviousYear").Value))
                End If
            Next
        Else
            ' The ancestor mode uses the same node filter, but the amounts come from the table
            ' sums adjusted by the parameters.
            For Each n As TreeGridNode In e.Nodes
                If (WV.Checker(n.Cells("change").Value).Trim.Contains("+") Or WV.Checker(n.Cells("change").Value).Trim.Contains("-")) Then
                    If WV.Checker(n.Cells("param_elemt").Value).Trim = "Duplicate of" = True And WV.Checker(n.Cells("flatParentElementLabel").Value).Trim = pnETCA = True Then
                        If mds IsNot Nothing Then
                            If mds.Tables("mds_mappings_finTag_Dur_CPD") IsNot Nothing Then
                                Try
                                    Dim foundRows As DataRow() = mds.Tables("mds_mappings_finTag_Dur_CPD").Select( _
                                                           "ElementName = '" & WV.aq(WV.Checker(n.Cells("param_elemt").Value)).Trim & "' AND year=" & prnCYear)
                                    If foundRows.Length > 0 Then
                                        Dim sum As Double = CDbl(WV.getFormatedEmptyAmount(mds.Tables("mds_mappings_finTag_Dur_CPD").Compute("SUM(Amount)", "ElementName = '" & WV.aq(WV.Checker(n.Cells("param_elemt").Value)).Trim & "' AND year=" & prnCYear)))
                                        ' With a sum of 1000, old amount p of 200 and new amount i
                                        ' of 250, the cell becomes 1050.
                                        n.Cells("CurrentYear").Value = getformatedamount(sum - p + i)

                                        CurrentSid = CInt(WV.getFormatedEmptyAmount(foundRows(0).Item("ID"), "0"))        'Getfin tag sid for updating flag
                                    Else
                                        ' With no stored rows only the difference is written, so i
                                        ' of 250 and p of 200 give 50.
                                        n.Cells("CurrentYear").Value = getformatedamount((i - p))
                                    End If

                                    Dim foundRowsprevious As DataRow() = mds.Tables("mds_mappings_finTag_Dur_CPD").Select( _
                                                          "ElementName = '" & WV.aq(WV.Checker(n.Cells("param_elemt").Value)).Trim & "' AND year=" & prnPYear)
                                    If foundRowsprevious.Length > 0 Then
                                        Dim sumpre As Double = CDbl(WV.getFormatedEmptyAmount(mds.Tables("mds_mappings_finTag_Dur_CPD").Compute("SUM(Amount)", "ElementName = '" & WV.aq(WV.Checker(n.Cells("param_elemt").Value)).Trim & "' AND year=" & prnPYear)))
                                        ' With a sum of 800, v of 100 and o of 130, the cell
                                        ' becomes 830.
                                        n.Cells("PreviousYear").Value = getformatedamount(sumpre - v + o)
                                        PreviousSid = CInt(WV.getFormatedEmptyAmount(foundRowsprevious(0).Item("ID"), "0"))
                                        GoTo Done2

                                    Else
                                        ' With no stored rows, o of 130 and v of 100 give 30.
                                        n.Cells("PreviousYear").Value = getformatedamount(o - v)
                                    End If
Done2:
                                Catch ex As Exception
                                End Try
                            End If
                        End If

                        ' There is no Try around this block, so an exception while queuing or
                        ' committing passes to the caller.
                        prlBLL = New FinancialTag_BLL
                        prlBLL.Data_finTag.ID = 0                'set 0 for insert new sid
                        prlBLL.Data_finTag.Amount = CDbl(WV.getFormatedEmptyAmount(n.Cells("CurrentYear").Value))    'set current value
                        prlBLL.Data_finTag.FYear = prnCYear         'current year
                        prlBLL.Data_finTag.ParentElementName = ""
                        prlBLL.Data_finTag.AccountName = ""
                        prlBLL.Data_finTag.RoleName = ""
                        prlBLL.Data_finTag.ElementName = WV.Checker(n.Cells("change").Value)        'element name
                        prlBLL.AddfinTag()                                       'Insert new sid 

                        prlBLL.Data_finTag.ID = 0          'set 0 for insert new sid
                        prlBLL.Data_finTag.Amount = CDbl(WV.getFormatedEmptyAmount(n.Cells("PreviousYear").Value))    'set prev value 
                        prlBLL.Data_finTag.FYear = prnPYear         'previous year
                        prlBLL.Data_finTag.ParentElementName = ""
                        prlBLL.Data_finTag.AccountName = ""
                        prlBLL.Data_finTag.RoleName = ""
                        prlBLL.Data_finTag.ElementName = WV.Checker(n.Cells("change").Value)    'element name
                        prlBLL.Data_finTag.FlagN2 = pnCOM
                        prlBLL.AddfinTag()                                       'Insert new sid 

                        If CurrentSid > 0 Then                                  'Update flag for sid
                            prlBLL.Data_finTag.ID = CurrentSid
                            prlBLL.Data_finTag.FlagN1 = 0
                            prlBLL.AddfinTag()
                        End If
                        If PreviousSid > 0 Then
                            prlBLL.Data_finTag.ID = PreviousSid
                            prlBLL.Data_finTag.FlagN1 = 0
                            prlBLL.AddfinTag()
                        End If
                        prlException = BrasatiaException.BrasatiaException.getNewObject()
                        If prlBLL.Insert(prlException, prnConString) Then
                        Else
                            Dim result As DialogResult = MessageBox.Show(prlException.DatabaseError, prnMessage, MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Exit Sub
                        End If
                    End If
                End If
            Next
        End If

        'Recursive call
        If e.Parent IsNot Nothing Then
            ' Passing True makes every ancestor use the adjustment mode with the same four
            ' amounts. The climb stops once a node has no parent.
            prcInsertduplicate(e.Parent, i, o, p, v, True)
        End If
    End Sub

End Class
