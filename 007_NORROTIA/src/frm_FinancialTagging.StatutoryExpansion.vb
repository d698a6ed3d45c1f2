Imports System.Data.OleDb
Imports W23ACEntity.AccountEntity
Imports W23ACEntity
Imports W23ACBLL
Imports System.Resources
Imports System.Drawing.Printing

Partial Public Class frm_FinancialTagging
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Year paired with Col_Amt0, prevval and oldval: stored rows for this year give the first
    ''' amount, and it is saved as the first record of each node.
    ''' </summary>
    Dim fyear1 As Integer
    ''' <summary>
    ''' Year paired with Col_Amt1, currval and newval; it is saved as the second record of each
    ''' node, the one that carries FlagN2.
    ''' </summary>
    Dim fyear2 As Integer
    ''' <summary>
    ''' Stored amounts read by every lookup below, filtered on ElementName and FYear in its
    ''' TableName table; when it or that table is Nothing, no cell is recalculated but the node is
    ''' still saved with whatever its cells already hold.
    ''' </summary>
    Dim ds_Statutory As DataSet
    ''' <summary>
    ''' Written only into FlagN2 of the fyear2 record.
    ''' </summary>
    Dim levelFlag As Integer

    ''' <summary>
    ''' Recalculates both amount columns for the children of e, saves each recalculated child, then
    ''' calls itself on e.Parent with isExpand True. The change applied to Col_Amt0 is prevval minus
    ''' oldval, and the change applied to Col_Amt1 is currval minus newval.
    ''' </summary>
    Private Sub expandParentStatutory(ByVal e As AdvancedDataGridView.TreeGridNode, ByVal prevval As Double, ByVal currval As Double, ByVal oldval As Double, ByVal newval As Double, Optional ByVal isExpand As Boolean = False)
        Dim ischeck As Boolean = True
        Dim oldID As Integer = 0
        Dim currID As Integer = 0
        If isExpand = False Then
            Dim factor As Double = 0
            Dim factor2 As Double = 0
            ' Loop order matters here: factor and factor2 only hold the amounts of non-matching
            ' siblings that came earlier in e.Nodes, so a matching node placed first gets zero
            ' from them.
            For Each o As AdvancedDataGridView.TreeGridNode In e.Nodes
                ' Only nodes whose tag text contains applyTag or unmapTag are recalculated and
                ' saved; every other node falls to the Else branch and is added to the running
                ' sums.
                If NullToString(o.Cells(Col_ReportID_AllNonDetailedTags).Value).Trim.Contains(applyTag) = True Or NullToString(o.Cells(Col_ReportID_AllNonDetailedTags).Value).Trim.Contains(unmapTag) = True Then
                    ' Depth and NonControllingInterestsMember rows match the tag test, so they are
                    ' neither saved nor added to factor.
                    If (NullToString(o.Cells(Col_ElementName4).Value).Trim = "Depth"
                    ) = False And (NullToString(o.Cells(Col_ElementName3).Value).Trim = "NonControllingInterestsMember"
                    ) = False Then
                        Dim str As String
                        If Not ds_Statutory Is Nothing Then
                            If ds_Statutory.Tables(TableName) IsNot Nothing Then

                                Try
                                    Dim dr() As DataRow
                                    ' The quotes in the element name are escaped before it goes
                                    ' into the filter. FYear is compared as a number, and Compute
                                    ' below reuses this same string, so the sum covers exactly the
                                    ' rows Select returned.
                                    str = "ElementName = '" & EscapeQuote(NullToString(o.Cells(Col_ElementName4).Value)).Trim & "' and FYear= " & fyear1
                                    dr = ds_Statutory.Tables(TableName).Select(str)
                                    If dr.Length > Integer_0 Then
                                        Dim amtstr As Double = ConvertValue(ds_Statutory.Tables(TableName).Compute(sumExpression, str), typeDouble)
                                        ' Applies the delta to the stored total, for example a
                                        ' stored sum of 1000 with oldval 200 and prevval 250 gives
                                        ' 1050.
                                        o.Cells(Col_Amt0).Value = RoundAmount(amtstr - oldval + prevval)
                                        ' If several rows match, only the first row's id is kept
                                        ' for the update records below.
                                        oldID = ConvertValue(dr(Integer_0)(idColumn), typeInteger)
                                    Else
                                        ' With no stored row, the node shows the sum of the
                                        ' earlier non-matching siblings: siblings of 100 and 50
                                        ' before it give 150.
                                        o.Cells(Col_Amt0).Value = RoundAmount(factor)
                                    End If

                                    str = "ElementName = '" & EscapeQuote(NullToString(o.Cells(Col_ElementName4).Value)).Trim & "' and FYear= " & fyear2
                                    dr = ds_Statutory.Tables(TableName).Select(str)
                                    If dr.Length > Integer_0 Then
                                        Dim amtstr As Double = ConvertValue(ds_Statutory.Tables(TableName).Compute(sumExpression, str), typeDouble)
                                        ' Same rule for the second year: stored sum minus newval
                                        ' plus currval.
                                        o.Cells(Col_Amt1).Value = RoundAmount(amtstr - newval + currval)
                                        currID = ConvertValue(dr(Integer_0)(idColumn), typeInteger)
                                    Else
                                        o.Cells(Col_Amt1).Value = RoundAmount(factor2)
                                    End If
                                Catch exErr As Exception

                                End Try

                            End If
                        End If
                        ' Each node gets its own batch: AddfinTag queues the current Data_finTag
                        ' values, and Insert below writes them.
                        Dim xbh As New FinancialTag_BLL

                        'insert the latest year data
                        xbh.Data_finTag.ID = Integer_0
                        ' The amount is read back from the cell, so the saved figure is the
                        ' rounded value just displayed.
                        xbh.Data_finTag.Amount = ConvertValue(o.Cells(Col_Amt0).Value, typeDouble)
                        xbh.Data_finTag.FYear = fyear1
                        xbh.Data_finTag.ParentElementName = ""
                        xbh.Data_finTag.AccountName = ""
                        xbh.Data_finTag.RoleName = ""
                        xbh.Data_finTag.ElementName = NullToString(o.Cells(Col_ElementName4).Value)
                        ' First record, for fyear1, with ID Integer_0 and empty parent, account
                        ' and role names.
                        xbh.AddfinTag()

                        'insert the current year data 
                        xbh.Data_finTag.ID = Integer_0
                        xbh.Data_finTag.Amount = ConvertValue(o.Cells(Col_Amt1).Value, typeDouble)
                        xbh.Data_finTag.FYear = fyear2
                        xbh.Data_finTag.ParentElementName = ""
                        xbh.Data_finTag.AccountName = ""
                        xbh.Data_finTag.RoleName = ""
                        xbh.Data_finTag.ElementName = NullToString(o.Cells(Col_ElementName4).Value)
                        ' Only the fyear2 record sets FlagN2.
                        xbh.Data_finTag.FlagN2 = levelFlag
                        xbh.AddfinTag()

                        ' When a stored fyear1 row was found, a further record with its id and
                        ' FlagN1 set to Double_0 is queued.
                        If oldID > Integer_0 Then
                            xbh.Data_finTag.ID = oldID
                            xbh.Data_finTag.FlagN1 = Double_0
                            xbh.AddfinTag()
                        End If

                        ' When a stored fyear2 row was found, its id is queued with FlagN1 set to
                        ' Double_mOne.
                        If currID > Integer_0 Then
                            xbh.Data_finTag.ID = currID
                            xbh.Data_finTag.FlagN1 = Double_mOne
                            xbh.AddfinTag()
                        End If

                        'insert into database
                        Dim ex As BrasatiaException.BrasatiaException = BrasatiaException.BrasatiaException.getNewObject
                        ' Insert returns True on success. On failure the error text is shown and
                        ' the method returns, so later siblings and every parent level are left
                        ' unprocessed.
                        If xbh.Insert(ex, strConnection) = True Then
                        Else
                            Dim msgs As DialogResult = MessageBox.Show(ex.DatabaseError, msgTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Exit Sub
                        End If
                        xbh = Nothing

                        ex = Nothing
                    End If
                Else
                    ' Non-matching nodes feed the fallback value used by matching nodes later in
                    ' the loop.
                    factor = factor + Val(RoundAmount(o.Cells(Col_Amt0).Value))
                    factor2 = factor2 + Val(RoundAmount(o.Cells(Col_Amt1).Value))
                End If
            Next
        Else
            ' Upward pass, reached only through the recursive call: the same filters apply, but
            ' non-matching nodes are not summed.
            For Each o As AdvancedDataGridView.TreeGridNode In e.Nodes
                If NullToString(o.Cells(Col_ReportID_AllNonDetailedTags).Value).Trim.Contains(applyTag) = True Or NullToString(o.Cells(Col_ReportID_AllNonDetailedTags).Value).Trim.Contains(unmapTag) = True Then
                    If (NullToString(o.Cells(Col_ElementName4).Value).Trim = "Depth"
                    ) = False And (NullToString(o.Cells(Col_ElementName3).Value).Trim = "NonControllingInterestsMember"
                    ) = False Then
                        Dim str As String
                        If Not ds_Statutory Is Nothing Then
                            If ds_Statutory.Tables(TableName) IsNot Nothing Then

                                Try
                                    Dim dr() As DataRow
                                    str = "ElementName = '" & EscapeQuote(NullToString(o.Cells(Col_ElementName4).Value)).Trim & "' and FYear= " & fyear1
                                    dr = ds_Statutory.Tables(TableName).Select(str)
                                    If dr.Length > Integer_0 Then
                                        Dim amtstr As Double = ConvertValue(ds_Statutory.Tables(TableName).Compute(sumExpression, str), typeDouble)
                                        o.Cells(Col_Amt0).Value = RoundAmount(amtstr - oldval + prevval)
                                        oldID = ConvertValue(dr(Integer_0)(idColumn), typeInteger)
                                    Else
                                        ' With no stored row, the node shows only the delta:
                                        ' prevval 250 and oldval 200 give 50.
                                        o.Cells(Col_Amt0).Value = RoundAmount(prevval - oldval)
                                    End If
                                    str = "ElementName = '" & EscapeQuote(NullToString(o.Cells(Col_ElementName4).Value)).Trim & "' and FYear= " & fyear2
                                    dr = ds_Statutory.Tables(TableName).Select(str)
                                    If dr.Length > Integer_0 Then
                                        Dim amtstr As Double = ConvertValue(ds_Statutory.Tables(TableName).Compute(sumExpression, str), typeDouble)
                                        o.Cells(Col_Amt1).Value = RoundAmount(amtstr - newval + currval)
                                        currID = ConvertValue(dr(Integer_0)(idColumn), typeInteger)
                                    Else
                                        ' Same fallback for the second year: currval minus newval.
                                        o.Cells(Col_Amt1).Value = RoundAmount(currval - newval)
                                    End If
                                Catch exErr As Exception

                                End Try

                            End If
                        End If
                        Dim xbh As New FinancialTag_BLL

                        'insert the latest year data
                        xbh.Data_finTag.ID = Integer_0
                        xbh.Data_finTag.Amount = ConvertValue(o.Cells(Col_Amt0).Value, typeDouble)
                        xbh.Data_finTag.FYear = fyear1
                        xbh.Data_finTag.ParentElementName = ""
                        xbh.Data_finTag.AccountName = ""
                        xbh.Data_finTag.RoleName = ""
                        xbh.Data_finTag.ElementName = NullToString(o.Cells(Col_ElementName4).Value)
                        xbh.AddfinTag()

                        'insert the current year data 
                        xbh.Data_finTag.ID = Integer_0
                        xbh.Data_finTag.Amount = ConvertValue(o.Cells(Col_Amt1).Value, typeDouble)
                        xbh.Data_finTag.FYear = fyear2
                        xbh.Data_finTag.ParentElementName = ""
                        xbh.Data_finTag.AccountName = ""
                        xbh.Data_finTag.RoleName = ""
                        xbh.Data_finTag.ElementName = NullToString(o.Cells(Col_ElementName4).Value)
                        xbh.Data_finTag.FlagN2 = levelFlag
                        xbh.AddfinTag()

                        If oldID > Integer_0 Then
                            xbh.Data_finTag.ID = oldID
                            xbh.Data_finTag.FlagN1 = Double_0
                            xbh.AddfinTag()
                        End If

                        If currID > Integer_0 Then
                            xbh.Data_finTag.ID = currID
                            xbh.Data_finTag.FlagN1 = Double_mOne
                            xbh.AddfinTag()
                        End If

                        'insert into database
                        Dim ex As BrasatiaException.BrasatiaException = BrasatiaException.BrasatiaException.getNewObject
                        If xbh.Insert(ex, strConnection) = True Then
                        Else
                            ' Restores the cursor before the error dialog and the early return.
                            Me.Cursor = Cursors.Default
                            Dim msgs As DialogResult = MessageBox.Show(ex.DatabaseError, msgTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Exit Sub
                        End If
                        xbh = Nothing

                        ex = Nothing
                    End If
                End If
            Next
        End If

        ' Each level recalculates the children of the next node up, so the same delta is applied
        ' to e, its siblings and each ancestor's siblings until a node with no Parent is reached.
        If Not e.Parent Is Nothing Then
            Me.expandParentStatutory(e.Parent, prevval, currval, oldval, newval, True)

        End If
    End Sub


    ''' <summary>
    ''' Recalculates the counterpart children of e from the amounts of their non-counterpart
    ''' siblings and saves each one. Unlike expandParentStatutory, it does not walk up to the
    ''' parents.
    ''' </summary>
    Private Sub expandCouterpartStatutory(ByVal e As AdvancedDataGridView.TreeGridNode, ByVal prevval As Double, ByVal currval As Double, ByVal oldval As Double, ByVal newval As Double)
        Dim ischeck As Boolean = True
        Dim oldID As Integer = 0
        Dim currID As Integer = 0
        Dim factor As Double = 0
        Dim factor2 As Double = 0
        ' factor and factor2 sum only the non-counterpart nodes already passed, so a counterpart
        ' node takes the total of the siblings listed before it.
        For Each o As AdvancedDataGridView.TreeGridNode In e.Nodes
            ' Nodes without counterpartTag go to the Else branch and are summed. Counterpart nodes
            ' must also carry applyTag or unmapTag, and must not be Depth or
            ' NonControllingInterestsMember, to be saved; otherwise they are skipped without being
            ' summed.
            If NullToString(o.Cells(Col_ReportID_AllNonDetailedTags).Value).Trim.Contains(counterpartTag) = True Then
                If NullToString(o.Cells(Col_ReportID_AllNonDetailedTags).Value).Trim.Contains(applyTag) = True Or NullToString(o.Cells(Col_ReportID_AllNonDetailedTags).Value).Trim.Contains(unmapTag) = True Then
                    If (NullToString(o.Cells(Col_ElementName4).Value).Trim = "Depth"
                    ) = False And (NullToString(o.Cells(Col_ElementName3).Value).Trim = "NonControllingInterestsMember"
                    ) = False Then
                        Dim str As String
                        If Not ds_Statutory Is Nothing AndAlso ds_Statutory.Tables(TableName) IsNot Nothing Then

                            Try
                                Dim dr() As DataRow
                                str = "ElementName = '" & EscapeQuote(NullToString(o.Cells(Col_ElementName4).Value)).Trim & "' and FYear= " & fyear1
                                dr = ds_Statutory.Tables(TableName).Select(str)
                                If dr.Length > Integer_0 Then
                                    Dim amtstr As Double = ConvertValue(ds_Statutory.Tables(TableName).Compute(sumExpression, str), typeDouble)
                                    ' The displayed value is always the sibling sum, whether or
                                    ' not a stored row exists; the stored sum is only used for the
                                    ' comparison below.
                                    o.Cells(Col_Amt0).Value = RoundAmount(factor)
                                    oldID = ConvertValue(dr(Integer_0)(idColumn), typeInteger)
                                    ' If the sibling sum differs from the stored sum adjusted by
                                    ' the delta, prevval is rebased. For example, a stored sum of
                                    ' 1000 with oldval 200 and prevval 250 expects 1050; a factor
                                    ' of 900 differs, so prevval becomes 250 + 200 - 1000 = -550.
                                    If factor <> RoundAmount(amtstr - oldval + prevval) Then
                                        ' prevval is passed ByVal, so the rebased value only
                                        ' affects the comparisons for later nodes in this loop,
                                        ' not the caller.
                                        prevval = prevval + oldval - amtstr
                                    End If
                                Else
                                    o.Cells(Col_Amt0).Value = RoundAmount(factor)
                                End If

                                str = "ElementName = '" & EscapeQuote(NullToString(o.Cells(Col_ElementName4).Value)).Trim & "' and FYear= " & fyear2
                                dr = ds_Statutory.Tables(TableName).Select(str)
                                If dr.Length > Integer_0 Then
                                    Dim amtstr As Double = ConvertValue(ds_Statutory.Tables(TableName).Compute(sumExpression, str), typeDouble)
                                    o.Cells(Col_Amt1).Value = RoundAmount(factor2)
                                    currID = ConvertValue(dr(Integer_0)(idColumn), typeInteger)
                                    If factor2 <> RoundAmount(amtstr - newval + currval) Then
                                        ' Same rebasing for the second year, using currval, newval
                                        ' and the fyear2 stored sum.
                                        currval = currval + newval - amtstr
                                    End If
                                Else
                                    o.Cells(Col_Amt1).Value = RoundAmount(factor2)
                                End If
                            Catch exErr As Exception

                            End Try

                        End If
                        ' Saving follows the same record sequence as expandParentStatutory: one
                        ' record per year, then the update records for any stored ids found.
                        Dim xbh As New FinancialTag_BLL

                        'insert the latest year data
                        xbh.Data_finTag.ID = Integer_0
                        xbh.Data_finTag.Amount = ConvertValue(o.Cells(Col_Amt0).Value, typeDouble)
                        xbh.Data_finTag.FYear = fyear1
                        xbh.Data_finTag.ParentElementName = ""
                        xbh.Data_finTag.AccountName = ""
                        xbh.Data_finTag.RoleName = ""
                        xbh.Data_finTag.ElementName = NullToString(o.Cells(Col_ElementName4).Value)
                        xbh.AddfinTag()

                        'insert the current year data 
                        xbh.Data_finTag.ID = Integer_0
                        xbh.Data_finTag.Amount = ConvertValue(o.Cells(Col_Amt1).Value, typeDouble)
                        xbh.Data_finTag.FYear = fyear2
                        xbh.Data_finTag.ParentElementName = ""
                        xbh.Data_finTag.AccountName = ""
                        xbh.Data_finTag.RoleName = ""
                        xbh.Data_finTag.ElementName = NullToString(o.Cells(Col_ElementName4).Value)
                        xbh.Data_finTag.FlagN2 = levelFlag
                        xbh.AddfinTag()

                        If oldID > Integer_0 Then
                            xbh.Data_finTag.ID = oldID
                            xbh.Data_finTag.FlagN1 = Double_0
                            xbh.AddfinTag()
                        End If

                        If currID > Integer_0 Then
                            xbh.Data_finTag.ID = currID
                            xbh.Data_finTag.FlagN1 = Double_mOne
                            xbh.AddfinTag()
                        End If

                        'insert into database
                        Dim ex As BrasatiaException.BrasatiaException = BrasatiaException.BrasatiaException.getNewObject
                        If xbh.Insert(ex, strConnection) = True Then
                        Else
                            Me.Cursor = Cursors.Default
                            Dim msgs As DialogResult = MessageBox.Show(ex.DatabaseError, msgTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
                            ' A failed insert ends the method, so counterpart nodes later in
                            ' e.Nodes are not recalculated or saved.
                            Exit Sub
                        End If
                        xbh = Nothing

                        ex = Nothing
                    End If
                End If
            Else
                ' Non-counterpart nodes supply the totals shown on the counterpart nodes that
                ' follow them.
                factor = factor + Val(RoundAmount(o.Cells(Col_Amt0).Value))
                factor2 = factor2 + Val(RoundAmount(o.Cells(Col_Amt1).Value))
            End If
        Next
    End Sub
End Class
