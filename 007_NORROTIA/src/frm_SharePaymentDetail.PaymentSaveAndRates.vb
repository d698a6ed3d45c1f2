Partial Public Class frm_SharePaymentDetail
    Inherits System.Windows.Forms.Form

#Region "Local Declaration"

    ''' <summary>
    ''' Declared here; in the shown code this field is only ever set to Nothing, inside
    ''' LoadShareAmountDue after the amount-due fetch.
    ''' </summary>
    Private sm_BLAppMas2 As W23ACBLL.ApplicantMas_BLL
    ''' <summary>
    ''' Next-payment business object. InsertPayment creates a fresh one for each save, fills it
    ''' through setAdvanceData and sets it back to Nothing once the result has been shown.
    ''' </summary>
    Private sm_BLD_Advance As W23ACBLL.AltS_NextPayment_BLL
#End Region

#Region "Local Variables"

    ''' <summary>
    ''' Wait window. InsertPayment opens it before the insert call and closes it before any message
    ''' box, so the window never stays up behind a result dialog.
    ''' </summary>
    Private FrmWaits As frm_wait
    ''' <summary>
    ''' Error holder passed into the business layer calls. After a failed insert, its DatabaseError
    ''' text is what the user sees.
    ''' </summary>
    Private sm_ObjErr As BrasatiaException.BrasatiaException


    ''' <summary>
    ''' Member number read from the ItemData of the selected cmbNextPay entry. The grid and advance
    ''' data are loaded only when this is greater than zero.
    ''' </summary>
    Private sm_IntShareMemberNo As Integer
    ''' <summary>
    ''' The last value handed to ShowTabPage by the button handlers, either 0 or 1.
    ''' </summary>
    Private sm_intColum As Integer

#Region "FORM Payment Accumulate add to DICTIONARY"
    ''' <summary>
    ''' Its keys 6 to 10 choose which amount columns GetGridViewTotal adds into each row total; keys
    ''' 6 to 9 also decide whether those columns are shown. The values are not read in this code,
    ''' and ClearPayment empties it.
    ''' </summary>
    Dim dic As Dictionary(Of Integer, Integer)

#End Region

    ''' <summary>
    ''' When True, ValidateData skips the checks on the radio buttons and option checkboxes and only
    ''' requires a selected entry and a non-empty grid.
    ''' </summary>
    Private sm_BlnNewPayment As Boolean
    ''' <summary>
    ''' Share application business object, made anew each time LoadShareAmountDue fetches the
    ''' amount-due data.
    ''' </summary>
    Private sm_BLEstate As W23ACBLL.ShareAppMas_BLL
    ''' <summary>
    ''' Set by LoadShareAmountDue from the last matching amount-due row with a positive value. If no
    ''' row qualifies, it keeps its earlier value.
    ''' </summary>
    Private intApplicantNextPaymentNoAmount As Integer

    ''variable Dataset from DB
    Private SetPayList As DataSet
    ''' <summary>
    ''' Advance master data. GetAdvanceDescription reads descriptions from it.
    ''' </summary>
    Private ds_Advance_Mas As DataSet
    ''' <summary>
    ''' Advance detail data. GetAdvanceDetailNo reads detail numbers from it.
    ''' </summary>
    Private ds_Advance_Det As DataSet

    ''' <summary>
    ''' Replaced on every LoadShareAmountDue call with the result of GetDataListByAmtdue.
    ''' </summary>
    Private ds_PolicyMonthlyPay As DataSet
#End Region

#Region "ComBobox"

    ''' <summary>
    ''' Also wired to grdPayment.CellValueChanged, so a committed edit to any grid cell runs this
    ''' handler too. Each run clears every grid row and reloads from the combo's current selection.
    ''' </summary>
    Private Sub cmbNextPay_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdPayment.CellValueChanged, cmbNextPay.SelectedIndexChanged
        Try

            ' Index -1 means nothing is selected. In that case the grid and all loaded data stay
            ' as they were.
            If cmbNextPay.SelectedIndex > -1 Then
                SetVariableTabMas()
                ' The rows are cleared before the member number is read, so even a member number
                ' of zero or less leaves an empty grid.
                grdPayment.Rows.Clear()
                sm_IntShareMemberNo = cmbNextPay.ItemData(cmbNextPay.SelectedIndex)
                If sm_IntShareMemberNo > 0 Then
                    SetPayGridView()
                    SetDatasetAdvance()
                End If

            End If
        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region "Button Click"
    Private Sub btnback_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBack.Click
        Try
            sm_intColum = 0
            ShowTabPage(sm_intColum)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnNextRecord_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNextRecord.Click
        Try
            sm_intColum = 1
            ShowTabPage(sm_intColum)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' InsertPayment does its own error reporting and does not return a result. Both tab calls
    ''' therefore run whether or not the save worked, ending with sm_intColum at 1.
    ''' </summary>
    Private Sub btnOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOk.Click
        Try
            InsertPayment()
            sm_intColum = 0
            ShowTabPage(sm_intColum)
            sm_intColum = 1
            ShowTabPage(sm_intColum)
        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region "Insert Payment"
    Private Sub InsertPayment()
        Try
            Dim blnCrash As Boolean = False


            ' The wait window is shown and DoEvents is called so it can paint before the insert
            ' blocks the UI thread.
            FrmWaits = New frm_wait
            FrmWaits.Show()
            Application.DoEvents()

            sm_BLD_Advance = New W23ACBLL.AltS_NextPayment_BLL
            sm_ObjErr = BrasatiaException.BrasatiaException.getNewObject

            ' The business object must be filled before Insert is called. Without this step,
            ' Insert runs on an object that was just created.
            setAdvanceData()

            ' True is treated as success and leads to the information message. False shows the
            ' database error text that the business layer left in sm_ObjErr.
            blnCrash = sm_BLD_Advance.Insert(sm_ObjErr, sm_CoopId)

            If blnCrash = True Then
                FrmWaits.Close()
                Application.DoEvents()
                Dim tsq = MessageBox.Show(MsgText(245025), ABdefaultcaption, MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' The grid lists the payment just saved, so saving the row again updates it.
                Load_TrustHolderData()

            Else
                FrmWaits.Close()
                Application.DoEvents()
                Dim tsq = MessageBox.Show(sm_ObjErr.DatabaseError, ABdefaultcaption, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

            sm_BLD_Advance = Nothing

            ' After Close, the window is disposed so its handle is let go. A fresh frm_wait is
            ' made on the next save.
            FrmWaits.Dispose()
            Application.DoEvents()
        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region "Validate When clicking Ok Button"


    ''' <summary>
    ''' Returns True only when every check passes. Each failing check shows its message and leaves
    ''' through Exit Function while blnCrash is still False, and an exception also ends in False.
    ''' </summary>
    Private Function ValidateData() As Boolean
        Dim blnCrash As Boolean = False
        Try
            If Me.cmbNextPay.SelectedIndex = -1 Then
                Dim tsq = MessageBox.Show(MsgText(380454), ABdefaultcaption, MessageBoxButtons.OK, MessageBoxIcon.Information)
                cmbNextPay.Focus()
                Exit Function
            End If
            If sm_BlnNewPayment Then


            Else
                ' At least one of the three radio buttons must be checked. The option checkboxes
                ' below must also have at least one checked.
                If R11Xxvn.Checked = False And R11Fxvn.Checked = False And R11OOxvn.Checked = False Then
                    MessageBox.Show(MsgText(380608), ABdefaultcaption, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Function
                End If

                ' These are the same three checkboxes whose handlers show and hide grid columns.
                If chkitv1.Checked = False And chkipev1.Checked = False And chkirv1.Checked = False Then
                    Dim tsq = MessageBox.Show(MsgText(380661), ABdefaultcaption, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Function
                End If
            End If

            ' The result depends only on the grid having at least one row. An empty grid shows the
            ' same message as the checkbox check.
            If Me.grdPayment.Rows.Count > 0 Then
                For I = 0 To grdPayment.Rows.Count - 1
                    ' Item takes the column index first and the row index second. The cell value
                    ' is compared to True through late binding.
                    If grdPayment.Item(grdPayment_Pay.Index, I).Value = True Then


                    End If
                Next
            Else
                Dim tsq = MessageBox.Show(MsgText(380661), ABdefaultcaption, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Function
            End If
            blnCrash = True
        Catch ex As Exception

        End Try
        Return blnCrash
    End Function

#End Region

#Region "Function Cal Share subtype 10-11 Month"
    ''' <summary>
    ''' Finds the first SetPayList row matching intSeq, adds two of its fields and multiplies the
    ''' sum by the rate from GetMonthRate. For example, fields of 500 and 200 with a rate of 0.5
    ''' give 350. The result is 0 when the dataset or table is missing or no row matches.
    ''' </summary>
    Private Function CalShareSubtype10_11Month(ByVal intSeq As Integer, ByVal intRateSeq As Integer) As Double
        Dim dblAmount As Double
        If SetPayList IsNot Nothing Then
            If SetPayList.Tables("") IsNot Nothing Then
                Dim drRows() As DataRow = SetPayList.Tables("").Select("" & intSeq)
                If drRows.Length > 0 Then
                    dblAmount = (NullToValue(drRows(0)(""), "") + NullToValue(drRows(0)(""), "")) * GetMonthRate(intRateSeq)
                End If
            End If
        End If
        Return dblAmount
    End Function
#End Region

#Region "Function Cal Share subtype 13 Month"
    ''' <summary>
    ''' Same lookup and formula as CalShareSubtype10_11Month: the two fields of the row matching
    ''' intSeq, summed and multiplied by GetMonthRate(intRateSeq), or 0 when nothing matches.
    ''' </summary>
    Private Function CalShareSubtype13Month(ByVal intSeq As Integer, ByVal intRateSeq As Integer) As Double
        Dim dblAmount As Double
        If SetPayList IsNot Nothing Then
            If SetPayList.Tables("") IsNot Nothing Then
                Dim drRows() As DataRow = SetPayList.Tables("").Select("" & intSeq)
                If drRows.Length > 0 Then
                    dblAmount = (NullToValue(drRows(0)(""), "") + NullToValue(drRows(0)(""), "")) * GetMonthRate(intRateSeq)
                End If
            End If
        End If
        Return dblAmount
    End Function
#End Region

#Region "Function Cal Share subtype 14 Month"
    ''' <summary>
    ''' Same computation as the other subtype functions. It returns 0 when SetPayList, its table or
    ''' a matching row is absent.
    ''' </summary>
    Private Function CalShareSubtype14Month(ByVal intSeq As Integer, ByVal intRateSeq As Integer) As Double
        Dim dblAmount As Double
        If SetPayList IsNot Nothing Then
            If SetPayList.Tables("") IsNot Nothing Then
                Dim drRows() As DataRow = SetPayList.Tables("").Select("" & intSeq)
                If drRows.Length > 0 Then
                    dblAmount = (NullToValue(drRows(0)(""), "") + NullToValue(drRows(0)(""), "")) * GetMonthRate(intRateSeq)
                End If
            End If
        End If
        Return dblAmount
    End Function
#End Region

#Region "Function Cal Share subtype 21 Month"
    ''' <summary>
    ''' Same computation as the other subtype functions: the sum of two fields of the intSeq row,
    ''' multiplied by the rate for intRateSeq.
    ''' </summary>
    Private Function CalShareSubtype21Month(ByVal intSeq As Integer, ByVal intRateSeq As Integer) As Double
        Dim dblAmount As Double
        If SetPayList IsNot Nothing Then
            If SetPayList.Tables("") IsNot Nothing Then
                Dim drRows() As DataRow = SetPayList.Tables("").Select("" & intSeq)
                If drRows.Length > 0 Then
                    dblAmount = (NullToValue(drRows(0)(""), "") + NullToValue(drRows(0)(""), "")) * GetMonthRate(intRateSeq)
                End If
            End If
        End If
        Return dblAmount
    End Function
#End Region

#Region "Function Cal Share subtype 99 Month"
    ''' <summary>
    ''' Same computation as the other subtype functions, with the same 0 result when there is no
    ''' data.
    ''' </summary>
    Private Function CalShareSubtype99Month(ByVal intSeq As Integer, ByVal intRateSeq As Integer) As Double
        Dim dblAmount As Double
        If SetPayList IsNot Nothing Then
            If SetPayList.Tables("") IsNot Nothing Then
                Dim drRows() As DataRow = SetPayList.Tables("").Select("" & intSeq)
                If drRows.Length > 0 Then
                    dblAmount = (NullToValue(drRows(0)(""), "") + NullToValue(drRows(0)(""), "")) * GetMonthRate(intRateSeq)
                End If
            End If
        End If
        Return dblAmount
    End Function
#End Region

#Region "FUNCTION"
    ''' <summary>
    ''' Takes the rate from the first row matching intRateSeq. It returns 0 when there is no match,
    ''' which makes every subtype amount 0.
    ''' </summary>
    Private Function GetMonthRate(ByVal intRateSeq As Integer) As Double
        Dim dblRate As Double
        If SetPayList IsNot Nothing Then
            If SetPayList.Tables("") IsNot Nothing Then
                Dim drRows() As DataRow = SetPayList.Tables("").Select("" & intRateSeq)
                If drRows.Length > 0 Then
                    dblRate = NullToValue(drRows(0)(""), "")
                End If
            End If
        End If
        Return dblRate
    End Function

    ''' <summary>
    ''' Unlike GetMonthRate, this walks every matching row and keeps the last value it reads. With
    ''' three matches, the third row's value is returned; with none, it returns 0.0.
    ''' </summary>
    Private Function GetLastMonthRate(ByVal intRateSeq As Integer) As Double
        Dim dblRate As Double = 0.0
        If SetPayList IsNot Nothing Then
            If SetPayList.Tables("") IsNot Nothing Then
                Dim drRows() As DataRow = SetPayList.Tables("").Select("" & intRateSeq)
                If drRows.Length > 0 Then
                    For Each dr As DataRow In drRows
                        dblRate = NullToValue(dr(""), "")
                    Next
                End If
            End If
        End If
        Return dblRate
    End Function

    Private Sub LoadShareAmountDue(ByVal intMembNo As Integer, ByVal intSeq As Integer)
        ' A new error holder is made for the fetch and then set to Nothing right after it. Any
        ' error detail from GetDataListByAmtdue is therefore not kept.
        sm_ObjErr = BrasatiaException.BrasatiaException.getNewObject
        If ds_PolicyMonthlyPay IsNot Nothing Then
            ds_PolicyMonthlyPay = Nothing
        End If
        ds_PolicyMonthlyPay = New DataSet
        sm_BLEstate = New W23ACBLL.ShareAppMas_BLL
        ' The empty DataSet made just above is replaced by whatever the business layer returns.
        ds_PolicyMonthlyPay = sm_BLEstate.GetDataListByAmtdue(intMembNo, sm_CoopId, sm_ObjErr)
        If sm_BLAppMas2 IsNot Nothing Then
            sm_BLAppMas2 = Nothing
        End If
        If sm_ObjErr IsNot Nothing Then
            sm_ObjErr = Nothing
        End If
        If ds_PolicyMonthlyPay IsNot Nothing Then
            If ds_PolicyMonthlyPay.Tables("") IsNot Nothing Then
                If ds_PolicyMonthlyPay.Tables("").Rows.Count > 0 Then
                    For Each dr As DataRow In ds_PolicyMonthlyPay.Tables("").Select("" & intSeq)
                        ' A row counts only if its field is non-blank and parses to a value above
                        ' 0.0. CInt then rounds half to even, so 2.5 becomes 2 and 3.5 becomes 4.
                        ' When several rows match, the last qualifying one wins.
                        If NullToString(dr("")).Trim().Length > 0 AndAlso CDbl(NullToString(dr(""))) > 0.0 Then
                            intApplicantNextPaymentNoAmount = CInt(NullToString(dr("")))
                        End If
                    Next
                End If
            End If
        End If
    End Sub

    Private Function GetPayPeriod(ByVal intMembNo As Integer, ByVal intYear As Integer, ByVal intMonth As Integer) As Integer
        Dim intResult As Integer
        Return intResult
    End Function

    ''' <summary>
    ''' Returns the value from the first ds_Advance_Det row matching intSeq, converted to Integer on
    ''' assignment. It returns 0 when the data is missing, nothing matches or the conversion throws.
    ''' </summary>
    Private Function GetAdvanceDetailNo(ByVal intSeq As Integer) As Integer
        Dim intResult As Integer
        Try
            Dim intValue As Integer = 0
            If ds_Advance_Det IsNot Nothing Then
                If ds_Advance_Det.Tables("") IsNot Nothing Then
                    If ds_Advance_Det.Tables("").Rows.Count > 0 Then
                        Dim drRows() As DataRow = ds_Advance_Det.Tables("").Select("" & intSeq)
                        If drRows.Length > 0 Then
                            intValue = NullToValue(drRows(0)(""), "")
                        End If
                    End If
                End If
            End If
            intResult = intValue
        Catch ex As Exception

        End Try
        Return intResult
    End Function

    ''' <summary>
    ''' Returns an empty string when SetPayList or its rows are missing or no row matches intSeq.
    ''' </summary>
    Private Function GetPayDescription(ByVal intSeq As Integer) As String
        Dim strResult As String = ""
        Try
            If SetPayList IsNot Nothing Then
                If SetPayList.Tables("") IsNot Nothing Then
                    If SetPayList.Tables("").Rows.Count > 0 Then
                        Dim drRows() As DataRow = SetPayList.Tables("").Select("" & intSeq)
                        If drRows.Length > 0 Then
                            strResult = NullToValue(drRows(0)(""), "")
                        End If
                    End If
                End If
            End If
        Catch ex As Exception

        End Try
        Return strResult
    End Function

    ''' <summary>
    ''' Same lookup as GetPayDescription but reads the remark field. It also falls back to an empty
    ''' string.
    ''' </summary>
    Private Function GetPayRemark(ByVal intSeq As Integer) As String
        Dim strResult As String = ""
        Try
            If SetPayList IsNot Nothing Then
                If SetPayList.Tables("") IsNot Nothing Then
                    If SetPayList.Tables("").Rows.Count > 0 Then
                        Dim drRows() As DataRow = SetPayList.Tables("").Select("" & intSeq)
                        If drRows.Length > 0 Then
                            strResult = NullToValue(drRows(0)(""), "")
                        End If
                    End If
                End If
            End If
        Catch ex As Exception

        End Try
        Return strResult
    End Function

    ''' <summary>
    ''' strResult has no starting value, so this returns Nothing rather than an empty string when
    ''' there is no data or no match. Callers should allow for Nothing.
    ''' </summary>
    Private Function GetAdvanceDescription(ByVal intSeq As Integer) As String
        Dim strResult As String
        Try
            If ds_Advance_Mas IsNot Nothing Then
                If ds_Advance_Mas.Tables("") IsNot Nothing Then
                    If ds_Advance_Mas.Tables("").Rows.Count > 0 Then
                        Dim drRows() As DataRow = ds_Advance_Mas.Tables("").Select("" & intSeq)
                        If drRows.Length > 0 Then
                            strResult = NullToValue(drRows(0)(""), "")
                        End If
                    End If
                End If
            End If
        Catch ex As Exception

        End Try
        Return strResult
    End Function
#End Region

#Region "Tabpage Select"
    ''' <summary>
    ''' For each row, adds the amount columns whose keys are in dic and writes the sum into the
    ''' total column. For example, with keys 6 and 8, a share-monthly value of 100 and a
    ''' loan-interest value of 25 give a total of 125. The cell values are added through late
    ''' binding.
    ''' </summary>
    Private Sub GetGridViewTotal()
        Dim decTotal As Double = 0.0
        Try
            For Each r As DataGridViewRow In grdPayment.Rows
                For Each a As KeyValuePair(Of Integer, Integer) In dic
                    If a.Key = 6 Then
                        decTotal = decTotal + r.Cells(Me.grdAdvance_sharemonthly.Index).Value
                    End If

                    If a.Key = 7 Then
                        decTotal = decTotal + r.Cells(Me.grdAdvance_othershare.Index).Value
                    End If

                    If a.Key = 8 Then
                        decTotal = decTotal + r.Cells(Me.grdAdvance_Loan_Interest.Index).Value
                    End If

                    If a.Key = 9 Then
                        decTotal = decTotal + r.Cells(Me.grdAdvance_Life_Insurance.Index).Value
                    End If

                    If a.Key = 10 Then
                        decTotal = decTotal + r.Cells(Me.grdAdvance_Other_Insurance.Index).Value
                    End If

                Next
                r.Cells(Me.grdAdvance_Total.Index).Value = decTotal
                ' The running sum is reset after each row so that totals don't carry over from one
                ' row to the next.
                decTotal = 0.0

            Next
            ' Column visibility follows the keys in dic: keys 6 to 9 show or hide their columns.
            ' Key 10 only adds to the total.
            If dic.ContainsKey(6) Then
                grdPayment.Columns(Me.grdAdvance_sharemonthly.Index).Visible = True
            Else
                grdPayment.Columns(Me.grdAdvance_sharemonthly.Index).Visible = False
            End If

            If dic.ContainsKey(7) Then
                grdPayment.Columns(Me.grdAdvance_othershare.Index).Visible = True
            Else
                grdPayment.Columns(Me.grdAdvance_othershare.Index).Visible = False
            End If

            If dic.ContainsKey(8) Then
                grdPayment.Columns(Me.grdAdvance_Loan_Interest.Index).Visible = True
            Else
                grdPayment.Columns(Me.grdAdvance_Loan_Interest.Index).Visible = False
            End If

            If dic.ContainsKey(9) Then
                grdPayment.Columns(Me.grdAdvance_Life_Insurance.Index).Visible = True
            Else
                grdPayment.Columns(Me.grdAdvance_Life_Insurance.Index).Visible = False
            End If


        Catch ex As Exception

        End Try
    End Sub

#Region "Clear Payment checkbox"
    ''' <summary>
    ''' Empties dic and sets four amount cells to 0 in every row. A later GetGridViewTotal then
    ''' writes totals of 0 and hides those columns.
    ''' </summary>
    Private Sub ClearPayment()
        Dim R As DataGridViewRow
        Try
            dic.Clear()
            For Each R In grdPayment.Rows
                R.Cells(Me.grdAdvance_sharemonthly.Index).Value = 0
                R.Cells(Me.grdAdvance_othershare.Index).Value = 0
                R.Cells(Me.grdAdvance_Loan_Interest.Index).Value = 0
                R.Cells(Me.grdAdvance_Life_Insurance.Index).Value = 0
            Next
        Catch ex As Exception

        End Try
    End Sub

#End Region
#End Region

#Region "checkbox CHECK"

    Private Sub cboitev1(ByVal e As System.Object, ByVal i As System.EventArgs) Handles chkitv1.CheckedChanged
        Try
            If chkitv1.Checked = True Then
                ' Shows the rate column only while chkitv1 is checked.
                grdPayment.Columns(grdPayment_Rate.Index).Visible = True
            Else
                grdPayment.Columns(grdPayment_Rate.Index).Visible = False
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cboipev1(ByVal e As System.Object, ByVal i As System.EventArgs) Handles chkipev1.CheckedChanged
        Try
            Try
                ' chkipev1 controls the receive column and the amount column together.
                If chkipev1.Checked = True Then
                    grdPayment.Columns(grdPayment_Receive.Index).Visible = True
                    grdPayment.Columns(grdPayment_Amount.Index).Visible = True
                Else
                    grdPayment.Columns(grdPayment_Receive.Index).Visible = False
                    grdPayment.Columns(grdPayment_Amount.Index).Visible = False
                End If
            Catch exInner As Exception

            End Try
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cboirv1(ByVal e As System.Object, ByVal i As System.EventArgs) Handles chkirv1.CheckedChanged
        Try
            ' chkirv1 controls the two date-difference columns and the advance total column
            ' together.
            If chkirv1.Checked = True Then
                grdPayment.Columns(grdPayment_DateDiff.Index).Visible = True
                grdPayment.Columns(grdPayment_DayDif.Index).Visible = True
                grdPayment.Columns(grdPayment_AdvanceTotal.Index).Visible = True
            Else
                grdPayment.Columns(grdPayment_DateDiff.Index).Visible = False
                grdPayment.Columns(grdPayment_DayDif.Index).Visible = False
                grdPayment.Columns(grdPayment_AdvanceTotal.Index).Visible = False
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub SelectAll(ByVal e As System.Object, ByVal i As System.EventArgs) Handles ChkAll.CheckedChanged
        Dim R As DataGridViewRow
        Dim _booValue As Boolean
        Try
            If ChkAll.Checked = True Then
                _booValue = True
            Else
                _booValue = False
            End If
            ' Every row's Pay cell is set to the ChkAll state. Unchecking ChkAll therefore clears
            ' all rows, including rows the user had ticked one by one.
            For Each R In grdPayment.Rows
                R.Cells(grdPayment_Pay.Index).Value = _booValue
            Next
        Catch ex As Exception

        End Try
    End Sub


#End Region


End Class
