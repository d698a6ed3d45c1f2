Imports W23ACEntity
Imports W23ACBLL
Imports BrasatiaException
Imports WebControlCS.UtilHelper
Imports Brasatia.Web.WebUserCookie
Partial Public Class RegisterMBP_4

    '/****************** MBP_4 ****************/
    Dim MBP3BLL As MBP_4_BLL
    ''' <summary>
    ''' Keeps two data-entry grids for the MBP_4 register in step with remark dialogs, a date-range
    ''' search, row insertion and record deletion. Clicking a status cell in the first grid opens a
    ''' remark dialog. The returned text is stored in the row's tags and shown as a sign glyph with
    ''' a tooltip, and MBP_4_SIGN later rebuilds those glyphs from cell tags. irowSelected is shared
    ''' state: the last clicked row, which the add and delete buttons act on. CheckDate must succeed
    ''' before FindData runs, and it also fills txtFromDate and txtToDate with the numeric form of
    ''' the chosen dates.
    ''' </summary>
    Dim fWaite As frm_wait
    Dim irowSelected As Integer
    Dim WebExc As BrasatiaException.BrasatiaException
    Dim txtFromDate As Integer
    Dim txtToDate As Integer
    ''' <summary>
    ''' For every row of the first grid, each of the three status columns shows its own "signed"
    ''' glyph and a tooltip when the cell's Tag holds non-blank text. Otherwise it shows that
    ''' column's "no remark" glyph and an empty tooltip. For example, a Tag of "  late " yields
    ''' strSign2 on the issue column with tooltip "late", while a Tag of Nothing or spaces yields
    ''' strNoSign.
    ''' </summary>
    Private Sub MBP_4_SIGN() Handles cmdSign.Click
        Dim row As DataGridViewRow
        For Each row In Me.dgvDataMBP4_1.Rows
            If NZ(row.Cells(d_OrReg).Tag, "").ToString.Trim.Length > 0 Then
                With row
                    .Cells(d_OrReg).Value = strSign1
                    .Cells(d_OrReg).ToolTipText = NZ(.Cells(d_OrReg).Tag, "").ToString.Trim

                End With
            Else
                With row
                    .Cells(d_OrReg).ToolTipText = ""
                    .Cells(d_OrReg).Value = strhSign
                End With
            End If

            ' The issue column uses strNoSign as its empty glyph, while the other two columns use
            ' strhSign and strNoSign3.
            If NZ(row.Cells(d_Issue).Tag, "").ToString.Trim.Length > 0 Then
                With row
                    .Cells(d_Issue).Value = strSign2
                    .Cells(d_Issue).ToolTipText = NZ(.Cells(d_Issue).Tag, "").ToString.Trim
                End With
            Else
                With row
                    .Cells(d_Issue).ToolTipText = ""
                    .Cells(d_Issue).Value = strNoSign
                End With
            End If
            If NZ(row.Cells(d_Trans).Tag, "").ToString.Trim.Length > 0 Then
                With row
                    .Cells(d_Trans).Value = strSign3
                    .Cells(d_Trans).ToolTipText = NZ(.Cells(d_Trans).Tag, "").ToString.Trim
                End With
            Else
                With row
                    .Cells(d_Trans).ToolTipText = ""
                    .Cells(d_Trans).Value = strNoSign3

                End With

            End If

        Next


    End Sub
    ''' <summary>
    ''' Clicks or edits in the second grid commit any pending edit in the first grid, so its value
    ''' is pushed to the cell before focus work on the second grid continues.
    ''' </summary>
    Private Sub Mypro_CurrentCellDirtyStateChanged2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dgvDataMBP4_2.CellMouseClick, dgvDataMBP4_2.MouseClick, dgvDataMBP4_2.CurrentCellDirtyStateChanged
        If dgvDataMBP4_1.IsCurrentCellDirty Then

            Dim bb = dgvDataMBP4_1.CommitEdit(DataGridViewDataErrorContexts.Commit)

        End If
    End Sub
    ''' <summary>
    ''' Handling DataError at all keeps the grid from showing its default error dialog when a cell
    ''' value cannot be parsed or formatted.
    ''' </summary>
    Private Sub MyPro_dataerro2(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgvDataMBP4_2.DataError
        e.Cancel = False
    End Sub

    ''' <summary>
    ''' Committing on every dirty change makes combo and check-box edits reach the cell value at
    ''' once rather than only when the cell loses focus.
    ''' </summary>
    Private Sub MyPro_CurrentCellDirtyStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dgvDataMBP4_1.CurrentCellDirtyStateChanged
        If dgvDataMBP4_1.IsCurrentCellDirty Then

            dgvDataMBP4_1.CommitEdit(DataGridViewDataErrorContexts.Commit)

        End If
    End Sub
    Private Sub MyPro_dataerro(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgvDataMBP4_1.DataError
        e.Cancel = False
    End Sub
    ''' <summary>
    ''' A click on a header has a row or column index of -1, and irowSelected still records it. That
    ''' is why the add button checks the value before using it.
    ''' </summary>
    Private Sub dgvDataMBP4_1_CellMouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgvDataMBP4_1.CellMouseClick
        Dim frm_remark As New Frm_Remark
        irowSelected = e.RowIndex
        If (e.RowIndex < 0) = False And (e.ColumnIndex < 0) = False Then
            dgvDataMBP4_1.Rows(e.RowIndex).Selected = True
            dgvDataMBP4_1.Rows(e.RowIndex).Cells(e.ColumnIndex).Selected = True
            ' Only one of the three column branches can match, so the single dialog instance is
            ' shown at most once per click.
            If (e.RowIndex < 0) = False And e.ColumnIndex = d_OrReg Then

                ' The dialog is seeded from the Tag of the column's DataNo cell.
                frm_remark.SendOption(CType(dgvDataMBP4_1.Rows(e.RowIndex).Cells(d_OrReg_DataNo).Tag, String))
                Dim rs = frm_remark.ShowDialog()

                ' A non-blank remark marks the cell as signed and shows the trimmed text as its
                ' tooltip. A blank remark resets the glyph and clears the tooltip.
                If NZ(frm_remark._TextRemark, "").ToString.Trim.Length > 0 Then
                    With dgvDataMBP4_1.Rows(e.RowIndex)
                        .Cells(e.ColumnIndex).Value = strSign1
                        .Cells(d_OrReg).ToolTipText = NZ(frm_remark._TextRemark, "").ToString.Trim

                    End With
                Else
                    With dgvDataMBP4_1.Rows(e.RowIndex)
                        .Cells(d_OrReg).ToolTipText = ""
                        .Cells(e.ColumnIndex).Value = strhSign
                    End With
                End If
                ' The untrimmed remark text, possibly Nothing, is kept in the DataTag cell's Tag
                ' whether or not it was blank.
                dgvDataMBP4_1.Rows(e.RowIndex).Cells(d_OrReg_DataTag).Tag = frm_remark._TextRemark
            End If
            If (e.RowIndex < 0) = False And e.ColumnIndex = d_Issue Then
                frm_remark.SendOption(CType(dgvDataMBP4_1.Rows(e.RowIndex).Cells(d_Issue_DataNo).Tag, String))
                Dim rs = frm_remark.ShowDialog()

                If NZ(frm_remark._TextRemark, "").ToString.Trim.Length > 0 Then
                    With dgvDataMBP4_1.Rows(e.RowIndex)
                        .Cells(e.ColumnIndex).Value = strSign2
                        .Cells(d_Issue).ToolTipText = NZ(frm_remark._TextRemark, "").ToString.Trim
                    End With
                Else
                    With dgvDataMBP4_1.Rows(e.RowIndex)
                        .Cells(d_Issue).ToolTipText = ""
                        .Cells(e.ColumnIndex).Value = strNoSign
                    End With
                End If
                dgvDataMBP4_1.Rows(e.RowIndex).Cells(d_Issue_DataTag).Tag = frm_remark._TextRemark
            End If
            If (e.RowIndex < 0) = False And e.ColumnIndex = d_Trans Then
                frm_remark.SendOption(CType(dgvDataMBP4_1.Rows(e.RowIndex).Cells(d_Trans_DataNo).Tag, String))
                frm_remark.ShowDialog()

                If NZ(frm_remark._TextRemark, "").ToString.Trim.Length > 0 Then
                    With dgvDataMBP4_1.Rows(e.RowIndex)
                        .Cells(e.ColumnIndex).Value = strSign3
                        .Cells(d_Trans).ToolTipText = NZ(frm_remark._TextRemark, "").ToString.Trim

                    End With

                Else
                    With dgvDataMBP4_1.Rows(e.RowIndex)
                        .Cells(d_Trans).ToolTipText = ""
                        .Cells(e.ColumnIndex).Value = strNoSign3

                    End With

                End If

                dgvDataMBP4_1.Rows(e.RowIndex).Cells(d_Trans_DataTag).Tag = frm_remark._TextRemark
            End If


            ' The dialog is closed and disposed even when the click landed on a column with no
            ' remark handling.
            frm_remark.Close()
            frm_remark.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Every row is renumbered from 1 whenever rows are added, so an inserted row keeps the
    ''' sequence contiguous. For example, inserting one row after the first of three gives 1, 2, 3,
    ''' 4.
    ''' </summary>
    Private Sub dgvDataMBP4_1_RowsAdded(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewRowsAddedEventArgs) Handles dgvDataMBP4_1.RowsAdded
        Dim i As Integer = 1
        For Each r As DataGridViewRow In Me.dgvDataMBP4_1.Rows
            r.Cells(d_No).Value = i
            i = i + 1
        Next
    End Sub

    Private Sub dgvDataMBP4_2_RowsAdded(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewRowsAddedEventArgs) Handles dgvDataMBP4_2.RowsAdded
        Dim i As Integer = 1
        For Each r As DataGridViewRow In Me.dgvDataMBP4_2.Rows
            r.Cells(d_No_2).Value = i
            i = i + 1
        Next
    End Sub
    ''' <summary>
    ''' The numeric dates are computed before the checked tests, so txtFromDate and txtToDate change
    ''' even when validation fails. Each failure shows its message and returns False at once, and
    ''' the button the user picks in the message box is ignored.
    ''' </summary>
    Private Function CheckDate() As Boolean
        Dim bC As Boolean = True
        txtFromDate = Convert.ToInt32(DateToNumber(txtDateFrom.Value))
        txtToDate = Convert.ToInt32(DateToNumber(txtDateTo.Value))
        If txtDateFrom.Checked = False Then
            Dim ans As DialogResult = MessageBox.Show(cs_NoFromDateErrMsg, cs_ErrorMsgTitle, MessageBoxButtons.OKCancel, MessageBoxIcon.Error)
            bC = False
            Return bC
        End If
        If txtDateTo.Checked = False Then
            Dim ans As DialogResult = MessageBox.Show(cs_NoToDateErrMsg, cs_ErrorMsgTitle, MessageBoxButtons.OKCancel, MessageBoxIcon.Error)
            bC = False
            Return bC
        End If
        ' A same-day range passes. A range is rejected only when To is earlier than From, for
        ' example From the 10th and To the 9th.
        If DateDiff(DateInterval.Day, txtDateTo.Value.Date, Me.txtDateFrom.Value.Date) <> 0 Then
            If txtDateTo.Value.Date < txtDateFrom.Value.Date Then
                Dim ans As DialogResult = MessageBox.Show(cs_DatePeriodErrMsg, cs_ErrorMsgTitle, MessageBoxButtons.OKCancel, MessageBoxIcon.Error)
                bC = False
                Return bC
            End If
        End If

        Return bC
    End Function
    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCloseMBP3.Click
        Close()
    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSaveMBP3.Click
        ' CloseForm runs only when Check_ValidateMBP3 reports the input valid.
        If Check_ValidateMBP3() = True Then

            Call CloseForm()
        End If
    End Sub

    Private Sub cmdsearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdsearchMBP3.Click
        If CheckDate() = True Then
            Call FindData()
        End If

    End Sub

    Private Sub cmdDeleteMBP3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDeleteMBP3.Click
        If MessageBox.Show(cs_ConfirmDel, cs_ErrorMsgTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Yes _
        Then
            Try
                ' The primary key comes from the last clicked row. An empty cell becomes 0, and
                ' the delete is then skipped without any message.
                Dim pId As Integer = CType(NZ(dgvDataMBP4_1.Rows(irowSelected).Cells(d_Pk).Value, "0"), Integer)
                If pId > 0 Then
                    fWaite = New NORROTIA.frm_wait()
                    fWaite.Show()
                    ' DoEvents lets the wait form paint before the blocking delete call runs.
                    Windows.Forms.Application.DoEvents()

                    MBP3BLL = New W23ACBLL.MBP_4_BLL
                    WebExc = BrasatiaException.BrasatiaException.getNewObject
                    ' The delete is scoped by the record key and the subscriber id from the user
                    ' cookie. On success the grid is reloaded before the wait form closes.
                    If MBP3BLL.DeleteRec(pId, UserCookieCS.SubScrId, WebExc) = True Then
                        Call SearchData()
                        MoveDown()
                        fWaite.Close()

                        Windows.Forms.Application.DoEvents()
                        Dim ans As DialogResult = MessageBox.Show(CS_delCompleteSuccess, cs_ErrorMsgTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Else
                        fWaite.Close()
                        Windows.Forms.Application.DoEvents()
                        Dim ans3 As DialogResult = MessageBox.Show(cs_delcomplete, cs_ErrorMsgTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    End If


                End If
            Catch ex As Exception
                If fWaite IsNot Nothing AndAlso Not fWaite.IsDisposed Then
                    fWaite.Close()
                End If
                MessageBox.Show(cs_delcomplete, cs_ErrorMsgTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End Try
            ' fWaite is a field, so this disposes whichever wait form was last created. The
            ' exception handler above absorbs any error, so the confirmation flow always ends
            ' here.
            If fWaite IsNot Nothing Then
                fWaite.Dispose()
            End If
            Windows.Forms.Application.DoEvents()
        End If
    End Sub
    Private Sub cmdaddMBP3_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdaddMBP3.Click
        If irowSelected >= 0 AndAlso Not dgvDataMBP4_1.Rows(irowSelected).IsNewRow Then
            ' The prompt includes the trimmed value of column 5 of the selected row. On Yes, one
            ' blank row is inserted directly below that row.
            If MessageBox.Show(cs_confirmAddRow + UtiString(dgvDataMBP4_1.Rows(irowSelected).Cells(5).Value).Trim + cs_confirmAddRowEnd, cs_ErrorMsgTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes _
      Then

                Me.dgvDataMBP4_1.Rows.Insert(irowSelected + 1, 1)
            End If
        End If

    End Sub


    ''' <summary>
    ''' A right click opens the copy/paste menu at the click point, given in the grid's own
    ''' coordinates.
    ''' </summary>
    Private Sub dgvDataMBP4_1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgvDataMBP4_1.MouseClick
        Select Case e.Button
            Case Windows.Forms.MouseButtons.Right
                mnucopypaste.Show(CType(dgvDataMBP4_1, Windows.Forms.Control), e.Location)
        End Select
    End Sub


    ''' <summary>
    ''' The grid reuses its editing control, so the handler is removed before it is added to keep it
    ''' attached only once. Non-text editors make the cast throw, and the handler absorbs the error,
    ''' so those cells get no key filter.
    ''' </summary>
    Private Sub dgvDataMBP4_1_EditingControlShowing(sender As Object, e As DataGridViewEditingControlShowingEventArgs) Handles dgvDataMBP4_1.EditingControlShowing
        Try
            Dim textdatagrid As TextBox = CType(e.Control, TextBox)
            'Need remove the event first, to avoid multiple uses of the same event when more than ones click in a cell.
            RemoveHandler textdatagrid.KeyPress, AddressOf dgvDataMBP4_1_KeyPress

            AddHandler textdatagrid.KeyPress, AddressOf dgvDataMBP4_1_KeyPress
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' The reused text box raises this handler for every column, so the filter applies only to
    ''' columns 3 and 12. In those columns digits, backspace (Chr(8)), "." and "," pass through, and
    ''' any other key is swallowed by setting Handled.
    ''' </summary>
    Private Sub dgvDataMBP4_1_KeyPress(sender As Object, e As KeyPressEventArgs)

        If Me.dgvDataMBP4_1.CurrentCell.ColumnIndex = 3 Or Me.dgvDataMBP4_1.CurrentCell.ColumnIndex = 12 Then     'Desire Column
            If IsNumeric(e.KeyChar.ToString) Or e.KeyChar = Chr(8) Or e.KeyChar = "." Or e.KeyChar = "," Then
                e.Handled = False
            Else
                e.Handled = True
            End If
        End If
    End Sub

    
End Class
