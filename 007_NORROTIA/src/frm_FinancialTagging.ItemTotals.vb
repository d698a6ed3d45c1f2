Imports W23ACBLL
Imports W23ACENTITY
Imports WebControlCS
Imports Brasatia.Web.WebUtil
Imports System.IO.File

Partial Public Class frm_FinancialTagging
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Recalculates and saves subtotal amounts in the tagging tree, works out the total-equity
    ''' labels, and colours statement total rows red or white by comparing flagged sums. All of this
    ''' reads the FinancialTaggingTable of dtElementAvaibleResult, filtered by element name and by
    ''' one of two year keys: EndYear for the current column and EndYearFrom for the previous one.
    ''' SetItemTotal walks the child nodes of a tree node, writes the given totals into its subtotal
    ''' rows, and queues entries on a FinancialTag_BLL before inserting them. Calculate_TotalValue
    ''' only reads the table and restyles nodes, so it reflects whatever the dataset held when it
    ''' runs. The please-specify handler looks up an existing row for the selected node, opens
    ''' frm_PleaseSpecify with it, and reloads label data afterwards.
    ''' </summary>
    Private EndYear As Integer
    ''' <summary>
    ''' Year key for the previous-year column. Every lookup and save for that column uses it in
    ''' place of EndYear.
    ''' </summary>
    Private EndYearFrom As Integer
    ''' <summary>
    ''' Every method here checks this dataset and its FinancialTaggingTable for Nothing and skips
    ''' its lookups when either is missing.
    ''' </summary>
    Private dtElementAvaibleResult As DataSet
    ''' <summary>
    ''' Stored into FlagN2 of the previous-year entry that SetItemTotal queues.
    ''' </summary>
    Private CordId As Integer

    ''' <summary>
    ''' Writes totalvaluethisyear and totalvalueprevyear into the two year cells of each qualifying
    ''' subtotal child of e, then saves them with one FinancialTag_BLL Insert per node. The two
    ''' _fromStEqui arguments are used only in the adjustment checks against amounts already stored
    ''' for the element.
    ''' </summary>
    Private Sub SetItemTotal(ByVal e As AdvancedDataGridView.TreeGridNode, ByVal totalvaluethisyear As Double, ByVal totalvalueprevyear As Double, ByVal totalvalueprevyear_fromStEqui As Double, ByVal totalvaluethisyear_fromStEqui As Double)
        ' IsReverse is never reassigned, so existing-row entries always get Flag_One for the
        ' current year and Flag_Two for the previous year.
        Dim IsReverse As Boolean = False


        ' These stay -1 until a stored row for the element and year is found. They are reset
        ' for each node, so an ID found for one node does not carry into later nodes.
        Dim RowID As Integer = -1
        Dim RowIDFrom As Integer = -1
        Dim iCurrentAmount As Double = 0
        Dim iPrevAmount As Double = 0

        ' Only the direct children of e are visited; deeper descendants are not reached by this
        ' loop.
        For Each obj As AdvancedDataGridView.TreeGridNode In e.Nodes
            RowID = -1
            RowIDFrom = -1
            ' Only rows whose column-index cell contains the SubTotal marker are subtotals handled
            ' here.
            If CEnvi.GetValueFromNormal(obj.Cells(FieldManagerColname_ColIndex).Value).Trim.Contains(FieldManagerColname_SubTotal) Then

                ' The node must carry InBS in its balance-sheet cell or InCF in its cash-flow
                ' cell.
                If CEnvi.GetValueFromNormal(obj.Cells(ColIndex_IsBalanceSheet).Value).Trim.Contains("InBS") Or CEnvi.GetValueFromNormal(obj.Cells(ColIndex_IsFlowstatement).Value).Trim.Contains("InCF") Then

                    ' Each tagging-state test is compared with its coloring setting, and both must
                    ' agree. For example, with ColoringTaggedValue True and ColoringUnTaggedValue
                    ' False, only nodes whose state equals FieldManagerColname_Tagged pass.
                    If ((CEnvi.GetValueFromNormal(obj.Cells(ColIndex_TaggingState).Value).Trim = FieldManagerColname_Tagged) = ColoringTaggedValue And (CEnvi.GetValueFromNormal(obj.Cells(ColIndex_TaggingState).Value).Trim = FieldManagerColname_UnTagged) = ColoringUnTaggedValue) Then
                        Dim fintag_BLL As FinancialTag_BLL
                        Dim _returnError As BrasatiaException.BrasatiaException

                        If Not dtElementAvaibleResult Is Nothing Then

                            If Not dtElementAvaibleResult.Tables(FinancialTaggingTable) Is Nothing Then

                                Try

                                    ' Finds stored rows for this element in the EndYear column.
                                    ' The element name goes through convSingleQuat before it is
                                    ' placed in the Select filter text.
                                    Dim drArrayCurrent() As DataRow = _
                                      dtElementAvaibleResult.Tables(FinancialTaggingTable).Select( _
                                        gConst.Quote + CEnvi.convSingleQuat(CEnvi.GetValueFromNormal(obj.Cells(ColIndex_ElName).Value)).Trim + gConst.Quote + " and " + gConst.Quote + FinancialTaggingColname_OriginalYear + gConst.Quote + " = " + CStr(EndYear))

                                    If drArrayCurrent.Length > CommonConst.Number_Zero Then

                                        ' Compute evaluates the amount expression over the same
                                        ' filter, and convtoNumeric turns the result into a
                                        ' number.
                                        Dim CurrentAMount As Double = CDbl(CEnvi.convtoNumeric(dtElementAvaibleResult.Tables(FinancialTaggingTable).Compute(FinancialTaggingColname_Amount, gConst.Quote + CEnvi.convSingleQuat(CEnvi.GetValueFromNormal(obj.Cells(ColIndex_ElName).Value)).Trim + gConst.Quote + " and " + gConst.Quote + FinancialTaggingColname_OriginalYear + gConst.Quote + " = " + CStr(EndYear))))


                                        ' The cell is written before the adjustment below, so it
                                        ' always shows the value passed in.
                                        obj.Cells(ColIndex_ThisYear_rowData).Value = RemoveTSep(totalvaluethisyear)
                                        ' Only the first matching row's ID is kept, even when
                                        ' several rows match.
                                        RowID = CInt(CEnvi.convtoNumeric(drArrayCurrent(CommonConst.Number_Zero)(FinancialTaggingColname_ID)))


                                        ' Example: with thisyear 100, CurrentAMount 30 and
                                        ' prevFromStEqui 10, the check gives 30 - 10 + 100 = 120,
                                        ' which differs from 100, so thisyear becomes 100 + 10 -
                                        ' 30 = 80. Because the parameter is reused, the adjusted
                                        ' value is what later subtotal nodes receive.
                                        If totalvaluethisyear <> RemoveTSep(CurrentAMount - totalvalueprevyear_fromStEqui + totalvaluethisyear) Then

                                            totalvaluethisyear = totalvaluethisyear + totalvalueprevyear_fromStEqui - CurrentAMount
                                        End If
                                    Else
                                        ' With no stored row, the cell still takes the total but
                                        ' no adjustment is made.
                                        obj.Cells(ColIndex_ThisYear_rowData).Value = RemoveTSep(totalvaluethisyear)

                                    End If

                                    ' The same lookup as above, keyed by EndYearFrom for the
                                    ' previous-year column.
                                    Dim drArrayCurrent_FromStEquity() As DataRow = _
                                    dtElementAvaibleResult.Tables(FinancialTaggingTable).Select( _
                                       gConst.Quote + CEnvi.convSingleQuat(CEnvi.GetValueFromNormal(obj.Cells(ColIndex_ElName).Value)).Trim + gConst.Quote + " and " + gConst.Quote + FinancialTaggingColname_OriginalYear + gConst.Quote + " = " + CStr(EndYearFrom))

                                    If drArrayCurrent_FromStEquity.Length > CommonConst.Number_Zero Then
                                        Dim CurrentAMount As Double = CDbl(CEnvi.convtoNumeric(dtElementAvaibleResult.Tables(FinancialTaggingTable).Compute(FinancialTaggingColname_Amount, gConst.Quote + CEnvi.convSingleQuat(CEnvi.GetValueFromNormal(obj.Cells(ColIndex_ElName).Value)).Trim + gConst.Quote + " and " + gConst.Quote + FinancialTaggingColname_OriginalYear + gConst.Quote + " = " + CStr(EndYearFrom))))

                                        ' The previous-year total goes into the
                                        ' PrevYear_rowData_FromStEquity column, not a separate
                                        ' previous-year column.
                                        obj.Cells(PrevYear_rowData_FromStEquity).Value = RemoveTSep(totalvalueprevyear)
                                        RowIDFrom = CInt(CEnvi.convtoNumeric(drArrayCurrent_FromStEquity(CommonConst.Number_Zero)(FinancialTaggingColname_ID)))

                                        ' Example: with prev 50, CurrentAMount 20 and
                                        ' thisFromStEqui 5, the check gives 20 - 5 + 50 = 65,
                                        ' which differs from 50, so prev becomes 50 + 5 - 20 = 35
                                        ' for later nodes.
                                        If totalvalueprevyear <> RemoveTSep(CurrentAMount - totalvaluethisyear_fromStEqui + totalvalueprevyear) Then
                                            totalvalueprevyear = totalvalueprevyear + totalvaluethisyear_fromStEqui - CurrentAMount
                                        End If

                                    Else

                                        obj.Cells(PrevYear_rowData_FromStEquity).Value = RemoveTSep(totalvalueprevyear)
                                    End If

                                Catch ex As Exception

                                End Try
                            End If
                        End If

                        ' A new BLL is made per node. The first entry has ID zero and the
                        ' current-year amount read back from the cell just written, with blank
                        ' parent, account and role names.
                        fintag_BLL = New FinancialTag_BLL
                        fintag_BLL.Data_finTag.ID = CommonConst.Number_Zero
                        fintag_BLL.Data_finTag.Amount = CDec(CEnvi.convtoNumeric(obj.Cells(ColIndex_ThisYear_rowData).Value))
                        fintag_BLL.Data_finTag.FYear = EndYear
                        fintag_BLL.Data_finTag.ParentElementName = ""
                        fintag_BLL.Data_finTag.AccountName = ""
                        fintag_BLL.Data_finTag.RoleName = ""
                        fintag_BLL.Data_finTag.ElementName = CEnvi.GetValueFromNormal(obj.Cells(ColIndex_ElName).Value)
                        fintag_BLL.AddfinTag()

                        ' The second entry also has ID zero and carries the previous-year cell
                        ' amount under EndYearFrom.
                        fintag_BLL.Data_finTag.ID = CommonConst.Number_Zero
                        fintag_BLL.Data_finTag.Amount = CDec(CEnvi.convtoNumeric(obj.Cells(PrevYear_rowData_FromStEquity).Value))
                        fintag_BLL.Data_finTag.FYear = EndYearFrom
                        fintag_BLL.Data_finTag.ParentElementName = ""
                        fintag_BLL.Data_finTag.AccountName = ""
                        fintag_BLL.Data_finTag.RoleName = ""
                        fintag_BLL.Data_finTag.ElementName = CEnvi.GetValueFromNormal(obj.Cells(ColIndex_ElName).Value)
                        ' Only the previous-year entry has FlagN2 set to CordId here.
                        fintag_BLL.Data_finTag.FlagN2 = CordId
                        fintag_BLL.AddfinTag()



                        ' When a stored current-year row was found for this node, one more
                        ' entry reuses its ID with FlagN1 set.
                        If RowID > Number_Zero Then
                            fintag_BLL.Data_finTag.ID = RowID
                            fintag_BLL.Data_finTag.FlagN1 = If(IsReverse = True, CommonConst.Flag_Two, CommonConst.Flag_One)
                            fintag_BLL.AddfinTag()
                        End If
                        ' The same for the stored previous-year row, using the opposite flag
                        ' value.
                        If RowIDFrom > Number_Zero Then
                            fintag_BLL.Data_finTag.ID = RowIDFrom
                            fintag_BLL.Data_finTag.FlagN1 = If(IsReverse = True, CommonConst.Flag_One, CommonConst.Flag_Two)

                            fintag_BLL.AddfinTag()
                        End If

                        ' A fresh error object goes to Insert so that DatabaseError can be shown
                        ' if the save fails.
                        _returnError = BrasatiaException.BrasatiaException.getNewObject

                        ' Insert saves every entry queued by AddfinTag for this node. On success
                        ' the loop moves to the next child.
                        If fintag_BLL.Insert(_returnError, UserInfo) = True Then
                            'added successfully 

                        Else

                            'error occured
                            Me.Cursor = Cursors.Default
                            Dim rs As DialogResult = MessageBox.Show(_returnError.DatabaseError, PublicMsg_title_Alert, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            ' Leaving here ends the loop, so subtotal nodes after the failed one
                            ' are neither written nor saved.
                            Exit Sub
                        End If

                        fintag_BLL = Nothing
                        _returnError = Nothing

                    End If
                End If
            End If
        Next

    End Sub

    ''' <summary>
    ''' Sets both total-equity labels and colours four statement total rows using sums computed from
    ''' FinancialTaggingTable. Nothing is written back to the dataset. Each check covers EndYear and
    ''' EndYearFrom, and a row turns red when either year fails.
    ''' </summary>
    Private Sub Calculate_TotalValue()


        If Not dtElementAvaibleResult Is Nothing Then


            If Not dtElementAvaibleResult.Tables(FinancialTaggingTable) Is Nothing Then
                ' Any exception is caught and ignored, leaving labels and colours as far as they
                ' got.
                Try

                    ' EndYear values at or above TwoYear use the FlagN3 subtraction and colour the
                    ' rows; EndYear equal to OneYear only sets labels.
                    If EndYear >= CommonConst.TwoYear Then
                        ' The year total is taken first. The FlagN3 constant is then appended to
                        ' the year filter to narrow it, and that sum is subtracted. Example: year
                        ' rows sum to 500 and the narrowed rows to 120, so the label shows 380.
                        Label_TotalEquity.Text = RemoveTSep(CDec(CEnvi.convtoNumeric(dtElementAvaibleResult.Tables(FinancialTaggingTable).Compute(FinancialTaggingColname_Amount, FinancialTaggingColname_OriginalYear & gConst.Equal_To & EndYear))))
                        ' Val reads the label text back as a number before the subtraction. The
                        ' Decimal result is stored back as text.
                        Label_TotalEquity.Text = CDec(Val(Label_TotalEquity.Text) - RemoveTSep(CDec(CEnvi.convtoNumeric(dtElementAvaibleResult.Tables(FinancialTaggingTable).Compute(FinancialTaggingColname_Amount, FinancialTaggingColname_OriginalYear & gConst.Equal_To & EndYear & FinancialTaggingColname_FlagN3)))))


                        ' The same equity calculation for the previous-year label, keyed by
                        ' EndYearFrom.
                        Label_TotalEquity_frmSteQuiy1.Text = RemoveTSep(CDec(CEnvi.convtoNumeric(dtElementAvaibleResult.Tables(FinancialTaggingTable).Compute(FinancialTaggingColname_Amount, FinancialTaggingColname_OriginalYear & gConst.Equal_To & EndYearFrom))))
                        Label_TotalEquity_frmSteQuiy1.Text = CDec(Val(Label_TotalEquity_frmSteQuiy1.Text) - RemoveTSep(CDec(CEnvi.convtoNumeric(dtElementAvaibleResult.Tables(FinancialTaggingTable).Compute(FinancialTaggingColname_Amount, FinancialTaggingColname_OriginalYear & gConst.Equal_To & EndYearFrom & FinancialTaggingColname_FlagN3)))))

                        Dim totalvaluebs_curr As Double
                        Dim totalvaluebs_prev As Double
                        Dim totalvaluebs_curr_fromqui As Double
                        Dim totalvaluebs_prev_fromqui As Double
                        ' Balance-sheet check: the FlagN8 sum is compared with the FlagN4 sum for
                        ' each year. Example: 900 against 1000 passes, while 1100 against 1000
                        ' turns the row red.
                        totalvaluebs_curr = CDec(CEnvi.convtoNumeric(dtElementAvaibleResult.Tables(FinancialTaggingTable).Compute(FinancialTaggingColname_Amount, FinancialTaggingColname_OriginalYear & gConst.Equal_To & EndYear & FinancialTaggingColname_FlagN8)))
                        totalvaluebs_prev = CDec(CEnvi.convtoNumeric(dtElementAvaibleResult.Tables(FinancialTaggingTable).Compute(FinancialTaggingColname_Amount, FinancialTaggingColname_OriginalYear & gConst.Equal_To & EndYear & FinancialTaggingColname_FlagN4)))

                        totalvaluebs_curr_fromqui = CDec(CEnvi.convtoNumeric(dtElementAvaibleResult.Tables(FinancialTaggingTable).Compute(FinancialTaggingColname_Amount, FinancialTaggingColname_OriginalYear & gConst.Equal_To & EndYearFrom & FinancialTaggingColname_FlagN8)))
                        totalvaluebs_prev_fromqui = CDec(CEnvi.convtoNumeric(dtElementAvaibleResult.Tables(FinancialTaggingTable).Compute(FinancialTaggingColname_Amount, FinancialTaggingColname_OriginalYear & gConst.Equal_To & EndYearFrom & FinancialTaggingColname_FlagN4)))
                        ' Or evaluates both year comparisons, and either one failing is enough for
                        ' red. White is set only when both pass.
                        If totalvaluebs_curr > totalvaluebs_prev Or totalvaluebs_curr_fromqui > totalvaluebs_prev_fromqui Then
                            Dim roww As AdvancedDataGridView.TreeGridNode = GetNodeByElementName(ELNAme_TotalLiabilities_And_shareHoldersEquity)
                            If roww IsNot Nothing Then
                                roww.DefaultCellStyle.BackColor = Color.Red
                            End If
                        Else
                            Dim roww As AdvancedDataGridView.TreeGridNode = GetNodeByElementName(ELNAme_TotalLiabilities_And_shareHoldersEquity)
                            If roww IsNot Nothing Then
                                roww.DefaultCellStyle.BackColor = Color.White
                            End If
                        End If

                        'total asset
                        Dim fetured_bgcolor As Boolean = False
                        ' Total-assets check: red when the FlagN9 sum is smaller than the FlagN5
                        ' sum in either year.
                        Dim totalvaluebs_curr_total_asset As Double = CDec(CEnvi.convtoNumeric(dtElementAvaibleResult.Tables(FinancialTaggingTable).Compute(FinancialTaggingColname_Amount, FinancialTaggingColname_OriginalYear & gConst.Equal_To & EndYear & FinancialTaggingColname_FlagN9)))
                        Dim totalvaluebs_prev_total_asset As Double = CDec(CEnvi.convtoNumeric(dtElementAvaibleResult.Tables(FinancialTaggingTable).Compute(FinancialTaggingColname_Amount, FinancialTaggingColname_OriginalYear & gConst.Equal_To & EndYear & FinancialTaggingColname_FlagN5)))

                        Dim totalvaluebs_curr_total_asset_fromSte As Double = CDec(CEnvi.convtoNumeric(dtElementAvaibleResult.Tables(FinancialTaggingTable).Compute(FinancialTaggingColname_Amount, FinancialTaggingColname_OriginalYear & gConst.Equal_To & EndYearFrom & FinancialTaggingColname_FlagN9)))
                        Dim totalvaluebs_prev_total_asset_fromSte As Double = CDec(CEnvi.convtoNumeric(dtElementAvaibleResult.Tables(FinancialTaggingTable).Compute(FinancialTaggingColname_Amount, FinancialTaggingColname_OriginalYear & gConst.Equal_To & EndYearFrom & FinancialTaggingColname_FlagN5)))

                        If totalvaluebs_curr_total_asset < totalvaluebs_prev_total_asset Or totalvaluebs_curr_total_asset_fromSte < totalvaluebs_prev_total_asset_fromSte Then
                            Dim roww As AdvancedDataGridView.TreeGridNode = GetNodeByElementName(ELNAme_TotalAssets)
                            If roww IsNot Nothing Then
                                roww.DefaultCellStyle.BackColor = Color.Red
                                fetured_bgcolor = True
                            End If
                        Else
                            Dim roww As AdvancedDataGridView.TreeGridNode = GetNodeByElementName(ELNAme_TotalAssets)
                            If roww IsNot Nothing Then
                                roww.DefaultCellStyle.BackColor = Color.White
                            End If
                        End If

                        ' Current-assets check: red on the TotCurrAsset row when the FlagN6 sum
                        ' exceeds the FlagN7 sum in either year.
                        Dim totalvaluebs_curr_totalcurAssets_20 As Double = CDec(CEnvi.convtoNumeric(dtElementAvaibleResult.Tables(FinancialTaggingTable).Compute(FinancialTaggingColname_Amount, FinancialTaggingColname_OriginalYear & gConst.Equal_To & EndYear & FinancialTaggingColname_FlagN6)))
                        Dim totalvaluebs_prev_totalcurAssets_20 As Double = CDec(CEnvi.convtoNumeric(dtElementAvaibleResult.Tables(FinancialTaggingTable).Compute(FinancialTaggingColname_Amount, FinancialTaggingColname_OriginalYear & gConst.Equal_To & EndYear & FinancialTaggingColname_FlagN7)))

                        Dim totalvaluebs_curr_totalcurAssets_20_fromSte As Double = CDec(CEnvi.convtoNumeric(dtElementAvaibleResult.Tables(FinancialTaggingTable).Compute(FinancialTaggingColname_Amount, FinancialTaggingColname_OriginalYear & gConst.Equal_To & EndYearFrom & FinancialTaggingColname_FlagN6)))
                        Dim totalvaluebs_prev_totalcurAssets_20_fromSte As Double = CDec(CEnvi.convtoNumeric(dtElementAvaibleResult.Tables(FinancialTaggingTable).Compute(FinancialTaggingColname_Amount, FinancialTaggingColname_OriginalYear & gConst.Equal_To & EndYearFrom & FinancialTaggingColname_FlagN7)))
                        If totalvaluebs_curr_totalcurAssets_20 > totalvaluebs_prev_totalcurAssets_20 Or totalvaluebs_curr_totalcurAssets_20_fromSte > totalvaluebs_prev_totalcurAssets_20_fromSte Then
                            Dim roww As AdvancedDataGridView.TreeGridNode = GetNodeByElementName(ELNAme_TotCurrAsset)
                            If roww IsNot Nothing Then
                                roww.DefaultCellStyle.BackColor = Color.Red
                                fetured_bgcolor = True
                            End If
                        Else
                            Dim roww As AdvancedDataGridView.TreeGridNode = GetNodeByElementName(ELNAme_TotCurrAsset)
                            If roww IsNot Nothing Then
                                roww.DefaultCellStyle.BackColor = Color.White
                            End If
                        End If

                        ' The TotalAssets row is also set to white when neither asset check set
                        ' red.
                        If fetured_bgcolor = False Then
                            Dim roww As AdvancedDataGridView.TreeGridNode = GetNodeByElementName(ELNAme_TotalAssets)
                            If roww IsNot Nothing Then
                                roww.DefaultCellStyle.BackColor = Color.White
                            End If
                        End If

                        'income statement
                        Dim totalvalueis_curr As Double
                        Dim totalvalueis_prev As Double
                        Dim totalvalueis_curr_fromqui As Double
                        Dim totalvalueis_prev_fromqui As Double

                        ' Income-statement check: any difference between the FlagN10 and FlagN12
                        ' sums, in either direction, turns the row red.
                        totalvalueis_curr = CDec(CEnvi.convtoNumeric(dtElementAvaibleResult.Tables(FinancialTaggingTable).Compute(FinancialTaggingColname_Amount, FinancialTaggingColname_OriginalYear & gConst.Equal_To & EndYear & FinancialTaggingColname_FlagN10)))
                        totalvalueis_prev = CDec(CEnvi.convtoNumeric(dtElementAvaibleResult.Tables(FinancialTaggingTable).Compute(FinancialTaggingColname_Amount, FinancialTaggingColname_OriginalYear & gConst.Equal_To & EndYear & FinancialTaggingColname_FlagN12)))

                        totalvalueis_curr_fromqui = CDec(CEnvi.convtoNumeric(dtElementAvaibleResult.Tables(FinancialTaggingTable).Compute(FinancialTaggingColname_Amount, FinancialTaggingColname_OriginalYear & gConst.Equal_To & EndYearFrom & FinancialTaggingColname_FlagN10)))
                        totalvalueis_prev_fromqui = CDec(CEnvi.convtoNumeric(dtElementAvaibleResult.Tables(FinancialTaggingTable).Compute(FinancialTaggingColname_Amount, FinancialTaggingColname_OriginalYear & gConst.Equal_To & EndYearFrom & FinancialTaggingColname_FlagN12)))
                        If totalvalueis_curr <> totalvalueis_prev Or totalvalueis_curr_fromqui <> totalvalueis_prev_fromqui Then
                            Dim roww As AdvancedDataGridView.TreeGridNode = GetNodeByElementName(ELNAme_IncomeStatement)
                            If roww IsNot Nothing Then
                                roww.DefaultCellStyle.BackColor = Color.Red
                            End If
                        Else
                            Dim roww As AdvancedDataGridView.TreeGridNode = GetNodeByElementName(ELNAme_IncomeStatement)
                            If roww IsNot Nothing Then
                                roww.DefaultCellStyle.BackColor = Color.White
                            End If
                        End If
                        'cash flow statement
                        Dim totalvalue_curr As Double
                        Dim totalvalue_prev As Double
                        Dim totalvalue_curr_fromqui As Double
                        Dim totalvalue_prev_fromqui As Double
                        ' Cash-flow check: any difference between the FlagN11 and FlagN13 sums, in
                        ' either year, turns the row red.
                        totalvalue_curr = CDec(CEnvi.convtoNumeric(dtElementAvaibleResult.Tables(FinancialTaggingTable).Compute(FinancialTaggingColname_Amount, FinancialTaggingColname_OriginalYear & gConst.Equal_To & EndYear & FinancialTaggingColname_FlagN11)))
                        totalvalue_prev = CDec(CEnvi.convtoNumeric(dtElementAvaibleResult.Tables(FinancialTaggingTable).Compute(FinancialTaggingColname_Amount, FinancialTaggingColname_OriginalYear & gConst.Equal_To & EndYear & FinancialTaggingColname_FlagN13)))

                        totalvalue_curr_fromqui = CDec(CEnvi.convtoNumeric(dtElementAvaibleResult.Tables(FinancialTaggingTable).Compute(FinancialTaggingColname_Amount, FinancialTaggingColname_OriginalYear & gConst.Equal_To & EndYearFrom & FinancialTaggingColname_FlagN11)))
                        totalvalue_prev_fromqui = CDec(CEnvi.convtoNumeric(dtElementAvaibleResult.Tables(FinancialTaggingTable).Compute(FinancialTaggingColname_Amount, FinancialTaggingColname_OriginalYear & gConst.Equal_To & EndYearFrom & FinancialTaggingColname_FlagN13)))


                        If totalvalue_curr <> totalvalue_prev Or totalvalue_curr_fromqui <> totalvalue_prev_fromqui Then
                            Dim row As AdvancedDataGridView.TreeGridNode = GetNodeByElementName(ELNAme_CashFlowstatment)
                            If row IsNot Nothing Then
                                row.DefaultCellStyle.BackColor = Color.Red
                            End If
                        Else
                            Dim row As AdvancedDataGridView.TreeGridNode = GetNodeByElementName(ELNAme_CashFlowstatment)
                            If row IsNot Nothing Then
                                row.DefaultCellStyle.BackColor = Color.White
                            End If
                        End If


                    Else
                        ' EndYear values below TwoYear other than OneYear change neither labels
                        ' nor colours.
                        If EndYear = CommonConst.OneYear Then

                            ' For OneYear, each label is the FlagN1 sum minus the FlagN2 sum for
                            ' its year key.
                            Label_TotalEquity.Text = CDec(CEnvi.convtoNumeric(dtElementAvaibleResult.Tables(FinancialTaggingTable).Compute(FinancialTaggingColname_Amount, FinancialTaggingColname_OriginalYear & gConst.Equal_To & EndYear & FinancialTaggingColname_FlagN1)))
                            Label_TotalEquity.Text = Val(Label_TotalEquity.Text) - (CDec(CEnvi.convtoNumeric(dtElementAvaibleResult.Tables(FinancialTaggingTable).Compute(FinancialTaggingColname_Amount, FinancialTaggingColname_OriginalYear & gConst.Equal_To & EndYear & FinancialTaggingColname_FlagN2))))

                            Label_TotalEquity_frmSteQuiy1.Text = CDec(CEnvi.convtoNumeric(dtElementAvaibleResult.Tables(FinancialTaggingTable).Compute(FinancialTaggingColname_Amount, FinancialTaggingColname_OriginalYear & gConst.Equal_To & EndYearFrom & FinancialTaggingColname_FlagN1)))
                            Label_TotalEquity_frmSteQuiy1.Text = Val(Label_TotalEquity_frmSteQuiy1.Text) - (CDec(CEnvi.convtoNumeric(dtElementAvaibleResult.Tables(FinancialTaggingTable).Compute(FinancialTaggingColname_Amount, FinancialTaggingColname_OriginalYear & gConst.Equal_To & EndYearFrom & FinancialTaggingColname_FlagN2))))


                        End If

                    End If


                Catch ex As Exception

                End Try
            End If
        End If

    End Sub

    ''' <summary>
    ''' Opens the please-specify dialog for the selected tree node, passing any stored row for it,
    ''' then refreshes label data.
    ''' </summary>
    Private Sub Treenode_AddPleaseSpecfiy__Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Treenode_AddPleaseSpecfiy_.Click

        ' The lookup key is the selected node's column-index cell, escaped and trimmed, followed
        ' by the SubPleaseSpecify suffix.
        Dim str As String = CEnvi.convSingleQuat(CEnvi.GetValueFromNormal(Treegrid_Main.CurrentNode.Cells(FieldManagerColname_ColIndex).Value)).Trim + FieldManagerColname_SubPleaseSpecify
        Dim RowID As Integer = Number_Zero
        Dim AccountName As String = ""


        If Not dtElementAvaibleResult Is Nothing Then

            If Not dtElementAvaibleResult.Tables(FinancialTaggingTable) Is Nothing Then
                ' Only the EndYear column is searched; previous-year rows are not looked up here.
                Dim drArray() As DataRow = dtElementAvaibleResult.Tables(FinancialTaggingTable).Select(gConst.Quote + str.Trim + gConst.Quote + " and " + gConst.Quote + FinancialTaggingColname_OriginalYear + gConst.Quote + " = " + CStr(EndYear))
                If drArray.Length > CommonConst.Number_Zero Then
                    ' The first match supplies the ID and account name. Without a match the dialog
                    ' gets ID zero and an empty account name.
                    RowID = CInt(CEnvi.convtoNumeric(drArray(0)(FinancialTaggingColname_ID)))
                    AccountName = CEnvi.GetValueFromNormal(drArray(0)(FinancialTaggingColname_AccountName))
                End If
            End If
        End If
        Dim frmpleaseSpecify As New frm_PleaseSpecify()
        ' SendOption must run before ShowDialog so the dialog opens with the key, ID, year and
        ' account name.
        frmpleaseSpecify.SendOption(str, RowID, EndYear, AccountName)
        ' The dialog is modal and its result is not examined.
        Dim dialogs As DialogResult = frmpleaseSpecify.ShowDialog()
        frmpleaseSpecify.Dispose()


        ' Label data is reloaded however the dialog was closed.
        GetAddedDeletedLabelData()
    End Sub


End Class
