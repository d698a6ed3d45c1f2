Partial Class frm_ShareAllotment
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set from grid column 0 of the edited row just before CalculateAllotment runs, so it always
    ''' holds the last recalculated row's value.
    ''' </summary>
    Private _authCapitalMasterId As Integer
    Private _shareAppMasterId As Integer
    ''' <summary>
    ''' Mirrors chkSingleCertificate; CalculateAllotment reads it to choose between one certificate
    ''' per applicant and a split by txtSharesPerCertificate.
    ''' </summary>
    Private _isSingleCertificate As Boolean
    ''' <summary>
    ''' Updated by both grids' CellEnter handlers and by CellMouseClick, so it records the last cell
    ''' entered in either grid; it can be -1 after a header click.
    ''' </summary>
    Private _currentRow As Integer
    Private _currentColumn As Integer
    Private _selectedMasterId As Integer
    ''' <summary>
    ''' Denominator for SAltd_Amt_PSHeld, so it must be set before any allotment is calculated: 250
    ''' allotted of 10000 gives 2.5 percent.
    ''' </summary>
    Private _totalShares As Double
    '---------------------------------------
    Private _ds As DataSet
    ''' <summary>
    ''' Source of per-share payable and premium rates, one row per authorised capital and issue
    ''' reference; CalculateAllotment reads only the first matching row.
    ''' </summary>
    Private _dsbonus As DataSet
    ''' <summary>
    ''' Set True while CalculateAllotment runs and the row's result cells are written, so a change
    ''' event raised in that window skips recalculation.
    ''' </summary>
    Private _isChangeBefore As Boolean
    ''' <summary>
    ''' Rebuilt only when a rate row is found; keys 0 to 5 hold payable plus premium per share for
    ''' application, app-allot, allotment and calls one to three.
    ''' </summary>
    Private _dCalcu As Dictionary(Of Integer, Double)
    '----------------------------------------

    Private Function CalculateAllotment(ByVal authCapitalMasterId As Integer, _
                        ByVal shareAppMasterId As Long, ByVal appliedShares As Double, ByVal allottedShares As Double, _
                        ByVal rowIndex As Integer) As W23ACEntity.ShareAllotment
        ' Fields left unset stay at their defaults; an early Exit Function below returns Nothing
        ' rather than this object.
        Dim allotment As New W23ACEntity.ShareAllotment

        Dim applicationPayable As Double = 0
        Dim appAllotPayable As Double = 0
        Dim allotmentPayable As Double = 0
        Dim call1Payable As Double = 0
        Dim call2Payable As Double = 0
        Dim call3Payable As Double = 0

        Dim applicationPremium As Double = 0
        Dim appAllotPremium As Double = 0
        Dim allotmentPremium As Double = 0
        Dim call1Premium As Double = 0
        Dim call2Premium As Double = 0
        Dim call3Premium As Double = 0

        Dim totalPayable As Double = 0
        Dim totalPremium As Double = 0
        Dim totalCallPayable As Double = 0
        Dim totalCallPremium As Double = 0

        Dim noOfShareApplied As Double = 0
        Dim amountPayableDue As Double = 0
        Dim amountReceived As Double = 0
        Dim totalFees As Double = 0
        Dim allotted As Double = 0
        Dim totalAmount As Double = 0
        Dim excessAmount As Double = 0
        Dim balanceAmount As Double = 0
        Dim adjustedAmount As Double = 0
        Dim refundAmount As Double = 0
        Dim applicationMoney As Double = 0
        Dim dueAmount As Double = 0
        Dim shareIssueRef As Double = 0

        ' Every amount below is a per-share rate multiplied by this allotted count, so zero
        ' allotted yields zero money and the whole amount received becomes excess.
        allotted = allottedShares
        With allotment
            .AuthcapialMasterId = authCapitalMasterId
            .ShareAppMasterId = shareAppMasterId
            .ShareAllotted = allottedShares
            If _ds IsNot Nothing Then
                If _ds.Tables(_TablenameIssShare) IsNot Nothing Then
                    If _ds.Tables(_TablenameIssShare).Rows.Count > 0 Then
                        ' The filter is the prefix constant joined to the applicant id; when no
                        ' row matches, applied, received and issue reference stay 0.
                        Dim dr() As DataRow = _ds.Tables(_TablenameIssShare).Select(_IssShareFilter & shareAppMasterId)
                        If dr.Length > 0 Then
                            noOfShareApplied = FormatValue(dr(0).Item(_TRNoofShareOrigin_Id), _scur)
                            amountReceived = FormatValue(dr(0).Item(_TRGrossAmountOrigin_Id), _scur)
                            ' Payable and due columns are summed into one figure here.
                            amountPayableDue = FormatValue(dr(0).Item(_TRPayableAmountOrigin_Id), _scur) + FormatValue(dr(0).Item(_TRDueAmountOrigin_Id), _scur)
                            totalFees = FormatValue(dr(0).Item(_TRtotalfeesOrigin_Id), _scur)
                            ' This issue reference, together with the authorised capital id,
                            ' selects the rate row below; with no issued-share row it is 0.
                            shareIssueRef = FormatValue(dr(0).Item(_ETRNoofShareOrigin_Id), _scur)
                        End If
                    End If
                End If
            End If
            If _dsbonus IsNot Nothing Then
                If _dsbonus.Tables(_Tablenamebonus) IsNot Nothing Then
                    If _dsbonus.Tables(_Tablenamebonus).Rows.Count > 0 Then
                        ' Without a matching rate row every rate stays 0, so application money and
                        ' due are 0 and a positive amount received is refunded in full.
                        Dim dr() As DataRow = _dsbonus.Tables(_Tablenamebonus).Select(_bShareAppMasterId_Id & authCapitalMasterId & _bFilterAnd & shareIssueRef)
                        If dr.Length > 0 Then
                            _dCalcu = New Dictionary(Of Integer, Double)
                            applicationPayable = FormatValue(dr(0).Item(_bTRNoofShareOrigincsafterBonus_Id), _scur)
                            appAllotPayable = FormatValue(dr(0).Item(_bTRtotalfeesOrigincsafterBonus_Id), _scur)
                            allotmentPayable = FormatValue(dr(0).Item(_bETRNoofShareOrigincsafterBonus_Id), _scur)
                            call1Payable = FormatValue(dr(0).Item(_bETRPayableamountOrigincsafterBonus_Id), _scur)
                            call2Payable = FormatValue(dr(0).Item(_bTRNoofShareAfter_Id), _scur)
                            call3Payable = FormatValue(dr(0).Item(_bETRNoofShareAfter_Id), _scur)
                            applicationPremium = FormatValue(dr(0).Item(_b1TRNoofShareOrigincsafterBonus_Id), _scur)
                            appAllotPremium = FormatValue(dr(0).Item(_b1TRNoofShareAfter_Id), _scur)
                            allotmentPremium = FormatValue(dr(0).Item(_b2TRNoofShareOrigincsafterBonus_Id), _scur)
                            call1Premium = FormatValue(dr(0).Item(_b2TRNoofShareAfter_Id), _scur)
                            call2Premium = FormatValue(dr(0).Item(_b3TRNoofShareOrigincsafterBonus_Id), _scur)
                            call3Premium = FormatValue(dr(0).Item(_b3TRNoofShareAfter_Id), _scur)
                            ' Val wraps each sum, so the stored values are the numeric sums
                            ' re-parsed rather than formatted text.
                            _dCalcu.Add(0, Val(applicationPayable + applicationPremium))
                            _dCalcu.Add(1, Val(appAllotPayable + appAllotPremium))
                            _dCalcu.Add(2, Val(allotmentPayable + allotmentPremium))
                            _dCalcu.Add(3, Val(call1Payable + call1Premium))
                            _dCalcu.Add(4, Val(call2Payable + call2Premium))
                            _dCalcu.Add(5, Val(call3Payable + call3Premium))
                            _dCalcu.Add(6, Val(totalPayable + totalPremium))
                            _dCalcu.Add(7, Val(0))
                        End If
                    End If
                End If
            End If
            ' Application money uses the application rate, or the app-allot rate when the
            ' application rate is 0; e.g. 100 shares at 2 payable plus 0 premium gives 200.
            If applicationPayable = 0 Then
                applicationMoney = allotted * (appAllotPayable + appAllotPremium)
            Else
                applicationMoney = allotted * (applicationPayable + applicationPremium)
            End If

            ' Call totals cover allotment and the three calls but not application money, because
            ' that part is charged separately above.
            totalCallPayable = allotmentPayable + call1Payable + call2Payable + call3Payable
            totalCallPremium = allotmentPremium + call1Premium + call2Premium + call3Premium

            ' For example, 100 shares at allotment and call rates totalling 3 payable plus 1
            ' premium gives a due amount of 400.
            dueAmount = allotted * (totalCallPayable + totalCallPremium)

            totalPayable = applicationPayable + appAllotPayable + allotmentPayable + call1Payable + call2Payable + call3Payable
            totalPremium = applicationPremium + appAllotPremium + allotmentPremium + call1Premium + call2Premium + call3Premium

            totalAmount = allotted * (totalPayable + totalPremium)

            ' What remains of the amount received after application money; only this excess can be
            ' adjusted against calls or refunded.
            excessAmount = amountReceived - applicationMoney

            ' Received 1000, application 200, due 400: excess 800, balance 400, so 400 is adjusted
            ' and 400 refunded. With due 1000, balance -200, so all 800 excess is adjusted and
            ' nothing is refunded.
            If excessAmount > 0 Then
                balanceAmount = excessAmount - dueAmount

                If balanceAmount > 0 Then
                    adjustedAmount = dueAmount
                    refundAmount = balanceAmount
                End If
                If balanceAmount = 0 Then
                    adjustedAmount = dueAmount
                    refundAmount = 0
                End If

                If balanceAmount < 0 Then
                    adjustedAmount = excessAmount
                    refundAmount = 0
                End If

            End If

            ' Zero excess means nothing is adjusted and nothing is refunded.
            If excessAmount = 0 Then
                adjustedAmount = excessAmount
                refundAmount = excessAmount
            End If

            ' When received money falls short of application money, neither adjustment nor refund
            ' applies; the shortfall is not recorded here.
            If excessAmount < 0 Then
                adjustedAmount = 0
                refundAmount = 0
            End If

            .SAltd_Amt_Adj_Cal = adjustedAmount
            .SAltd_Amt_IfRefund = refundAmount

            ' The status compares the issued-share row's applied count with the allotted count: 1
            ' when fewer shares are allotted than applied, 2 when equal, 3 when more. With no
            ' issued row applied is 0, so any positive allotment gets 3.
            If noOfShareApplied > allotted Then
                .IsShareAlloted = 1
            End If
            If noOfShareApplied = allotted Then
                .IsShareAlloted = 2
            End If
            If noOfShareApplied < allotted Then
                .IsShareAlloted = 3
            End If

            Dim certificateType As Integer = 0
            Dim certificateRatio As Double = 0
            Dim noOfCertificate As Integer = 0
            Dim fraction As Double = 0
            Dim noOfShareInEndCertificate As Integer = 0
            Dim noOfSharePerCertificate As Integer = 0

            ' The single-certificate path puts all allotted shares on one certificate; Int drops
            ' any fraction, so 250.7 becomes 250.
            If _isSingleCertificate Then
                certificateType = 1
                noOfCertificate = 1
                noOfSharePerCertificate = CInt(Int(allotted))
                noOfShareInEndCertificate = 0
            Else
                certificateType = 2
                ' Val parses only the leading number of the text, so letters give 0 and the
                ' warning, while a negative value matches neither branch and leaves all
                ' certificate counts 0.
                If Val(txtSharesPerCertificate.Text.Trim) > 0 Then
                    ' 250 allotted at 100 per certificate gives a ratio of 2.5: two full
                    ' certificates and a last certificate of 0.5 times 100, or 50 shares.
                    certificateRatio = allotted / Val(txtSharesPerCertificate.Text.Trim)
                    noOfCertificate = CInt(Int(certificateRatio))
                    fraction = certificateRatio - noOfCertificate
                    ' CInt rounds to the nearest integer, which absorbs small floating-point error
                    ' in the fraction, e.g. 49.9999 becomes 50.
                    noOfShareInEndCertificate = CInt(fraction * Val(txtSharesPerCertificate.Text.Trim))
                    noOfSharePerCertificate = CInt(Val(txtSharesPerCertificate.Text.Trim))
                ElseIf Val(txtSharesPerCertificate.Text.Trim) = 0 Then
                    Dim result As DialogResult = MessageBox.Show(GetMessageText(187), AppTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Dim focused As Boolean = txtSharesPerCertificate.Focus()
                    ' Leaving here returns Nothing, so the caller's later property reads fail and
                    ' its Try block drops the row update.
                    Exit Function
                End If

            End If
            .SAltd_CIsSingMultpl = certificateType
            .SAltd_NoofCertific = noOfCertificate
            .SAltd_NoofSharePerCertific = noOfSharePerCertificate
            .SAltd_NoofShareInEndCertific = noOfShareInEndCertificate
            '
            .SAltd_Amt_PType = 0
            ' Money fields are stored as text formed from the products; only the allotment stage
            ' also gets a combined due figure, premium plus payable times allotted.
            .SAltd_Amt_Premi = Val(allotted * allotmentPremium).ToString
            .SAltd_Amt_Pable = Val(allotted * allotmentPayable).ToString
            .SAltd_Amt_Paid = 0
            .SAltd_Amt_Due = Val((Val(allotmentPremium + allotmentPayable) * allotted)).ToString
            .SAltd_Amt_Premi_1Cal = Val(allotted * call1Premium).ToString
            .SAltd_Amt_Pable_1Cal = Val(allotted * call1Payable).ToString
            .SAltd_Amt_Premi_2Cal = Val(allotted * call2Premium).ToString
            .SAltd_Amt_Pable_2Cal = Val(allotted * call2Payable).ToString
            .SAltd_Amt_Premi_3Cal = Val(allotted * call3Premium).ToString
            .SAltd_Amt_Pable_3Cal = Val(allotted * call3Payable).ToString
            .SAltd_Amt_DueType = 0
            .SAltd_Amt_SHeld = allotted
            ' Share of the total held, as a percentage: allotted divided by _totalShares times
            ' 100.
            .SAltd_Amt_PSHeld = Val(Val(allotted / _totalShares) * 100)
            .SAltd_Amt_LockperiodIfAny = String.Empty

        End With
        Return allotment
    End Function
    ''' <summary>
    ''' The flag and the certificate panel are kept in step: checking shows the panel, unchecking
    ''' hides it.
    ''' </summary>
    Private Sub chkSingleCertificate_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles _
                   chkSingleCertificate.CheckedChanged

        If chkSingleCertificate.Checked Then
            _isSingleCertificate = True
            pnlCertificate.Visible = True
        Else
            _isSingleCertificate = False
            pnlCertificate.Visible = False
        End If

    End Sub
    Private Sub btnHideCertificate_Click(ByVal sender As Object, ByVal e As EventArgs) Handles _
                   btnHideCertificate.Click
        pnlCertificate.Visible = False
    End Sub
    ''' <summary>
    ''' Copies the entered total into the shares-per-certificate box only when it parses to a
    ''' positive number, so blank or zero input leaves the box unchanged.
    ''' </summary>
    Private Sub txtShareTotal_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles _
                   txtShareTotal.Leave

        If Val(txtShareTotal.Text.Trim) > 0 Then
            txtSharesPerCertificate.Text = txtShareTotal.Text.Trim
        End If
    End Sub

    Private Sub txtShareTotal_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles _
                  txtShareTotal.KeyDown
        ' Pressing Delete in the total box hides the certificate panel without clearing any value.
        If e.KeyCode = Keys.Delete Then
            pnlCertificate.Visible = False
        End If

    End Sub
    ''' <summary>
    ''' Handling the event stops the grid's default error dialog; Cancel keeps the cell in edit so
    ''' the bad value is not committed.
    ''' </summary>
    Private Sub grdShareAllotment_DataError(ByVal sender As Object, ByVal e As DataGridViewDataErrorEventArgs) Handles _
                   grdShareAllotment.DataError

        e.Cancel = True

    End Sub

    ''' <summary>
    ''' Records the entered cell so other handlers can use the grid position without a click event.
    ''' </summary>
    Private Sub grdShareAllotment_CellEnter(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles _
                   grdShareAllotment.CellEnter

        _currentRow = e.RowIndex
        _currentColumn = e.ColumnIndex

    End Sub

    Private Sub grdShareAllotment_CellMouseClick(ByVal sender As Object, ByVal e As DataGridViewCellMouseEventArgs) Handles _
                    grdShareAllotment.CellMouseClick
        ' A header click reports -1 for the row or column, so selection is only forced for real
        ' cells.
        If (e.RowIndex < 0) = False And (e.ColumnIndex < 0) = False Then
            grdShareAllotment.Rows(e.RowIndex).Selected = True
            grdShareAllotment.Rows(e.RowIndex).Cells(e.ColumnIndex).Selected = True
        End If
        _currentRow = e.RowIndex
        _currentColumn = e.ColumnIndex

        ' Only a click in column 3 checks the row, reading the id from column 0 and the allotted
        ' value from column 3; a zero id or a non-positive allotment shows the same warning.
        If (e.RowIndex < 0) = False And (e.ColumnIndex = 3) Then

            _selectedMasterId = grdShareAllotment.Item(0, e.RowIndex).Value
            If _selectedMasterId <> 0 Then

                Dim allottedValue As Double = 0.0
                allottedValue = grdShareAllotment.Item(3, e.RowIndex).Value
                Dim rowOffset As Integer = 0
                ' Approximate vertical position below the clicked row, assuming every row shares
                ' that row's height.
                rowOffset = (e.RowIndex + 1) * grdShareAllotment.Rows(e.RowIndex).Height

                If allottedValue > 0 Then

                    Dim appliedValue As Integer = 0
                    appliedValue = grdShareAllotment.Item(2, e.RowIndex).Value
                    If appliedValue > 0 Then

                    End If

                Else
                    Dim ms As DialogResult = MessageBox.Show(GetMessageText(187), AppTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If
            Else
                Dim lk As DialogResult = MessageBox.Show(GetMessageText(187), AppTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        End If
    End Sub


    Private Sub grdShareAllotment_CellValueChanged(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles _
                   grdShareAllotment.CellValueChanged

        ' Only an edit in column 5 recalculates, so writing results into columns 6 and 7 below
        ' does not start another calculation.
        If e.ColumnIndex = 5 Then

            Try

                Dim totalPaid As Double = 0.0
                Dim paid As Double = 0.0
                Dim totalAdjusted As Double = 0.0
                Dim totalRefund As Double = 0.0
                Dim grandTotal As Double = 0.0
                Dim refund As Double = 0.0
                Dim rowTotal As Double = 0.0
                Dim applied As Double = 0.0
                Dim allotted As Double = 0.0
                Dim adjusted As Double = 0.0
                Dim isSelected As Boolean = False

                ' The row counts as selected only when column 4 parses to 1; otherwise no
                ' allotment is computed and the adjusted, refund and gross totals stay 0.
                isSelected = Val(grdShareAllotment.Rows(e.RowIndex).Cells(4).Value) = 1
                Dim allotment As New W23ACEntity.ShareAllotment

                If isSelected = True Then

                    allotted = Val(grdShareAllotment.Rows(e.RowIndex).Cells(5).Value)

                    If allotted > 0 Then


                        If _isChangeBefore = False Then
                            _isChangeBefore = True
                            ' Applied count comes from column 1, the applicant id from column 3
                            ' and the authorised capital id from column 0.
                            applied = grdShareAllotment.Rows(e.RowIndex).Cells(1).Value
                            _shareAppMasterId = grdShareAllotment.Rows(e.RowIndex).Cells(3).Value
                            _authCapitalMasterId = grdShareAllotment.Rows(e.RowIndex).Cells(0).Value

                            allotment = CalculateAllotment(_authCapitalMasterId, _shareAppMasterId, applied, allotted, e.RowIndex)

                            ' Columns 6 and 7 receive the adjusted and refund amounts, and the
                            ' row's Tag keeps the whole allotment object for later use.
                            grdShareAllotment.Rows(e.RowIndex).Cells(6).Value = allotment.SAltd_Amt_Adj_Cal
                            grdShareAllotment.Rows(e.RowIndex).Cells(7).Value = allotment.SAltd_Amt_IfRefund
                            'begin  10 June 2010
                            grdShareAllotment.Rows(e.RowIndex).Tag = allotment
                            'end 10 june 2010
                            _isChangeBefore = False
                        End If

                    End If

                    ' Totals are summed over every row, not just selected ones, so each row's
                    ' columns 6, 7 and 19 must hold numeric values or the conversion throws and
                    ' the catch skips the display update.
                    For Each shrrow As DataGridViewRow In grdShareAllotment.Rows
                        adjusted = shrrow.Cells(6).Value
                        totalAdjusted = totalAdjusted + adjusted
                        refund = shrrow.Cells(7).Value
                        totalRefund = totalRefund + refund
                        rowTotal = shrrow.Cells(19).Value
                        grandTotal = grandTotal + rowTotal
                    Next

                End If

                ' The paid total from column 8 is summed whether or not the edited row was
                ' selected.
                For Each shrrow As DataGridViewRow In grdShareAllotment.Rows

                    paid = shrrow.Cells(8).Value

                    totalPaid = totalPaid + paid
                Next

                txtAmountPaid.Text = totalAdjusted

                txtPicked.Text = totalPaid.ToString

                txtAdjusted.Text = totalAdjusted.ToString
                txtNotAdjusted.Text = totalRefund.ToString

                txtGrossTotal.Text = grandTotal.ToString

            Catch ex As Exception

            End Try
        End If
    End Sub
    Private Sub grdShareAllotment_CancelDataError(ByVal sender As Object, ByVal e As DataGridViewDataErrorEventArgs) Handles _
                   grdShareAllotment.DataError

        e.Cancel = True

    End Sub

    Private Sub grdShareAllotment_CurrentCellDirtyStateChanged(ByVal sender As Object, ByVal e As EventArgs) Handles _
                   grdShareAllotment.CurrentCellDirtyStateChanged
    End Sub

    Private Sub chkSelectAll_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles _
                   chkSelectAll.CheckedChanged
        '-----------------------------------------------------
        Dim checkRow As DataGridViewRow
        ' Column 11 is set on every row, checked or unchecked to match the box.
        Dim uncheckRow As DataGridViewRow
        If Me.chkSelectAll.Checked = True Then

            For Each checkRow In grdShareAllotment.Rows
                checkRow.Cells(11).Value = True
            Next
        Else
            For Each uncheckRow In grdShareAllotment.Rows
                uncheckRow.Cells(11).Value = False
            Next
        End If
    End Sub
    Private Sub chkAllotAll_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles _
                  chkAllotAll.CheckedChanged

        Dim allotRow As DataGridViewRow

        ' Only checking acts: for each row whose column 8 is True, column 5 is copied into column
        ' 4; unchecking changes nothing.
        If chkAllotAll.Checked = True Then
            For Each allotRow In grdShareAllotment.Rows
                If allotRow.Cells(8).Value = True Then
                    allotRow.Cells(4).Value = allotRow.Cells(5).Value
                End If
            Next

        End If
    End Sub
    Private Sub grdIssuedShare_CellEnter(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles grdIssuedShare.CellEnter
        _currentRow = e.RowIndex
        _currentColumn = e.ColumnIndex
    End Sub
    Private Sub grdIssuedShare_DataError(ByVal sender As Object, ByVal e As DataGridViewDataErrorEventArgs) Handles grdIssuedShare.DataError
        e.Cancel = True
    End Sub
    Private Sub grdShareAllotment_EditingControlShowing(ByVal sender As Object, ByVal e As DataGridViewEditingControlShowingEventArgs) Handles grdShareAllotment.EditingControlShowing
        Try
            ' The cast throws for non-text editors such as combo boxes, and the empty catch leaves
            ' those editors unfiltered.
            Dim textBox As TextBox = CType(e.Control, TextBox)
            ' The grid reuses its editing control, so removing before adding keeps exactly one
            ' KeyPress handler attached.
            RemoveHandler textBox.KeyPress, AddressOf EditingTextBox_KeyPress
            AddHandler textBox.KeyPress, AddressOf EditingTextBox_KeyPress
        Catch ex As Exception

        End Try
    End Sub
    Private Sub EditingTextBox_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        '----------------
        If grdShareAllotment.CurrentCell.ColumnIndex = 5 Then
            ' In column 5 only digits, backspace and the decimal sign defined by _pointsign are
            ' accepted; other keys are swallowed.
            If IsNumeric(e.KeyChar.ToString) = True Or e.KeyChar = Chr(8) Or e.KeyChar = String.Empty Or e.KeyChar = _pointsign Then
                e.Handled = False
            Else
                e.Handled = True
            End If
        End If

    End Sub
    Private Sub frm_ShareAllotment_Load(ByVal sender As Object, ByVal e As EventArgs) Handles _
                   MyBase.Load

        ' The screen always opens maximised, whatever size was set at design time.
        Me.WindowState = FormWindowState.Maximized

    End Sub
    Private Sub btnMoveUp_Click(ByVal sender As Object, ByVal e As EventArgs) Handles _
                   btnMoveUp.Click

        ' Only the first selected row moves; rows already at index 0 stay where they are.
        If grdShareAllotment.SelectedRows.Count > 0 Then
            Dim selectedRow As DataGridViewRow = grdShareAllotment.SelectedRows(0)
            Dim selectedIndex As Short = Me.grdShareAllotment.SelectedRows.Item(0).Index
            If selectedIndex > 0 Then
                ' Removing and reinserting the same row object keeps its cell values and Tag while
                ' shifting it up one place.
                Me.grdShareAllotment.Rows.Remove(selectedRow)
                Me.grdShareAllotment.Rows.Insert(selectedIndex - 1, selectedRow)
                selectedRow.Selected = True
                Dim startIndex As Integer = 0
                ' Clears the selection from every other row, so exactly the moved row stays
                ' selected.
                For rowIndex As Short = startIndex To Me.grdShareAllotment.Rows.Count - 1
                    If rowIndex <> selectedRow.Index Then
                        Me.grdShareAllotment.Rows(rowIndex).Selected = False
                    End If
                Next rowIndex
            End If
        End If
    End Sub
End Class
