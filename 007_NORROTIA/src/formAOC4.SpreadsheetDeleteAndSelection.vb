Imports System.Runtime.InteropServices
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Owc11
Imports WinHTMLEditorControl

Partial Public Class formAOC4
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Wait form shown while a database delete runs; the delete methods create it, show it, and
    ''' close it again once the delete call returns, whether or not it succeeds.
    ''' </summary>
    Dim WaitObj As frm_wait
    Dim objBll As W23ACBLL.AOC4_BLL
    ''' <summary>
    ''' Record ids read from column Y of the selected rows. Only ids above zero are added, so rows
    ''' with no saved record add nothing here.
    ''' </summary>
    Dim RowIDArray As ArrayList
    ''' <summary>
    ''' Every selected sheet row index, whether or not the row has an id. The delete buttons fill
    ''' it, and the delete and refresh methods read it later, so it must be filled before those
    ''' methods run.
    ''' </summary>
    Dim RowIndexArr As ArrayList
    Dim ExError As BrasatiaException.BrasatiaException

    Private Sub oSpreadsheet_BeforeDeleteRecord(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDelete.Click

        ' Both lists are recreated on every click, so rows from an earlier delete never carry
        ' over.
        RowIDArray = New ArrayList
        RowIndexArr = New ArrayList
        Dim _SCROW As Integer
        Dim CountSelectedRows As Integer
        ' The range to delete starts at the selection's top row and runs for as many rows as the
        ' selection holds. For example, top row 5 with 3 rows selected covers rows 5, 6 and 7.
        _SCROW = Me.oSpreadsheet.Selection.Row
        CountSelectedRows = Me.oSpreadsheet.Selection.Rows.Count
        ' Rows 1 and 2 never take this path; clicking there only shows the save-first message.
        If _SCROW > 2 Then



            ' Only Yes continues. No falls out of the Select Case, so nothing is collected or
            ' deleted.
            Select Case MessageBox.Show(Constants.DeleteMsg, Global_Renamed.gMsgCaption, MessageBoxButtons.YesNo,
             MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                Case System.Windows.Forms.DialogResult.Yes
                    Dim RedId As Integer
                    Dim RowIndex As Integer
                    For rowIndex = _SCROW To (CountSelectedRows + _SCROW - 1)

                        ' Column Y of each row holds its record id. A result of zero or less
                        ' leaves RowIDArray unchanged, but the row index is still recorded below.
                        RedId = FixDBNull(Me.oSpreadsheet.ActiveSheet.Range("Y" & rowIndex).Value, "B")
                        If RedId > 0 Then
                            RowIDArray.Add(RedId)
                        End If
                        RowIndexArr.Add(rowIndex)

                    Next
                    ' Only the id list is passed. The row list reaches the delete method through
                    ' the shared field.
                    PassToDelete(RowIDArray)

            End Select
        Else
            ' The OK result and the Exit Sub end the handler either way; this branch only informs
            ' the user.
            Select Case MessageBox.Show(Constants.SavefirstMsg, Global_Renamed.gMsgCaption, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Case System.Windows.Forms.DialogResult.OK
                    Exit Sub


            End Select
        End If

    End Sub





    ''' <summary>
    ''' pass to delete
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub PassToDelete(ByVal RowId As ArrayList)

        ' There are three outcomes. With saved ids, the database delete runs first. With only
        ' unsaved rows, the grid is refreshed without touching the database. With neither, the
        ' save-first message is shown.
        If RowId.Count > 0 Then
            objBll = New W23ACBLL.AOC4_BLL
            WaitObj = New frm_wait
            ' The wait form is shown and DoEvents is called so it can paint before the blocking
            ' delete call starts.
            WaitObj.Show()
            Application.DoEvents()
            ' A fresh error object is handed to each delete call, so no earlier failure is reused.
            ExError = BrasatiaException.BrasatiaException.getNewObject
            ' The refresh and the done message happen only when the delete returns True. On False
            ' or an error, the wait form is closed and a failure message is shown instead.
            Try
                If objBll.DeleteRecEx(RowId, gfLN, ExError) = True Then
                    Call RefreshRecord()
                    ' DoEvents after Close lets the wait form disappear before the modal message box
                    ' appears.
                    WaitObj.Close()
                    Application.DoEvents()
                    MessageBox.Show(Constants.DeleteDoneMsg, Global_Renamed.gMsgCaption, MessageBoxButtons.OK,
                                    MessageBoxIcon.Information)
                Else
                    WaitObj.Close()
                    MessageBox.Show("The selected records could not be deleted.", Global_Renamed.gMsgCaption, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            Catch ex As Exception
                If Not WaitObj.IsDisposed Then WaitObj.Close()
                MessageBox.Show(ex.Message, Global_Renamed.gMsgCaption, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
            Exit Sub
        ElseIf RowIndexArr.Count > 0 Then
            RefreshRecord()
            Dim _msg As DialogResult = MessageBox.Show(Constants.DeleteDoneMsg, Global_Renamed.gMsgCaption,
                 MessageBoxButtons.OK, MessageBoxIcon.Information)

            Exit Sub
        Else
            Dim Msg1 As DialogResult
            Msg1 = MessageBox.Show(Constants.SavefirstMsg, Global_Renamed.gMsgCaption, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' refresh record after hard deletion
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub RefreshHardDeleteRecord()
        Dim i As Integer
        ' The loop walks the recorded rows from last to first because deleting a row moves the
        ' rows below it up. For rows 5, 6 and 7 it deletes 7, then 6, then 5. Going forward would
        ' delete 5, and then the old row 7 would sit at 6 and be removed instead.
        For i = RowIndexArr.Count To 1 Step -1


            Me.oSpreadsheet1.ActiveSheet.Rows(RowIndexArr(i - 1)).Delete()
        Next
    End Sub

    ''' <summary>
    ''' Follows the same three-way flow as PassToDelete, but calls DeleteRecEx2 and refreshes the
    ''' third grid by deleting its rows.
    ''' </summary>
    Private Sub PassToHardDelete2(ByVal RowId As ArrayList)
        If RowId.Count > 0 Then
            objBll = New W23ACBLL.AOC4_BLL
            WaitObj = New frm_wait
            WaitObj.Show()
            Application.DoEvents()
            ExError = BrasatiaException.BrasatiaException.getNewObject
            ' Only a True result removes the rows from oSpreadsheet2; the wait form is closed in
            ' every case.
            Try
                If objBll.DeleteRecEx2(RowId, gfLN, ExError) = True Then
                    RefreshHardDeleteRecord2()
                    WaitObj.Close()
                    Application.DoEvents()
                    MessageBox.Show(Constants.DeleteDoneMsg, Global_Renamed.gMsgCaption, MessageBoxButtons.OK,
                                   MessageBoxIcon.Information)
                Else
                    WaitObj.Close()
                    MessageBox.Show("The selected records could not be deleted.", Global_Renamed.gMsgCaption, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            Catch ex As Exception
                If Not WaitObj.IsDisposed Then WaitObj.Close()
                MessageBox.Show(ex.Message, Global_Renamed.gMsgCaption, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try


            Exit Sub
        ElseIf RowIndexArr.Count > 0 Then
            RefreshHardDeleteRecord2()
            Dim _msg As DialogResult = MessageBox.Show(Constants.DeleteDoneMsg, Global_Renamed.gMsgCaption,
                 MessageBoxButtons.OK, MessageBoxIcon.Information)

            Exit Sub
        Else
            Dim Msg1 As DialogResult
            Msg1 = MessageBox.Show(Constants.SavefirstMsg, Global_Renamed.gMsgCaption, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' refresh record after hard deletion
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub RefreshHardDeleteRecord2()
        Dim i As Integer
        ' Rows are removed in descending order, so each remaining index in RowIndexArr still
        ' points at the intended row.
        For i = RowIndexArr.Count To 1 Step -1


            Me.oSpreadsheet2.ActiveSheet.Rows(RowIndexArr(i - 1)).Delete()
        Next
    End Sub

    ''' <summary>
    ''' Mirrors the first delete button for oSpreadsheet2. It uses the same shared lists and the
    ''' same rule that rows 3 and below only can be deleted.
    ''' </summary>
    Private Sub oSpreadsheet2_BeforeDeleteRecord(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDelete2.Click
        RowIDArray = New ArrayList
        RowIndexArr = New ArrayList
        Dim _SCROW As Integer
        Dim CountSelectedRows As Integer
        _SCROW = Me.oSpreadsheet2.Selection.Row
        CountSelectedRows = Me.oSpreadsheet2.Selection.Rows.Count
        If _SCROW > 2 Then

            Select Case MessageBox.Show(Constants.DeleteMsg, Global_Renamed.gMsgCaption, MessageBoxButtons.YesNo,
           MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                Case System.Windows.Forms.DialogResult.Yes
                    Dim RedId As Integer
                    Dim RowIndex As Integer
                    ' Collects ids from column Y and indexes for the selected block starting at
                    ' its top row. For example, top row 12 with 2 rows selected covers rows
                    ' 12 and 13.
                    For rowIndex = _SCROW To (CountSelectedRows + _SCROW - 1)
                        RedId = FixDBNull(Me.oSpreadsheet2.ActiveSheet.Range("Y" & rowIndex).Value, "B")
                        If RedId > 0 Then
                            RowIDArray.Add(RedId)
                        End If
                        RowIndexArr.Add(rowIndex)
                    Next
                    PassToHardDelete2(RowIDArray)
            End Select
        Else
            Select Case MessageBox.Show(Constants.SavefirstMsg, Global_Renamed.gMsgCaption, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Case System.Windows.Forms.DialogResult.OK
                    Exit Sub
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Clicking the cell will popup expanded data
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub oSpreadsheet_SelectionChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        oSpreadsheet.ClickEvent

        ' Every branch below checks the active cell independently, so one click can match at most
        ' one row/column pair. Only rows from 3 down react.
        If Me.oSpreadsheet.ActiveCell.Row > 2 And Me.oSpreadsheet.ActiveCell.Column = 0 Then
            ' Nothing happens unless column A of the clicked row has non-blank text.
            If FixDBNull(Me.oSpreadsheet.ActiveSheet.Range("A" & Me.oSpreadsheet.ActiveCell.Row).Value).Trim.Length > 0 Then

                If FixDBNull(CType(Me._FB_8_LossAllowFC, TextBox).Text).Trim.Length > 0 And FixDBNull(CType(Me._ND_3_LossAllowFC,
                                                                                       TextBox).Text).Trim.Length > 0 Then


                    ' Val turns non-numeric or empty text into 0. With 40 and 40 the difference is
                    ' 0 and the alternative account type is written to column C; with 100 and 40
                    ' the difference is 60 and nothing is written.
                    If Val(CType(Me._FB_8_LossAllowFC, TextBox).Text) - Val(CType(Me._ND_3_LossAllowFC,
                                                                                  TextBox).Text) = 0 Then

                        ' The write happens only when the global value is non-blank, so a blank
                        ' value never overwrites column C here.
                        If FixDBNull(gAccTypeAltAccount).Trim.Length > 0 Then
                            Me.oSpreadsheet.ActiveSheet.Range("C" & Me.oSpreadsheet.ActiveCell.Row).Value = gAccTypeAltAccount
                        End If
                    End If
                End If
            End If

        End If

        ' Opens the adjustment options dialog whatever the row contains. The dialog result is not
        ' used.
        If Me.oSpreadsheet.ActiveCell.Row > 2 And Me.oSpreadsheet.ActiveCell.Column = 3 Then

            Dim objfrmshowFC As New frm_ExcelOptions()


            objfrmshowFC.SendOption("Alloc_Adjustment", "")
            Dim diagresultFC As DialogResult = objfrmshowFC.ShowDialog()
            objfrmshowFC = Nothing

        End If



        ' The same FB minus ND difference picks the action. A positive result opens the
        ' withholding dialog. A zero or negative result writes gAccTypeAltAccount to column C, and
        ' here there is no blank check.
        If Me.oSpreadsheet.ActiveCell.Row > 2 And Me.oSpreadsheet.ActiveCell.Column = 6 Then


            If FixDBNull(Me.oSpreadsheet.ActiveSheet.Range("A" & Me.oSpreadsheet.ActiveCell.Row).Value).Trim.Length > 0 Then
                If Val(CType(Me._FB_8_LossAllowFC, TextBox).Text) - Val(CType(Me._ND_3_LossAllowFC,
                                                                              TextBox).Text) > 0 Then
                    Dim objfrmshowFC As New frm_ExcelOptions()

                    objfrmshowFC.SendOption("BusAcctingAlloc_WH", "")
                    Dim diagresultFC As DialogResult = objfrmshowFC.ShowDialog()
                    objfrmshowFC = Nothing
                Else
                    Me.oSpreadsheet.ActiveSheet.Range("C" & Me.oSpreadsheet.ActiveCell.Row).Value = gAccTypeAltAccount
                End If

            End If

        End If

        If Me.oSpreadsheet.ActiveCell.Row > 2 And Me.oSpreadsheet.ActiveCell.Column = 7 Then


            ' The date-definition dialog opens only when column C of the row has a value, and that
            ' value is passed to the dialog as its argument.
            If FixDBNull(Me.oSpreadsheet.ActiveSheet.Range("C" & Me.oSpreadsheet.ActiveCell.Row).Value).Trim.Length > 0 Then

                Dim objfrmshowFC As New frm_ExcelOptions()

                objfrmshowFC.SendOption("DateDefnExpenseAlloc", FixDBNull(Me.oSpreadsheet.ActiveSheet.Range("C" & Me.oSpreadsheet.ActiveCell.Row).Value, ""))
                Dim diagresultFC As DialogResult = objfrmshowFC.ShowDialog()
                objfrmshowFC = Nothing
            End If

        End If

        If Me.oSpreadsheet.ActiveCell.Row > 2 And Me.oSpreadsheet.ActiveCell.Column = 9 Then


            Dim objfrmshowFC As New frm_ExcelOptions()


            objfrmshowFC.SendOption("Expense_Amount", "")
            Dim diagresultFC As DialogResult = objfrmshowFC.ShowDialog()
            objfrmshowFC = Nothing


            ' After the Expense_Amount dialog closes, column B from row 4 to LastRow is scanned
            ' for any of three total labels. The first match disables the comprehensive-income box
            ' and stops the scan. If no row matches, the box ends up enabled.
            For i As Integer = 4 To LastRow
                If FixDBNull(Me.oSpreadsheet.ActiveSheet.Range("B" & i).Value, "") = "Total – Overview Data - Adjustments" Or FixDBNull(Me.oSpreadsheet.ActiveSheet.Range("B" & i).Value, "") = "Total – Details Data - Adjustments" Or FixDBNull(Me.oSpreadsheet.ActiveSheet.Range("B" & i).Value, "") = "Total – Summary Data - Adjustments" Then
                    _ND_9_Other_Comprehensive_Incom.Enabled = False
                    Exit For
                Else
                    _ND_9_Other_Comprehensive_Incom.Enabled = True
                End If
            Next

            ' A disabled box also has its text cleared, so no stale figure remains for the
            ' disabled field.
            If _ND_9_Other_Comprehensive_Incom.Enabled = False Then
                _ND_9_Other_Comprehensive_Incom.Text = ""
            End If

        End If
        ' Rows 13 to 20 in this column each show their own tooltip text, C11 through C18, as an
        ' informational balloon.
        If Me.oSpreadsheet.ActiveCell.Row = 13 And Me.oSpreadsheet.ActiveCell.Column = 2 Then
            PopupBalloon(Constants.lblTooltip_C11, Me.oSpreadsheet, ToolTipIcon.Info, Constants.tooltipTitle, 150, 150)
        End If

        If Me.oSpreadsheet.ActiveCell.Row = 14 And Me.oSpreadsheet.ActiveCell.Column = 2 Then
            PopupBalloon(Constants.lblTooltip_C12, Me.oSpreadsheet, ToolTipIcon.Info, Constants.tooltipTitle, 150, 150)
        End If

        If Me.oSpreadsheet.ActiveCell.Row = 15 And Me.oSpreadsheet.ActiveCell.Column = 2 Then
            PopupBalloon(Constants.lblTooltip_C13, Me.oSpreadsheet, ToolTipIcon.Info, Constants.tooltipTitle, 150, 150)
        End If

        If Me.oSpreadsheet.ActiveCell.Row = 16 And Me.oSpreadsheet.ActiveCell.Column = 2 Then
            PopupBalloon(Constants.lblTooltip_C14, Me.oSpreadsheet, ToolTipIcon.Info, Constants.tooltipTitle, 150, 150)
        End If

        If Me.oSpreadsheet.ActiveCell.Row = 17 And Me.oSpreadsheet.ActiveCell.Column = 2 Then
            PopupBalloon(Constants.lblTooltip_C15, Me.oSpreadsheet, ToolTipIcon.Info, Constants.tooltipTitle, 150, 150)
        End If

        If Me.oSpreadsheet.ActiveCell.Row = 18 And Me.oSpreadsheet.ActiveCell.Column = 2 Then
            PopupBalloon(Constants.lblTooltip_C16, Me.oSpreadsheet, ToolTipIcon.Info, Constants.tooltipTitle, 150, 150)
        End If

        If Me.oSpreadsheet.ActiveCell.Row = 19 And Me.oSpreadsheet.ActiveCell.Column = 2 Then
            PopupBalloon(Constants.lblTooltip_C17, Me.oSpreadsheet, ToolTipIcon.Info, Constants.tooltipTitle, 150, 150)
        End If

        If Me.oSpreadsheet.ActiveCell.Row = 20 And Me.oSpreadsheet.ActiveCell.Column = 2 Then
            PopupBalloon(Constants.lblTooltip_C18, Me.oSpreadsheet, ToolTipIcon.Info, Constants.tooltipTitle, 150, 150)
        End If

    End Sub
    ''' <summary>
    ''' Builds an animated, fading balloon from the given title and icon. It places the balloon
    ''' using the mouse position shifted right by addXaXIS and up by addyaXIS, and hides it after
    ''' 3000 ms.
    ''' </summary>
    Public Sub PopupBalloon(_Message As String, _Control As Control, Optional _TipIcon As ToolTipIcon = ToolTipIcon.Info, Optional _TipTitle As String = "Input Validation Error..!!",
                            Optional addXaXIS As Integer = 0, Optional addyaXIS As Integer = 0)
        ToolTip1.IsBalloon = True
        ToolTip1.ToolTipTitle = _TipTitle
        ToolTip1.ToolTipIcon = _TipIcon
        ToolTip1.UseAnimation = True
        ToolTip1.UseFading = True

        ' ToolTip.Show takes an offset relative to _Control, so the mouse position is taken in
        ' _Control's coordinates. With the mouse at (400, 300) there and both offsets at 150, the
        ' balloon is placed at (550, 150) relative to the control.
        Dim x As Integer = _Control.PointToClient(Control.MousePosition).X + addXaXIS
        Dim y As Integer = _Control.PointToClient(Control.MousePosition).Y - addyaXIS

        ToolTip1.Show(_Message, _Control, x, y, 3000)
    End Sub
    Private Sub oSpreadsheet1_SelectionChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        oSpreadsheet1.ClickEvent
        ' Rows 3 to 9 of this grid show tooltips C3 to C9. Row 10 has no action, and rows from 11
        ' down open the date-type dialog instead.
        If Me.oSpreadsheet1.ActiveCell.Row = 3 And Me.oSpreadsheet1.ActiveCell.Column = 2 Then
            ' The balloon is anchored to oSpreadsheet1, as passed here, so the offsets are measured
            ' from that control.
            PopupBalloon(Constants.lblTooltip_C3, Me.oSpreadsheet1, ToolTipIcon.Info, Constants.tooltipTitle, 150, 150)
        End If
        If Me.oSpreadsheet1.ActiveCell.Row = 4 And Me.oSpreadsheet1.ActiveCell.Column = 2 Then
            PopupBalloon(Constants.lblTooltip_C4, Me.oSpreadsheet1, ToolTipIcon.Info, Constants.tooltipTitle, 150, 150)
        End If
        If Me.oSpreadsheet1.ActiveCell.Row = 5 And Me.oSpreadsheet1.ActiveCell.Column = 2 Then
            PopupBalloon(Constants.lblTooltip_C5, Me.oSpreadsheet1, ToolTipIcon.Info, Constants.tooltipTitle, 150, 150)
        End If
        If Me.oSpreadsheet1.ActiveCell.Row = 6 And Me.oSpreadsheet1.ActiveCell.Column = 2 Then
            PopupBalloon(Constants.lblTooltip_C6, Me.oSpreadsheet1, ToolTipIcon.Info, Constants.tooltipTitle, 150, 150)
        End If

        If Me.oSpreadsheet1.ActiveCell.Row = 7 And Me.oSpreadsheet1.ActiveCell.Column = 2 Then
            PopupBalloon(Constants.lblTooltip_C7, Me.oSpreadsheet1, ToolTipIcon.Info, Constants.tooltipTitle, 150, 150)
        End If
        If Me.oSpreadsheet1.ActiveCell.Row = 8 And Me.oSpreadsheet1.ActiveCell.Column = 2 Then
            PopupBalloon(Constants.lblTooltip_C8, Me.oSpreadsheet1, ToolTipIcon.Info, Constants.tooltipTitle, 150, 150)
        End If
        If Me.oSpreadsheet1.ActiveCell.Row = 9 And Me.oSpreadsheet1.ActiveCell.Column = 2 Then
            PopupBalloon(Constants.lblTooltip_C9, Me.oSpreadsheet1, ToolTipIcon.Info, Constants.tooltipTitle, 150, 150)
        End If

        ' Columns 2 and 3 from row 11 down both open the same dialog with the option
        ' DateType+Acct.
        If Me.oSpreadsheet1.ActiveCell.Row > 10 And Me.oSpreadsheet1.ActiveCell.Column = 2 Then

            Dim objfrmshowFC As New Frm_DateType()
            objfrmshowFC.SendOption("DateType+Acct")
            objfrmshowFC.ShowDialog()
            objfrmshowFC = Nothing
        End If

        If Me.oSpreadsheet1.ActiveCell.Row > 10 And Me.oSpreadsheet1.ActiveCell.Column = 3 Then

            Dim objfrmshowDT As New Frm_DateType()
            objfrmshowDT.SendOption("DateType+Acct")
            Dim diagresultDT As DialogResult = objfrmshowDT.ShowDialog()
            objfrmshowDT = Nothing
        End If
    End Sub

    Private Sub oSpreadsheet2_SelectionChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        oSpreadsheet2.ClickEvent

        ' This grid has tooltips only for rows 3 to 8, C3 to C8, and its date-type dialog uses the
        ' plain DateType option.
        If Me.oSpreadsheet2.ActiveCell.Row = 3 And Me.oSpreadsheet2.ActiveCell.Column = 2 Then
            PopupBalloon(Constants.lblTooltip_C3, Me.oSpreadsheet2, ToolTipIcon.Info, Constants.tooltipTitle, 150, 150)
        End If
        If Me.oSpreadsheet2.ActiveCell.Row = 4 And Me.oSpreadsheet2.ActiveCell.Column = 2 Then
            PopupBalloon(Constants.lblTooltip_C4, Me.oSpreadsheet2, ToolTipIcon.Info, Constants.tooltipTitle, 150, 150)
        End If
        If Me.oSpreadsheet2.ActiveCell.Row = 5 And Me.oSpreadsheet2.ActiveCell.Column = 2 Then
            PopupBalloon(Constants.lblTooltip_C5, Me.oSpreadsheet2, ToolTipIcon.Info, Constants.tooltipTitle, 150, 150)
        End If
        If Me.oSpreadsheet2.ActiveCell.Row = 6 And Me.oSpreadsheet2.ActiveCell.Column = 2 Then
            PopupBalloon(Constants.lblTooltip_C6, Me.oSpreadsheet2, ToolTipIcon.Info, Constants.tooltipTitle, 150, 150)
        End If
        If Me.oSpreadsheet2.ActiveCell.Row = 7 And Me.oSpreadsheet2.ActiveCell.Column = 2 Then
            PopupBalloon(Constants.lblTooltip_C7, Me.oSpreadsheet2, ToolTipIcon.Info, Constants.tooltipTitle, 150, 150)
        End If
        If Me.oSpreadsheet2.ActiveCell.Row = 8 And Me.oSpreadsheet2.ActiveCell.Column = 2 Then
            PopupBalloon(Constants.lblTooltip_C8, Me.oSpreadsheet2, ToolTipIcon.Info, Constants.tooltipTitle, 150, 150)
        End If


        ' Only column 2 from row 11 down opens the dialog here; column 3 does nothing in this
        ' grid.
        If Me.oSpreadsheet2.ActiveCell.Row > 10 And Me.oSpreadsheet2.ActiveCell.Column = 2 Then


            Dim objfrmshowFC As New Frm_DateType()
            objfrmshowFC.SendOption("DateType")
            objfrmshowFC.ShowDialog()
            objfrmshowFC = Nothing

        End If

    End Sub
    ''' <summary>
    ''' A key press on row 11 locks the sheet; a key press on any other row unlocks it. The lock
    ''' therefore lasts only until the user types in another row.
    ''' </summary>
    Private Sub oSpreadsheet4_KeyDownEvent(sender As Object, e As AxMicrosoft.Office.Interop.Owc11.ISpreadsheetEventSink_KeyDownEvent) Handles oSpreadsheet.KeyDownEvent
        If Me.oSpreadsheet.ActiveCell.Row = 11 Then
            ' Protection is turned on only if it is currently off, so repeated key presses on row
            ' 11 do not pause or send Escape again.
            If Not Me.oSpreadsheet.ActiveSheet.Protection.Enabled Then
                Me.oSpreadsheet.ActiveSheet.Protection.Enabled = True
                ' After the UI thread pauses for 100 ms, Escape is sent to the active window so
                ' the keystroke that started an edit on the now-protected row is cancelled.
                Threading.Thread.Sleep(100)
                SendKeys.Send("{ESC}")
            End If

        Else
            ' Leaving row 11 and pressing any key turns protection off for the whole active sheet,
            ' not just one row.
            Me.oSpreadsheet.ActiveSheet.Protection.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Applies the same rule as the first grid: row 11 of oSpreadsheet1 is locked on key press, and
    ''' any other row unlocks the sheet.
    ''' </summary>
    Private Sub oSpreadsheet3_KeyDownEvent(sender As Object, e As AxMicrosoft.Office.Interop.Owc11.ISpreadsheetEventSink_KeyDownEvent) Handles _
        oSpreadsheet1.KeyDownEvent
        If Me.oSpreadsheet1.ActiveCell.Row = 11 Then
            If Not Me.oSpreadsheet1.ActiveSheet.Protection.Enabled Then
                Me.oSpreadsheet1.ActiveSheet.Protection.Enabled = True
                Threading.Thread.Sleep(100)
                SendKeys.Send("{ESC}")
            End If

        Else
            Me.oSpreadsheet1.ActiveSheet.Protection.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Applies the same row-11 rule to oSpreadsheet2, so all three grids treat row 11 alike.
    ''' </summary>
    Private Sub oSpreadsheet6_KeyDownEvent(sender As Object, e As AxMicrosoft.Office.Interop.Owc11.ISpreadsheetEventSink_KeyDownEvent) Handles _
        oSpreadsheet2.KeyDownEvent
        If Me.oSpreadsheet2.ActiveCell.Row = 11 Then
            If Not Me.oSpreadsheet2.ActiveSheet.Protection.Enabled Then
                Me.oSpreadsheet2.ActiveSheet.Protection.Enabled = True
                Threading.Thread.Sleep(100)
                SendKeys.Send("{ESC}")
            End If

        Else
            Me.oSpreadsheet2.ActiveSheet.Protection.Enabled = False
        End If
    End Sub
    Private Sub oSpreadsheet_KeyDownEvent(sender As Object, e As System.EventArgs)

    End Sub
    ''' <summary>
    ''' Runs when the first grid loses focus; its body does nothing.
    ''' </summary>
    Private Sub oSpreadsheet1_Click(sender As System.Object, e As System.EventArgs) Handles oSpreadsheet.Leave

    End Sub
    ''' <summary>
    ''' Runs whenever the decimal text changes. It can only enable Save when checkTranDecimal
    ''' returns True; nothing here turns Save back off.
    ''' </summary>
    Private Sub oSpreadsheet2_Click(sender As System.Object, e As System.EventArgs) Handles txtDecimal.TextChanged
        If checkTranDecimal() Then
            btnSave.Enabled = True
        End If
    End Sub
End Class
