Imports W23ACBLL

Partial Public Class RegisterMBP_4
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Business-layer object that performs the delete; a new instance is created for each confirmed
    ''' delete.
    ''' </summary>
    Private ucn As MBP_4_BLL
    ''' <summary>
    ''' Wait form shown while the delete runs; it is closed on both outcomes and disposed after the
    ''' Try block, so it also goes away if an exception is caught.
    ''' </summary>
    Private uco As frm_wait
    ''' <summary>
    ''' Row index last clicked in DataGridView1, set by the cell mouse handler; it starts at 0, so
    ''' before any click the delete reads the first row.
    ''' </summary>
    Private ucq As Integer
    ''' <summary>
    ''' Fresh exception object passed into DeleteRec for each delete.
    ''' </summary>
    Private ucr As BrasatiaException.BrasatiaException

    ''' <summary>
    ''' Parameterless delegate used to run form code on the UI thread from the background worker.
    ''' </summary>
    Private Delegate Sub dc()

#Region "Data Validation Function and Events"

    ''' <summary>
    ''' Scans every checklist row and paints both cells of a failing pair red, so the user can see
    ''' which limit each row breaks.
    ''' </summary>
    Private Function aaxy() As Boolean
        ' Data Validation Function
        Dim returnValue As Boolean = True   ' Do not save the master and details of the form if some error is shown
        Dim rowIndex As Integer
        Dim startingNewRow As Integer

        startingNewRow = 0
        ' The scan runs from row 0 to RowCount - 1; an empty grid skips the loop.
        For rowIndex = startingNewRow To dgv_4_checklist.RowCount - 1
            ' loop through every row in the datagridview and mark the cells that fail a check

            ' check the expenditure
            If CheckExp And dgv_4_checklist.Rows(rowIndex).Cells(txtexpend).Value > 0 Then
                ' Each amount check applies only when the entered value is above zero, and it
                ' fails when the limit is smaller. For example, amtapp 5000 with txtexpend 6000
                ' paints both cells red. CLng rounds to a whole number before the comparison, so
                ' 5000.4 becomes 5000.
                If CLng(dgv_4_checklist.Rows(rowIndex).Cells(amtapp).Value) < CLng(dgv_4_checklist.Rows(rowIndex).Cells(txtexpend).Value) Then
                    dgv_4_checklist.Rows(rowIndex).Cells(amtapp).Style.BackColor = Color.Red
                    dgv_4_checklist.Rows(rowIndex).Cells(txtexpend).Style.BackColor = Color.Red
                    returnValue = False
                End If
            End If

            ' check the receipt
            If CheckReceipt And dgv_4_checklist.Rows(rowIndex).Cells(txtreceipt).Value > 0 Then
                ' Same rule for receipts: the received grant amount must be at least the receipt
                ' entered.
                If CLng(dgv_4_checklist.Rows(rowIndex).Cells(amtgrntrecdash).Value) < CLng(dgv_4_checklist.Rows(rowIndex).Cells(txtreceipt).Value) Then
                    dgv_4_checklist.Rows(rowIndex).Cells(amtgrntrecdash).Style.BackColor = Color.Red
                    dgv_4_checklist.Rows(rowIndex).Cells(txtreceipt).Style.BackColor = Color.Red
                    returnValue = False
                End If
            End If

            ' check the provision for project advance as on date
            If CheckProjectProvison And dgv_4_checklist.Rows(rowIndex).Cells(txtprojexpend).Value > 0 Then
                ' Same rule for the project advance provision and the expenditure recorded against
                ' it.
                If CLng(dgv_4_checklist.Rows(rowIndex).Cells(amtprojend).Value) < CLng(dgv_4_checklist.Rows(rowIndex).Cells(txtprojexpend).Value) Then
                    dgv_4_checklist.Rows(rowIndex).Cells(amtprojend).Style.BackColor = Color.Red
                    dgv_4_checklist.Rows(rowIndex).Cells(txtprojexpend).Style.BackColor = Color.Red
                    returnValue = False
                End If
            End If

            ' check the provision for project Grant used

            If CheckProjectUsed And dgv_4_checklist.Rows(rowIndex).Cells(txtprojgrntuse).Value > 0 Then
                ' Same rule for the project grant used and the amount entered against it.
                If CLng(dgv_4_checklist.Rows(rowIndex).Cells(amtprojgrntuse).Value) < CLng(dgv_4_checklist.Rows(rowIndex).Cells(txtprojgrntuse).Value) Then
                    dgv_4_checklist.Rows(rowIndex).Cells(amtprojgrntuse).Style.BackColor = Color.Red
                    dgv_4_checklist.Rows(rowIndex).Cells(txtprojgrntuse).Style.BackColor = Color.Red
                    returnValue = False
                End If
            End If

            ' check the participant dates

            If CheckParticpant And CDate(dgv_4_checklist.Rows(rowIndex).Cells(txtpartcpant).Value).Date > CDate(dgv_4_checklist.Rows(rowIndex).Cells(txtpartcpanteligible).Value).Date Then

                ' Compares dates only, ignoring the time of day. A participant date later than the
                ' eligible date is a failure.
                dgv_4_checklist.Rows(rowIndex).Cells(txtpartcpant).Style.BackColor = Color.Red
                dgv_4_checklist.Rows(rowIndex).Cells(txtpartcpanteligible).Style.BackColor = Color.Red
                returnValue = False
                ' A date failure ends the scan, so later rows are neither checked nor coloured.
                Exit For
            End If

        Next

        Return returnValue
    End Function

    Private Sub ucu(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try
            ' Invoke waits until the UI thread has run the delegate, while BeginInvoke only queues
            ' it. Any exception is rethrown, so the worker reports it as an error.
            If Me.InvokeRequired Then
                Me.Invoke(New dc(AddressOf ucv))
            Else
                Dim result As IAsyncResult = Me.BeginInvoke(New dc(AddressOf ucv))
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub

#End Region


#Region "Delete Confirm Dialog Box"

    Private Sub udc(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_4_delete.Click
        If MessageBox.Show(GetXMsg(322), MsgTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            Try
                ' Takes the record id from the slno cell of the row stored in ucq. If the id is
                ' zero or negative, nothing is deleted and no message is shown.
                Dim ReportDetailID As Integer = CInt(ElementAt(DataGridView1.Rows(ucq).Cells(slno).Value, Listindex))
                Dim uct As Boolean

                If ReportDetailID > 0 Then

                    uco = New frm_wait
                    uco.Show()
                    ' Lets the wait form paint before the blocking delete call.
                    Application.DoEvents()

                    uct = False

                    ucn = New MBP_4_BLL
                    ucr = BrasatiaException.BrasatiaException.getNewObject()
                    uct = ucn.DeleteRec(ReportDetailID, LoadId, ucr)

                    ' On success, the two follow-up routines run before the wait form closes and
                    ' the success message is shown.
                    If uct = True Then
                        Call ucw()
                        Call uda()
                        uco.Close()
                        Application.DoEvents()

                        Dim dgresult As DialogResult

                        dgresult = MessageBox.Show(GetXMsg(59), MsgTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Else
                        uco.Close()
                        Application.DoEvents()

                        MessageBox.Show(GetXMsg(60), MsgTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                End If
            Catch ex As Exception
                MessageBox.Show(ex.Message, MsgTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
            If uco IsNot Nothing Then uco.Dispose()
            Application.DoEvents()
        End If
    End Sub

#End Region

#Region "Mouse Click Event for DGV"

    Private Sub ucv(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DataGridView1.MouseClick
        If e.Button = MouseButtons.Right Then
            ' Opens the shortcut menu at the click point, which is relative to the grid.
            cms_shortcut.Show(DataGridView1, e.Location)
        End If
    End Sub

    Private Sub ucv(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridView1.CellMouseClick
        ' Records the clicked row for the delete handler.
        ucq = e.RowIndex
    End Sub

#End Region

#Region "Print Event"

    Private Sub udd(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbtn_reportview.Click
        Dim frmColCdsReportOptions As New princhg
        ' Passes the report title, LoadId and window position to the options form before it opens.
        ' ShowDialog then blocks until the user closes it.
        frmColCdsReportOptions.sendoption(ReportTitle, LoadId, WindowPosition)
        Dim dlgResult = frmColCdsReportOptions.ShowDialog
        frmColCdsReportOptions.Dispose()
        frmColCdsReportOptions = Nothing
    End Sub
#End Region

End Class
