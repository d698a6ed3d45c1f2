Imports W23ACBLL
Imports W23ACEntity
Imports WebControlCS

Partial Public Class frm_SharePaymentDetail
    Inherits System.Windows.Forms.Form

    Private iRowHover_DataGridView As Integer
    Private iColumnHover_DataGridView As Integer

    'ALTERNATIVE
    Private oAltS_NextPayment_BLL As AltS_NextPayment_BLL
    Private oAuthcapidMasterId As Integer
    Private oDataAlternative As DataSet


    ''' <summary>
    ''' Only runs when the box becomes ticked, and only for rows whose check cell is ticked. Each
    ''' such row's ready-to-pay value is copied into its pay-amount cell. Unticking changes nothing.
    ''' Any exception is swallowed, so rows handled before a failure keep their copied values.
    ''' </summary>
    Private Sub chkAll_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkAll.CheckedChanged

        Try
            If chkAll.Checked = True Then

                For Each oRow As DataGridViewRow In Me.dgvNextPayment.Rows
                    If oRow.Cells(NextPayment_dgvcbCheck.Index).Value = True Then

                        ' The ready-to-pay cell holds either 0 or a text with a currency suffix,
                        ' as written by UpdateEventCheckRow, and that value is copied over as it
                        ' is.
                        oRow.Cells(NextPayment_dgvtxtAmountPay.Index).Value = oRow.Cells(NextPayment_dgvtxtAmountReadyPay.Index).Value

                    End If
                Next
            End If
        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' Records the row and column of the cell just entered in the grid.
    ''' </summary>
    Private Sub dgvNextPayment_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvNextPayment.CellEnter
        iRowHover_DataGridView = e.RowIndex
        iColumnHover_DataGridView = e.ColumnIndex
    End Sub
    ''' <summary>
    ''' Handling this event suppresses the grid's default error dialog for cell values that cannot
    ''' be formatted or parsed.
    ''' </summary>
    Private Sub dgvNextPayment_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgvNextPayment.DataError
        e.Cancel = True
    End Sub

    ''' <summary>
    ''' Recalculates a row only when its check-box column changes. Because
    ''' dgvNextPayment_CurrentCellDirtyStateChanged commits edits at once, ticking a box runs this
    ''' straight away rather than when the cell is left.
    ''' </summary>
    Private Sub dgvNextPayment_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvNextPayment.CellValueChanged, cboNextPayment.SelectedIndexChanged
        Try

            If e.ColumnIndex = NextPayment_dgvcbCheck.Index Then
                UpdateEventCheckRow(Me.dgvNextPayment.Rows(e.RowIndex))
            End If
        Catch ex As Exception

        End Try

    End Sub

#Region "ALTERNATIVE"

    ''' <summary>
    ''' Each of the three radio handlers passes its own code to UpdateChangedDateRadio: 1 for the
    ''' pay date, 2 for flag date 1, 3 for flag date 2, and 0 whenever its radio is cleared.
    ''' </summary>
    Private Sub rdoAltNP_PayDate_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoAltNP_PayDate.ValueChanged
        If rdoAltNP_PayDate.Checked Then
            UpdateChangedDateRadio(1)
        Else
            UpdateChangedDateRadio(0)
        End If

    End Sub
    Private Sub rdoAltNP_PayFlagDate1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoAltNP_PayFlagDate1.ValueChanged
        If rdoAltNP_PayFlagDate1.Checked Then
            UpdateChangedDateRadio(2)
        Else
            UpdateChangedDateRadio(0)
        End If
    End Sub
    Private Sub rdoAltNP_PayFlagDate2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoAltNP_PayFlagDate2.ValueChanged
        If rdoAltNP_PayFlagDate2.Checked Then
            UpdateChangedDateRadio(3)
        Else
            UpdateChangedDateRadio(0)
        End If
    End Sub

    ''' <summary>
    ''' Codes 1 to 3 make the chosen radio's own picker or check box follow that radio. They clear
    ''' the other two radios and leave the other two check boxes ticked and enabled. Codes 0, -1 and
    ''' -2 share one reset branch, and any exception is swallowed.
    ''' </summary>
    Private Sub UpdateChangedDateRadio(ByVal iCalled As Integer)

        Try

            If iCalled = 1 Then

                dtpAltNP_PayDate.Enabled = rdoAltNP_PayDate.Checked

                ' Clearing another radio here fires that radio's own handler, which calls back
                ' into this method with code 0.
                If rdoAltNP_PayFlagDate1.Checked Then

                    rdoAltNP_PayFlagDate1.Checked = False
                    chkAltNP_PayFlagDate1.Checked = True
                    chkAltNP_PayFlagDate1.Enabled = True

                End If

                If rdoAltNP_PayFlagDate2.Checked Then

                    rdoAltNP_PayFlagDate2.Checked = False
                    chkAltNP_PayFlagDate2.Checked = True
                    chkAltNP_PayFlagDate2.Enabled = True

                End If
            End If
            If iCalled = 2 Then

                chkAltNP_PayFlagDate1.Enabled = rdoAltNP_PayFlagDate1.Checked

                If rdoAltNP_PayDate.Checked Then

                    rdoAltNP_PayDate.Checked = False
                    dtpAltNP_PayDate.Checked = True
                    dtpAltNP_PayDate.Enabled = True

                End If

                If rdoAltNP_PayFlagDate2.Checked Then

                    rdoAltNP_PayFlagDate2.Checked = False
                    chkAltNP_PayFlagDate2.Checked = True
                    chkAltNP_PayFlagDate2.Enabled = True

                End If
            End If
            If iCalled = 3 Then

                chkAltNP_PayFlagDate2.Enabled = rdoAltNP_PayFlagDate2.Checked

                If rdoAltNP_PayDate.Checked Then

                    rdoAltNP_PayDate.Checked = False
                    dtpAltNP_PayDate.Checked = True
                    dtpAltNP_PayDate.Enabled = True

                End If

                If rdoAltNP_PayFlagDate1.Checked Then
                    rdoAltNP_PayFlagDate1.Checked = False
                    chkAltNP_PayFlagDate1.Checked = True
                    chkAltNP_PayFlagDate1.Enabled = True

                End If
            End If

            ' The reset branch sets every radio, unticks the pay-date picker and both flag check
            ' boxes, and enables all three.
            If iCalled = 0 OrElse iCalled = -1 OrElse iCalled = -2 Then

                rdoAltNP_PayDate.Checked = True
                rdoAltNP_PayFlagDate1.Checked = True
                rdoAltNP_PayFlagDate2.Checked = True
                dtpAltNP_PayDate.Checked = False
                dtpAltNP_PayDate.Enabled = True
                chkAltNP_PayFlagDate1.Checked = False
                chkAltNP_PayFlagDate1.Enabled = True
                chkAltNP_PayFlagDate2.Checked = False
                chkAltNP_PayFlagDate2.Enabled = True

            End If

        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Hooks the key filter onto the grid's text-box editor. Removing the handler before adding it
    ''' means a reused editor never ends up with the handler attached twice. If the editor is not a
    ''' TextBox, the cast throws and the catch leaves it unhooked.
    ''' </summary>
    Private Sub dgvNextPayment_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgvNextPayment.EditingControlShowing
        Try
            Dim txt As TextBox = CType(e.Control, TextBox)
            RemoveHandler txt.KeyPress, AddressOf dgvNextPayment_KeyPress
            AddHandler txt.KeyPress, AddressOf dgvNextPayment_KeyPress

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Acts only while the current cell is in the pay-amount column; keys typed in other columns
    ''' are not touched. Setting Handled to True stops the key from reaching the text box.
    ''' </summary>
    Private Sub dgvNextPayment_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)

        If Me.dgvNextPayment.CurrentCell.ColumnIndex = NextPayment_dgvtxtAmountPay.Index Then
            If IsNumeric(e.KeyChar.ToString()) Or e.KeyChar = ControlChars.Back Or e.KeyChar = "," Or e.KeyChar = "0.0" Then
                e.Handled = False
            Else
                e.Handled = True
            End If
        End If

    End Sub
    ''' <summary>
    ''' UpdateEventCheckRow adds the share columns to the total only while they are visible. A state
    ''' change on the sum, share-1 or share-3 column therefore recomputes every row.
    ''' </summary>
    Private Sub dgvNextPayment_ColumnStateChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewColumnStateChangedEventArgs) Handles dgvNextPayment.ColumnStateChanged
        If e.Column.Index = NextPayment_dgvtxtSumAmountPayable.Index Or e.Column.Index = NextPayment_dgvtxtAmountShare3.Index Or e.Column.Index = NextPayment_dgvtxtAmountShare1.Index Then
            UpdateEventCheck()
        End If
    End Sub
    ''' <summary>
    ''' For each ticked row, fills the business layer's DataAltS_NextPayment record from the row's
    ''' Tag, the date radios, the call-investment check boxes and the pay-amount cell. It then calls
    ''' AddAltS_NextPayment_AddParent followed by AddAltS_NextPayment_AddToList. Any exception ends
    ''' the loop silently, leaving the rows before it already added.
    ''' </summary>
    Private Sub UpdateEventSaveAS_NextPayment()
        Dim oAltS_NextPayment As AltS_NextPayment
        Try
            For i = 0 To Me.dgvNextPayment.Rows.Count - 1
                If Me.dgvNextPayment(NextPayment_dgvcbCheck.Index, i).Value = True Then
                    ' The row Tag is the AltS_NextPayment built in UpdateLoadNextPayment_Category.
                    ' When it is Nothing, the ids in the record are not assigned for this row.
                    oAltS_NextPayment = Me.dgvNextPayment.Rows(i).Tag
                    If Not oAltS_NextPayment Is Nothing Then

                        oAltS_NextPayment_BLL.DataAltS_NextPayment.AuthcapialMasterId = oAltS_NextPayment.AuthcapialMasterId
                        oAltS_NextPayment_BLL.DataAltS_NextPayment.ShareAllotmentId = oAltS_NextPayment.ShareAllotmentId
                        oAltS_NextPayment_BLL.DataAltS_NextPayment.Id = oAltS_NextPayment.Id
                    End If

                    If rdoAltNP_PayDate.Checked Then
                        ' All three dates go through UtilHelper.DateToNumber; the pay date is
                        ' stored as Int64 and the two flag dates as Double.
                        oAltS_NextPayment_BLL.DataAltS_NextPayment.NP_ICSL_PayDate = Convert.ToInt64(UtilHelper.DateToNumber(rdoAltNP_PayDate.Value))
                    End If

                    If rdoAltNP_PayFlagDate1.Checked Then
                        oAltS_NextPayment_BLL.DataAltS_NextPayment.FlagN1 = Convert.ToDouble(UtilHelper.DateToNumber(rdoAltNP_PayFlagDate1.Value))
                    End If
                    If rdoAltNP_PayFlagDate2.Checked Then
                        oAltS_NextPayment_BLL.DataAltS_NextPayment.FlagN2 = Convert.ToDouble(UtilHelper.DateToNumber(rdoAltNP_PayFlagDate2.Value))
                    End If

                    ' Call-investment takes priority over no-call. If neither box is ticked,
                    ' FlagN3 is not assigned.
                    If chkAltNP_CallInvestment.Checked Then
                        oAltS_NextPayment_BLL.DataAltS_NextPayment.FlagN3 = gCheckTrue
                    ElseIf chkAltNP_NOCallInvestment.Checked Then
                        oAltS_NextPayment_BLL.DataAltS_NextPayment.FlagN3 = gCheckFalse
                    End If

                    ' The cell value is passed as it is, so after chkAll it can be the text with a
                    ' currency suffix.
                    oAltS_NextPayment_BLL.DataAltS_NextPayment.NextPayment_PayAmt = Me.dgvNextPayment.Rows(i).Cells(NextPayment_dgvtxtAmountPay.Index).Value


                    oAltS_NextPayment_BLL.AddAltS_NextPayment_AddParent()
                    oAltS_NextPayment_BLL.AddAltS_NextPayment_AddToList()

                End If
            Next
        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region "Impact Hight Layer"
    ''' <summary>
    ''' Builds one grid row per category key from GetKeyTextByCate. The first data row with a new
    ''' key triggers a full rescan of the table that sums every row sharing that key. htIndexCate
    ''' then maps the key to its grid row, so later data rows with the same key are skipped. The
    ''' sums are stored in row and cell Tags, and UpdateEventCheckRow turns them into the visible
    ''' amounts.
    ''' </summary>
    Private Sub UpdateLoadNextPayment_Category()

        Dim htIndexCate As New Hashtable
        Dim sKey As String
        Dim oAltS_NextPayment As AltS_NextPayment
        Dim odgvAmountPayableDetail_NoTotal As AmountDetail
        Dim odgvAmountPayableDetail1 As AmountDetail
        Dim odgvAmountPayableDetail2 As AmountDetail
        Dim odgvAmountPayableDetail3 As AmountDetail
        ' iIndexRow starts at 0 and is used as the index of each row just added, so the grid must
        ' hold no data rows before this runs.
        Dim iIndexRow As Integer = 0
        Dim sTotal_AltCateLvl1Id As Double = 0.0

        Dim sTotal_CapitalAmountApprovedSum As Double
        Dim sTotal_AmountPayableSum As Double
        Dim sTotal_AmountPaidSum As Double
        Dim sTotal_AmountPaid As Double
        Dim sTotal_TotalDueAmountSum As Double

        Dim sTotal_AmountPayable1Sum As Double
        Dim sTotal_AmountPayable2Sum As Double
        Dim sTotal_AmountPayable3Sum As Double

        If Not Me.oDataAlternative Is Nothing Then
            If Not Me.oDataAlternative.Tables(TABLE_LIST_OF_ALTERNATIVE) Is Nothing Then
                For Each oRow1 As DataRow In Me.oDataAlternative.Tables(TABLE_LIST_OF_ALTERNATIVE).Rows
                    sTotal_AltCateLvl1Id = 0.0

                    sKey = GetKeyTextByCate(CType(oRow1(ALTERNATIVE_LIST_CateTypeId), Integer))
                    ' All per-category totals and AmountDetail objects are reset only when a key
                    ' is seen for the first time.
                    If htIndexCate.Contains(sKey) = False Then

                        sTotal_CapitalAmountApprovedSum = 0
                        sTotal_AmountPayableSum = 0
                        sTotal_AmountPaidSum = 0
                        sTotal_AmountPaid = 0
                        sTotal_TotalDueAmountSum = 0

                        sTotal_AmountPayable1Sum = 0
                        sTotal_AmountPayable2Sum = 0
                        sTotal_AmountPayable3Sum = 0

                        odgvAmountPayableDetail_NoTotal = New AmountDetail
                        odgvAmountPayableDetail1 = New AmountDetail
                        odgvAmountPayableDetail2 = New AmountDetail
                        odgvAmountPayableDetail3 = New AmountDetail

                        For Each oRow2 As DataRow In Me.oDataAlternative.Tables(TABLE_LIST_OF_ALTERNATIVE).Rows
                            If sKey = GetKeyTextByCate(CType(oRow2(ALTERNATIVE_LIST_CateTypeId), Integer)) Then
                                ' The approved total sums New_Fixed_TotalDueAmount through Val.
                                ' The other sums come from lookups keyed by the master id and
                                ' allotment id of each matching row.
                                sTotal_CapitalAmountApprovedSum = sTotal_CapitalAmountApprovedSum + Val(oRow2.Item(New_Fixed_TotalDueAmount))
                                sTotal_AmountPayableSum = sTotal_AmountPayableSum + GetAmountRemainPayAmt(CType(oRow2(PAY_AuthcapialMasterId), Integer), CType(oRow2(S_ApproveCapital.ShareAllotmentId), Integer))
                                sTotal_AmountPaid = sTotal_AmountPaid + GetAmountPaidByShareId(CType(oRow2(PAY_AllotmentId), Integer))
                                sTotal_TotalDueAmountSum = sTotal_TotalDueAmountSum + GetSumTotalDueAmountByNextPaymentNoAndShareId(CType(oRow2(PAY_AuthcapialMasterId), Integer), CType(oRow2(S_ApproveCapital.ShareAllotmentId), Integer))

                                sTotal_AmountPayable1Sum = sTotal_AmountPayable1Sum + GetAmountPaybyShareId(CType(oRow2(PAY_AuthcapialMasterId), Integer), CType(oRow2(S_ApproveCapital.ShareAllotmentId), Integer))
                                sTotal_AmountPayable2Sum = sTotal_AmountPayable2Sum + GetAmountPaybyEdocumentType(CType(oRow2(PAY_AuthcapialMasterId), Integer), CType(oRow2(S_ApproveCapital.ShareAllotmentId), Integer))
                                sTotal_AmountPayable3Sum = sTotal_AmountPayable3Sum + GetAmountPaybyEdocumentTypeIntrest(CType(oRow2(PAY_AuthcapialMasterId), Integer), CType(oRow2(S_ApproveCapital.ShareAllotmentId), Integer))

                                ' AmountPaid is accumulated per share component here, while
                                ' AmountPayable is assigned after the loop. UpdateEventCheckRow
                                ' later subtracts one from the other.
                                odgvAmountPayableDetail_NoTotal.AmountPaid += GetAmountPaybyShareId_Month(CType(oRow2(S_ApproveCapital.ShareAllotmentId), Integer))
                                odgvAmountPayableDetail1.AmountPaid += GetAmountPaybyShareId_Year(CType(oRow2(S_ApproveCapital.ShareAllotmentId), Integer))
                                odgvAmountPayableDetail2.AmountPaid += GetAmountPaybyShareId_Edocument(CType(oRow2(S_ApproveCapital.ShareAllotmentId), Integer))
                                odgvAmountPayableDetail3.AmountPaid += GetAmountPaybyShareId_Intrest(CType(oRow2(S_ApproveCapital.ShareAllotmentId), Integer))

                            End If
                        Next
                        ' The row Tag carries the form's master id and the allotment id of the
                        ' first data row of the category; UpdateEventSaveAS_NextPayment later
                        ' reads both.
                        oAltS_NextPayment = New AltS_NextPayment
                        oAltS_NextPayment.AuthcapialMasterId = Me.oAuthcapidMasterId
                        oAltS_NextPayment.ShareAllotmentId = CType(oRow1(S_ApproveCapital.ShareAllotmentId), Long)
                        oAltS_NextPayment.Id = GetNextPaymentId(oAltS_NextPayment.ShareAllotmentId)


                        ' The difference is the remaining payable minus the approved total. For
                        ' example, 300 payable against 500 approved gives -200, which
                        ' UpdateEventCheckRow treats as a credit.
                        sTotal_AmountPaidSum = sTotal_AmountPayableSum - sTotal_CapitalAmountApprovedSum

                        Me.dgvNextPayment.Rows.Add()
                        Me.dgvNextPayment.Rows(iIndexRow).Cells(NextPayment_dgvcbCheck.Index).Value = False
                        Me.dgvNextPayment.Rows(iIndexRow).Tag = oAltS_NextPayment
                        Me.dgvNextPayment.Rows(iIndexRow).Cells(NextPayment_dgvtxtAllotmentLot.Index).Value = GetLotsNameForAllotment_Item(CType(oRow1.Item(ALTERNATIVE_LIST_CateTypeId), Integer))
                        Me.dgvNextPayment.Rows(iIndexRow).Cells(NextPayment_dgvtxtAllotmentLot.Index).Tag = oRow1(ALTERNATIVE_LIST_CateTypeId)


                        ' The cell shows the paid sum, while its Tag keeps the difference read as
                        ' the schedule amount.
                        Me.dgvNextPayment.Rows(iIndexRow).Cells(NextPayment_dgvtxtNum_Approved.Index).Value = sTotal_AmountPaid
                        Me.dgvNextPayment.Rows(iIndexRow).Cells(NextPayment_dgvtxtNum_Approved.Index).Tag = sTotal_AmountPaidSum

                        odgvAmountPayableDetail_NoTotal.AmountPayable = sTotal_TotalDueAmountSum
                        Me.dgvNextPayment.Rows(iIndexRow).Cells(NextPayment_dgvtxtNum_Payable.Index).Tag = odgvAmountPayableDetail_NoTotal
                        odgvAmountPayableDetail1.AmountPayable = sTotal_AmountPayable1Sum
                        Me.dgvNextPayment.Rows(iIndexRow).Cells(NextPayment_dgvtxtAmountShare1.Index).Tag = odgvAmountPayableDetail1
                        odgvAmountPayableDetail2.AmountPayable = sTotal_AmountPayable2Sum
                        Me.dgvNextPayment.Rows(iIndexRow).Cells(NextPayment_dgvtxtAmountShare2.Index).Tag = odgvAmountPayableDetail2
                        odgvAmountPayableDetail3.AmountPayable = sTotal_AmountPayable3Sum
                        Me.dgvNextPayment.Rows(iIndexRow).Cells(NextPayment_dgvtxtAmountShare3.Index).Tag = odgvAmountPayableDetail3
                        ' Every Tag the calculation reads is set before this call, which is why it
                        ' comes last in the row build.
                        UpdateEventCheckRow(Me.dgvNextPayment.Rows(iIndexRow))
                        htIndexCate.Add(GetKeyTextByCate(CType(oRow1(ALTERNATIVE_LIST_CateTypeId), Integer)), iIndexRow)
                        iIndexRow = iIndexRow + 1
                    End If

                Next
            End If
        End If
    End Sub

    Private Sub UpdateEventCheck()
        For Each oRow As DataGridViewRow In dgvNextPayment.Rows
            UpdateEventCheckRow(oRow)
        Next
    End Sub

#End Region
    ''' <summary>
    ''' Starts from the schedule amount held in the Num_Approved Tag and four remainders, each
    ''' computed as AmountPayable minus AmountPaid. A negative schedule becomes a credit, dcheck,
    ''' that is used up against the no-total, share-1, share-2 and share-3 amounts in that order.
    ''' All five Tags must be set, as UpdateLoadNextPayment_Category does; a missing AmountDetail
    ''' makes the subtraction throw.
    ''' </summary>
    Private Sub UpdateEventCheckRow(ByVal oRow As DataGridViewRow)
        Dim dAmountPayable_Schedule As Double = CDbl(oRow.Cells(NextPayment_dgvtxtNum_Approved.Index).Tag)

        Dim dgvAmountPayableDetail_NoTotal As AmountDetail = CType(oRow.Cells(NextPayment_dgvtxtNum_Payable.Index).Tag, AmountDetail)
        Dim dgvAmountPayableDetail1 As AmountDetail = CType(oRow.Cells(NextPayment_dgvtxtAmountShare1.Index).Tag, AmountDetail)
        Dim dgvAmountPayableDetail2 As AmountDetail = CType(oRow.Cells(NextPayment_dgvtxtAmountShare2.Index).Tag, AmountDetail)
        Dim dgvAmountPayableDetail3 As AmountDetail = CType(oRow.Cells(NextPayment_dgvtxtAmountShare3.Index).Tag, AmountDetail)

        Dim dAmountPayable_NoTotal As Double = dgvAmountPayableDetail_NoTotal.AmountPayable - dgvAmountPayableDetail_NoTotal.AmountPaid
        Dim dAmountPayable1 As Double = dgvAmountPayableDetail1.AmountPayable - dgvAmountPayableDetail1.AmountPaid
        Dim dAmountPayable2 As Double = dgvAmountPayableDetail2.AmountPayable - dgvAmountPayableDetail2.AmountPaid
        Dim dAmountPayable3 As Double = dgvAmountPayableDetail3.AmountPayable - dgvAmountPayableDetail3.AmountPaid


        ' dcheck is the credit still waiting to be taken off the next component.
        Dim dcheck As Double = 0.0
        If dAmountPayable_Schedule < 0 Then
            dcheck = -dAmountPayable_Schedule
            dAmountPayable_Schedule = 0.0

        End If


        ' Each stage runs when credit remains or when the component itself is negative, and a
        ' negative component adds its size to the credit. For example, with schedule -200,
        ' no-total 150 and share1 80, the credit starts at 200. The no-total stage gives
        ' 150-200=-50, so no-total becomes 0 and the credit becomes 50. The share-1 stage gives
        ' 80-50=30, so share1 becomes 30 and the credit is cleared.
        If dcheck > 0 Or dAmountPayable_NoTotal < 0 Then
            Dim dcheck2 As Double = dAmountPayable_NoTotal - dcheck
            If dcheck2 = 0 Then
                dAmountPayable_NoTotal = 0
            ElseIf dcheck2 < 0 Then
                dAmountPayable_NoTotal = 0
                dcheck = -dcheck2

            Else
                dAmountPayable_NoTotal = dcheck2
                dcheck = 0

            End If

        End If


        If dcheck > 0 Or dAmountPayable1 < 0 Then
            Dim dcheck2 As Double = dAmountPayable1 - dcheck
            If dcheck2 = 0 Then
                dAmountPayable1 = 0
            ElseIf dcheck2 < 0 Then
                dAmountPayable1 = 0
                dcheck = -dcheck2

            Else
                dcheck = 0
                dAmountPayable1 = dcheck2

            End If

        End If

        If dcheck > 0 Or dAmountPayable2 < 0 Then

            Dim dcheck2 As Double = dAmountPayable2 - dcheck
            If dcheck2 = 0 Then
                dAmountPayable2 = 0
            ElseIf dcheck2 < 0 Then
                dAmountPayable2 = 0
                dcheck = -dcheck2

            Else
                dAmountPayable2 = dcheck2
                dcheck = 0

            End If

        End If

        If dcheck > 0 Or dAmountPayable3 < 0 Then

            Dim dcheck2 As Double = dAmountPayable3 - dcheck
            If dcheck2 = 0 Then
                dAmountPayable3 = 0
            ElseIf dcheck2 < 0 Then
                dAmountPayable3 = 0
                dcheck = -dcheck2

            Else
                dAmountPayable3 = dcheck2
                dcheck = 0

            End If

        End If

        ' If credit is left after all four stages, every amount shows 0 and the total carries the
        ' leftover credit as a negative value.
        Dim sumAmount As Double = 0
        If dcheck <= 0 Then
            ' The schedule and no-total amounts always count toward the total. Shares count only
            ' while their column is visible, so hiding a column changes the total without changing
            ' its cell.
            sumAmount = dAmountPayable_Schedule + dAmountPayable_NoTotal

            oRow.Cells(NextPayment_dgvtxtNum_Schedule.Index).Value = dAmountPayable_Schedule

            oRow.Cells(NextPayment_dgvtxtNum_Payable.Index).Value = dAmountPayable_NoTotal

            oRow.Cells(NextPayment_dgvtxtAmountShare1.Index).Value = dAmountPayable1
            oRow.Cells(NextPayment_dgvtxtAmountShare2.Index).Value = dAmountPayable2

            oRow.Cells(NextPayment_dgvtxtAmountShare3.Index).Value = dAmountPayable3

            If Me.dgvNextPayment.Columns(NextPayment_dgvtxtAmountShare1.Index).Visible = True Then
                sumAmount = sumAmount + dAmountPayable1
            End If

            If Me.dgvNextPayment.Columns(NextPayment_dgvtxtAmountShare2.Index).Visible = True Then
                sumAmount = sumAmount + dAmountPayable2
            End If

            If Me.dgvNextPayment.Columns(NextPayment_dgvtxtAmountShare3.Index).Visible = True Then
                sumAmount = sumAmount + dAmountPayable3
            End If


        Else
            oRow.Cells(NextPayment_dgvtxtNum_Schedule.Index).Value = 0
            oRow.Cells(NextPayment_dgvtxtNum_Payable.Index).Value = 0

            oRow.Cells(NextPayment_dgvtxtAmountShare1.Index).Value = 0
            oRow.Cells(NextPayment_dgvtxtAmountShare2.Index).Value = 0

            oRow.Cells(NextPayment_dgvtxtAmountShare3.Index).Value = 0
            ' For example, credit left at 40 gives a total of -40.
            sumAmount = -dcheck
        End If
        oRow.Cells(NextPayment_dgvtxtSumAmountPayable.Index).Value = sumAmount

        '*Gan to Pay;
        sumAmount = sumAmount - oRow.Cells(NextPayment_dgvtxtAmountPaid.Index).Value
        ' The amount-paid cell is subtracted first. A non-negative result is shown with KHR and a
        ' negative one as its magnitude with USD. For example, a total of 500 with 200 paid shows
        ' "300 KHR", and a total of -50 with 0 paid shows "50 USD".
        If sumAmount = 0 Then
            oRow.Cells(NextPayment_dgvtxtAmountReadyPay.Index).Value = 0
        Else
            oRow.Cells(NextPayment_dgvtxtAmountReadyPay.Index).Value = IIf(((sumAmount >= 0)) = gCheckTrue, sumAmount.ToString() & " KHR", (-(sumAmount)).ToString() & " USD")
        End If

    End Sub
    ''' <summary>
    ''' Commits the edit as soon as the cell turns dirty, so a check-box click raises
    ''' CellValueChanged at once.
    ''' </summary>
    Private Sub dgvNextPayment_CurrentCellDirtyStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvNextPayment.CurrentCellDirtyStateChanged
        If Me.dgvNextPayment.IsCurrentCellDirty Then
            Me.dgvNextPayment.CommitEdit(DataGridViewDataErrorContexts.Commit)
        End If

    End Sub
    ''' <summary>
    ''' Sums New_Pay_Total over the rows whose PAY_AuthcapialMasterId equals the argument; the
    ''' caller passes a ShareAllotmentId. It returns 0 when the data set or table is missing or
    ''' nothing matches. The filter is built from an Integer, so it needs no quoting.
    ''' </summary>
    Private Function GetAmountPaybyShareId_Month(ByVal iPayBillMonthId As Integer) As Double
        Dim iAmount As Double = 0
        If Not oDataAlternative Is Nothing Then
            If Not oDataAlternative.Tables(TABLE_LIST_OF_ALTERNATIVE) Is Nothing Then
                Dim oRows() As DataRow = oDataAlternative.Tables(TABLE_LIST_OF_ALTERNATIVE).Select(PAY_AuthcapialMasterId & " = " & iPayBillMonthId & "")
                If oRows.Length > 0 Then
                    For Each oRow As DataRow In oRows
                        iAmount = iAmount + Val(oRow(New_Pay_Total))
                    Next
                End If
            End If
        End If

        Return iAmount
    End Function
    ''' <summary>
    ''' Uses the same filter and sum as GetAmountPaybyShareId_Month. The no-total detail and detail1
    ''' therefore accumulate the same AmountPaid for each data row.
    ''' </summary>
    Private Function GetAmountPaybyShareId_Year(ByVal iPayBillMonthId As Integer) As Double
        Dim iAmount As Double = 0
        If Not oDataAlternative Is Nothing Then
            If Not oDataAlternative.Tables(TABLE_LIST_OF_ALTERNATIVE) Is Nothing Then
                Dim oRows() As DataRow = oDataAlternative.Tables(TABLE_LIST_OF_ALTERNATIVE).Select(PAY_AuthcapialMasterId & " = " & iPayBillMonthId & "")
                If oRows.Length > 0 Then
                    For Each oRow As DataRow In oRows
                        iAmount = iAmount + Val(oRow(New_Pay_Total))
                    Next
                End If
            End If
        End If

        Return iAmount

    End Function
End Class
