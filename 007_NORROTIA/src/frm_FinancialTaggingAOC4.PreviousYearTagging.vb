Imports W23ACBLL
Imports WebControl
Imports BrasatiaException
Partial Public Class frm_FinancialTaggingAOC4
    Inherits System.Windows.Forms.Form

    Private objBrasatiaException As BrasatiaException.BrasatiaException
    Private objFinancialTagging As FinancialTag_BLL
    ''' <summary>
    ''' Record ID passed to DeleteFinanceTagdata, so that it removes only this record's tags for the
    ''' listed columns.
    ''' </summary>
    Private mintGIFINCOMEID As Integer
    ''' <summary>
    ''' Offset added to the chosen column number to get mintColno. For example, if the user picks 2
    ''' and this field holds 3, mintColno becomes 5.
    ''' </summary>
    Private mintFirstColno As Integer
    ''' <summary>
    ''' Wait form shown during the long tagging work. It is created fresh for each run and is closed
    ''' and disposed on both the success path and the failure path.
    ''' </summary>
    Private frmw As frm_wait
    ''' <summary>
    ''' Picks the previous-year path. False tags straight away. True first deletes the existing tags
    ''' for the columns in marrColmnList, after the user confirms, and then recomputes and inserts
    ''' the same totals.
    ''' </summary>
    Private mblnColTagging As Boolean
    ''' <summary>
    ''' Picks the path for the Const_Table_Two_Y tag type. False goes straight to fillCmb_LocType.
    ''' True offers to delete the listed columns' tags first.
    ''' </summary>
    Private mblnColtaggingDeteTypeM As Boolean
    ''' <summary>
    ''' Columns whose earlier tags are removed. Its items are joined into the column string passed
    ''' to DeleteFinanceTagdata.
    ''' </summary>
    Private marrColmnList As ArrayList
    Private mintColno As Integer
    ''' <summary>
    ''' One-based column number returned by Frm_CurrYearColm. Adding 64 and applying Chr turns it
    ''' into a column letter, so 1 gives "A" and 3 gives "C".
    ''' </summary>
    Private mintCoulm2 As Integer
    Private objdiag As DialogResult

    Private Sub btn_PrevYearTag_Click(sender As Object, e As EventArgs) Handles btn_PrevYearTag.Click
        ' The Val pair holds one row's amounts. Sub holds a subtotal, Group a running group total,
        ' and the CY and PY suffixes keep the two year columns apart in every sum.
        Dim dblValCY, dblValPY, dblSubCY, dblGroupCY, dblTotalCY, dblSubPY, dblGroupPY, dblTotalPY As Double
        Dim strcol As String
        Dim intloop As Integer
        Dim dblRowCY, dblRowPY As Double
        If cmb_tagtype.SelectedIndex >= 0 Then
            Dim frmc As New Frm_CurrYearColm
            Dim objdiag1 As DialogResult = frmc.ShowDialog()
            ' Num is read after the dialog closes. The dialog result itself is not checked; a
            ' cancel is recognised instead by the column letter compared just below.
            mintCoulm2 = frmc.Num
            frmc = Nothing
            ' Stops before any prompt or data change when the chosen number maps to the cancel
            ' column letter.
            If Chr(mintCoulm2 + 64) = Const_Cancel_Column Then
                Return
            End If

            ' Choosing Cancel here ends the handler with nothing loaded, deleted or saved.
            objdiag = MessageBox.Show("Do you want check duplicate data for column " & Chr(mintCoulm2 + 64) & "?", Const_Module_Desc, System.Windows.Forms.MessageBoxButtons.OKCancel)
            If objdiag = System.Windows.Forms.DialogResult.OK Then
                mintColno = mintCoulm2 + mintFirstColno
                ' A separate set of accumulators for the delete-then-retag path. Its sums mirror
                ' the straight tagging path, so any change to the row mapping must be made in both
                ' paths.
                Dim dblPartCY, dblSectCY, dblSumCY, dblPartPY, dblSectPY, dblSumPY As Double
                Dim strcol1 As String
                Dim intloop1 As Integer
                If cmb_tagtype.ItemData(cmb_tagtype.SelectedIndex).ToString.Trim = Const_Table_PrevYear Then
                    If Not mblnColTagging Then
                        ' DoEvents lets the wait form paint before the long run of loading,
                        ' summing and saving blocks the UI thread.
                        frmw = New frm_wait : frmw.Show() : Application.DoEvents()
                        ' Loads the tagging data that the row reads below depend on, so it must
                        ' run before the first GetRowAmounts call.
                        getTaggingData()
                        Dim Y_BusDevINC As Boolean = Calc_Year_IncreaseBusinessDevelopmentExpenses()
                        ' The accumulators restart at zero so each click sums only the freshly
                        ' loaded values and carries nothing over from an earlier run.
                        dblGroupCY = 0
                        dblGroupPY = 0
                        dblTotalCY = 0
                        dblTotalPY = 0
                        dblSubCY = 0
                        dblSubPY = 0
                        objFinancialTagging = New FinancialTag_BLL

                        ' Each GetRowAmounts call fills the CY and PY variables for the row that
                        ' FindRow locates by its key, and each sum reads them straight after. Rows
                        ' 3, 4 and 5 total into row 2. For example, CY values of 100, 50 and 25
                        ' write 175 to row 2, and that total also starts the group.
                        GetRowAmounts(FindRow(CStr(3)), 1, dblValCY, dblValPY)
                        dblSubCY = dblValCY
                        dblSubPY = dblValPY
                        GetRowAmounts(FindRow(CStr(4)), 1, dblValCY, dblValPY)
                        dblSubCY += dblValCY
                        dblSubPY += dblValPY
                        GetRowAmounts(FindRow(CStr(5)), 1, dblValCY, dblValPY)
                        dblSubCY += dblValCY
                        dblSubPY += dblValPY
                        SetRowAmounts(CStr(2), dblSubCY, dblSubPY)
                        dblGroupCY = dblSubCY
                        dblGroupPY = dblSubPY

                        ' Row 6 goes straight into the group total with no subtotal row of its
                        ' own. Rows 8 to 11 are then subtotalled into row 7, and row 7 is added to
                        ' the group.
                        dblSubCY = 0
                        dblSubPY = 0
                        GetRowAmounts(FindRow(CStr(6)), 1, dblValCY, dblValPY)
                        dblGroupCY += dblValCY
                        dblGroupPY += dblValPY
                        GetRowAmounts(FindRow(CStr(8)), 1, dblValCY, dblValPY)
                        dblSubCY += dblValCY
                        dblSubPY += dblValPY
                        GetRowAmounts(FindRow(CStr(9)), 1, dblValCY, dblValPY)
                        dblSubCY += dblValCY
                        dblSubPY += dblValPY
                        GetRowAmounts(FindRow(CStr(10)), 1, dblValCY, dblValPY)
                        dblSubCY += dblValCY
                        dblSubPY += dblValPY
                        GetRowAmounts(FindRow(CStr(11)), 1, dblValCY, dblValPY)
                        dblSubCY += dblValCY
                        dblSubPY += dblValPY
                        SetRowAmounts(CStr(7), dblSubCY, dblSubPY)
                        dblGroupCY += dblSubCY
                        dblGroupPY += dblSubPY

                        ' Rows 13 to 16 subtotal into row 12. Row 17 then receives the whole
                        ' group, which is row 2 + row 6 + row 7 + row 12. With rows 2, 6, 7 and 12
                        ' at 175, 10, 40 and 75, row 17 gets 300.
                        dblSubCY = 0
                        dblSubPY = 0
                        GetRowAmounts(FindRow(CStr(13)), 1, dblValCY, dblValPY)
                        dblSubCY += dblValCY
                        dblSubPY += dblValPY
                        GetRowAmounts(FindRow(CStr(14)), 1, dblValCY, dblValPY)
                        dblSubCY += dblValCY
                        dblSubPY += dblValPY
                        GetRowAmounts(FindRow(CStr(15)), 1, dblValCY, dblValPY)
                        dblSubCY += dblValCY
                        dblSubPY += dblValPY
                        GetRowAmounts(FindRow(CStr(16)), 1, dblValCY, dblValPY)
                        dblSubCY += dblValCY
                        dblSubPY += dblValPY
                        SetRowAmounts(CStr(12), dblSubCY, dblSubPY)
                        dblGroupCY += dblSubCY
                        dblGroupPY += dblSubPY
                        SetRowAmounts(CStr(17), dblGroupCY, dblGroupPY)
                        dblTotalCY = dblGroupCY
                        dblTotalPY = dblGroupPY

                        ' The second half starts from zero. Rows 21 to 24 subtotal into row 20,
                        ' and that subtotal becomes the new group total.
                        dblSubCY = 0
                        dblSubPY = 0
                        dblGroupCY = 0
                        dblGroupPY = 0
                        GetRowAmounts(FindRow(CStr(21)), 1, dblValCY, dblValPY)
                        dblSubCY += dblValCY
                        dblSubPY += dblValPY
                        GetRowAmounts(FindRow(CStr(22)), 1, dblValCY, dblValPY)
                        dblSubCY += dblValCY
                        dblSubPY += dblValPY
                        GetRowAmounts(FindRow(CStr(23)), 1, dblValCY, dblValPY)
                        dblSubCY += dblValCY
                        dblSubPY += dblValPY
                        GetRowAmounts(FindRow(CStr(24)), 1, dblValCY, dblValPY)
                        dblSubCY += dblValCY
                        dblSubPY += dblValPY
                        SetRowAmounts(CStr(20), dblSubCY, dblSubPY)
                        dblGroupCY = dblSubCY
                        dblGroupPY = dblSubPY

                        ' Rows 25 to 28 are summed but not written to a row of their own. Their
                        ' sum is added to row 20's total, and the result is written to row 19. For
                        ' example, a row 20 of 300 plus 200 from rows 25 to 28 gives 500 in row
                        ' 19.
                        dblSubCY = 0
                        dblSubPY = 0
                        GetRowAmounts(FindRow(CStr(25)), 1, dblValCY, dblValPY)
                        dblSubCY += dblValCY
                        dblSubPY += dblValPY
                        GetRowAmounts(FindRow(CStr(26)), 1, dblValCY, dblValPY)
                        dblSubCY += dblValCY
                        dblSubPY += dblValPY
                        GetRowAmounts(FindRow(CStr(27)), 1, dblValCY, dblValPY)
                        dblSubCY += dblValCY
                        dblSubPY += dblValPY
                        GetRowAmounts(FindRow(CStr(28)), 1, dblValCY, dblValPY)
                        dblSubCY += dblValCY
                        dblSubPY += dblValPY
                        dblGroupCY += dblSubCY
                        dblGroupPY += dblSubPY
                        SetRowAmounts(CStr(19), dblGroupCY, dblGroupPY)

                        ' Rows 30 to 35 subtotal into row 29. Row 36 then gets row 19 plus row 29,
                        ' so 500 and 400 would give 900.
                        dblSubCY = 0
                        dblSubPY = 0
                        GetRowAmounts(FindRow(CStr(30)), 1, dblValCY, dblValPY)
                        dblSubCY += dblValCY
                        dblSubPY += dblValPY
                        GetRowAmounts(FindRow(CStr(31)), 1, dblValCY, dblValPY)
                        dblSubCY += dblValCY
                        dblSubPY += dblValPY
                        GetRowAmounts(FindRow(CStr(32)), 1, dblValCY, dblValPY)
                        dblSubCY += dblValCY
                        dblSubPY += dblValPY
                        GetRowAmounts(FindRow(CStr(33)), 1, dblValCY, dblValPY)
                        dblSubCY += dblValCY
                        dblSubPY += dblValPY
                        GetRowAmounts(FindRow(CStr(34)), 1, dblValCY, dblValPY)
                        dblSubCY += dblValCY
                        dblSubPY += dblValPY
                        GetRowAmounts(FindRow(CStr(35)), 1, dblValCY, dblValPY)
                        dblSubCY += dblValCY
                        dblSubPY += dblValPY
                        SetRowAmounts(CStr(29), dblSubCY, dblSubPY)
                        dblGroupCY += dblSubCY
                        dblGroupPY += dblSubPY
                        SetRowAmounts(CStr(36), dblGroupCY, dblGroupPY)

                        ' A fresh exception object is taken for this Insert, so the DatabaseError
                        ' shown on failure comes only from this call.
                        objBrasatiaException = BrasatiaException.BrasatiaException.getNewObject
                        ' Saves the tagging under Const_Table_PrevYear. Only on success do the
                        ' refresh calls run, in this order, to update the grid values, the
                        ' summary, the per-row tag marks, the tagged data, the difference summary,
                        ' the text colours and the column tag status, before the first task node
                        ' is selected.
                        If objFinancialTagging.Insert(objBrasatiaException, Const_Table_PrevYear) Then
                            UpdateTagValueInGrid()
                            Updatesummarytagdata()
                            setrowsareTagorNot()
                            Update_FinancialTaggedData()
                            RowsTagOrNot_SummaryDataWithDifference()
                            changetxtColor()
                            RefreshColumnTagStatus()
                            ' The wait form is closed before the task node is selected and the
                            ' success message is shown.
                            frmw.Close() : Application.DoEvents()
                            SelectTaskNode(TV_Task.Nodes(0))
                            MessageBox.Show("Data has been inserted Successfully.", Const_Module_Desc, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Else
                            ' On failure nothing is refreshed. The wait form closes and the
                            ' database error text is shown.
                            frmw.Close() : Application.DoEvents()
                            Dim objdiag2 As DialogResult = MessageBox.Show(objBrasatiaException.DatabaseError, Const_Module_Desc, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End If
                        ' Dispose follows Close on both outcomes, so the next click always gets a
                        ' new wait form.
                        frmw.Dispose() : Application.DoEvents()
                    Else

                        ' Builds the column string that DeleteFinanceTagdata receives. With three
                        ' items a, b and c, and S for Const_Semicolon, it becomes "(a," & S & "b,"
                        ' & S & "c)".
                        strcol = ""
                        For intloop = 0 To marrColmnList.Count - 1
                            If intloop = 0 Then
                                strcol = "(" & marrColmnList(intloop) & If(marrColmnList.Count = 1, ")", ",")
                            ElseIf intloop = marrColmnList.Count - 1 Then
                                strcol = strcol & Const_Semicolon & marrColmnList(intloop) & ")"
                            Else
                                strcol = strcol & Const_Semicolon & marrColmnList(intloop) & ","
                            End If
                        Next

                        ' If the user cancels this confirmation, nothing is deleted or retagged.
                        If MessageBox.Show(Const_MessageDelSelec, Const_Module_Desc, MessageBoxButtons.OKCancel, MessageBoxIcon.Exclamation) = System.Windows.Forms.DialogResult.OK Then
                            Me.Cursor = Cursors.WaitCursor
                            objFinancialTagging = New FinancialTag_BLL
                            ' Deletes this record's previous-year tags for the listed columns. The
                            ' grid and the summary are then refreshed, so the deletion shows
                            ' before the totals are rebuilt.
                            objFinancialTagging.DeleteFinanceTagdata(mintGIFINCOMEID, Const_Table_PrevYear, strcol)
                            objFinancialTagging = Nothing
                            UpdateTagValueInGrid()
                            Updatesummarytagdata()
                            Me.Cursor = Cursors.Default

                            ' From here the flow repeats the straight tagging path. It loads the
                            ' data, recomputes the same subtotals and totals into the same rows,
                            ' and inserts them.
                            frmw = New frm_wait : frmw.Show() : Application.DoEvents()
                            getTaggingData()
                            Dim Y_BusDevINC As Boolean = Calc_Year_IncreaseBusinessDevelopmentExpenses()
                            dblSectCY = 0
                            dblSectPY = 0
                            dblSumCY = 0
                            dblSumPY = 0
                            dblPartCY = 0
                            dblPartPY = 0
                            objFinancialTagging = New FinancialTag_BLL

                            ' Rows 3 to 5 go into row 2, which starts the section total. Row 6 is
                            ' added directly, rows 8 to 11 go into row 7, and rows 13 to 16 go
                            ' into row 12. Row 17 receives the section total.
                            GetRowAmounts(FindRow(CStr(3)), 1, dblRowCY, dblRowPY)
                            dblPartCY = dblRowCY
                            dblPartPY = dblRowPY
                            GetRowAmounts(FindRow(CStr(4)), 1, dblRowCY, dblRowPY)
                            dblPartCY += dblRowCY
                            dblPartPY += dblRowPY
                            GetRowAmounts(FindRow(CStr(5)), 1, dblRowCY, dblRowPY)
                            dblPartCY += dblRowCY
                            dblPartPY += dblRowPY
                            SetRowAmounts(CStr(2), dblPartCY, dblPartPY)
                            dblSectCY = dblPartCY
                            dblSectPY = dblPartPY

                            dblPartCY = 0
                            dblPartPY = 0
                            GetRowAmounts(FindRow(CStr(6)), 1, dblRowCY, dblRowPY)
                            dblSectCY += dblRowCY
                            dblSectPY += dblRowPY
                            GetRowAmounts(FindRow(CStr(8)), 1, dblRowCY, dblRowPY)
                            dblPartCY += dblRowCY
                            dblPartPY += dblRowPY
                            GetRowAmounts(FindRow(CStr(9)), 1, dblRowCY, dblRowPY)
                            dblPartCY += dblRowCY
                            dblPartPY += dblRowPY
                            GetRowAmounts(FindRow(CStr(10)), 1, dblRowCY, dblRowPY)
                            dblPartCY += dblRowCY
                            dblPartPY += dblRowPY
                            GetRowAmounts(FindRow(CStr(11)), 1, dblRowCY, dblRowPY)
                            dblPartCY += dblRowCY
                            dblPartPY += dblRowPY
                            SetRowAmounts(CStr(7), dblPartCY, dblPartPY)
                            dblSectCY += dblPartCY
                            dblSectPY += dblPartPY

                            dblPartCY = 0
                            dblPartPY = 0
                            GetRowAmounts(FindRow(CStr(13)), 1, dblRowCY, dblRowPY)
                            dblPartCY += dblRowCY
                            dblPartPY += dblRowPY
                            GetRowAmounts(FindRow(CStr(14)), 1, dblRowCY, dblRowPY)
                            dblPartCY += dblRowCY
                            dblPartPY += dblRowPY
                            GetRowAmounts(FindRow(CStr(15)), 1, dblRowCY, dblRowPY)
                            dblPartCY += dblRowCY
                            dblPartPY += dblRowPY
                            GetRowAmounts(FindRow(CStr(16)), 1, dblRowCY, dblRowPY)
                            dblPartCY += dblRowCY
                            dblPartPY += dblRowPY
                            SetRowAmounts(CStr(12), dblPartCY, dblPartPY)
                            dblSectCY += dblPartCY
                            dblSectPY += dblPartPY
                            SetRowAmounts(CStr(17), dblSectCY, dblSectPY)
                            dblSumCY = dblSectCY
                            dblSumPY = dblSectPY

                            ' As in the straight path, rows 21 to 24 go into row 20. Rows 25 to 28
                            ' are added on top of row 20 to form row 19, rows 30 to 35 go into row
                            ' 29, and row 36 receives row 19 plus row 29.
                            dblPartCY = 0
                            dblPartPY = 0
                            dblSectCY = 0
                            dblSectPY = 0
                            GetRowAmounts(FindRow(CStr(21)), 1, dblRowCY, dblRowPY)
                            dblPartCY += dblRowCY
                            dblPartPY += dblRowPY
                            GetRowAmounts(FindRow(CStr(22)), 1, dblRowCY, dblRowPY)
                            dblPartCY += dblRowCY
                            dblPartPY += dblRowPY
                            GetRowAmounts(FindRow(CStr(23)), 1, dblRowCY, dblRowPY)
                            dblPartCY += dblRowCY
                            dblPartPY += dblRowPY
                            GetRowAmounts(FindRow(CStr(24)), 1, dblRowCY, dblRowPY)
                            dblPartCY += dblRowCY
                            dblPartPY += dblRowPY
                            SetRowAmounts(CStr(20), dblPartCY, dblPartPY)
                            dblSectCY = dblPartCY
                            dblSectPY = dblPartPY

                            dblPartCY = 0
                            dblPartPY = 0
                            GetRowAmounts(FindRow(CStr(25)), 1, dblRowCY, dblRowPY)
                            dblPartCY += dblRowCY
                            dblPartPY += dblRowPY
                            GetRowAmounts(FindRow(CStr(26)), 1, dblRowCY, dblRowPY)
                            dblPartCY += dblRowCY
                            dblPartPY += dblRowPY
                            GetRowAmounts(FindRow(CStr(27)), 1, dblRowCY, dblRowPY)
                            dblPartCY += dblRowCY
                            dblPartPY += dblRowPY
                            GetRowAmounts(FindRow(CStr(28)), 1, dblRowCY, dblRowPY)
                            dblPartCY += dblRowCY
                            dblPartPY += dblRowPY
                            dblSectCY += dblPartCY
                            dblSectPY += dblPartPY
                            SetRowAmounts(CStr(19), dblSectCY, dblSectPY)

                            dblPartCY = 0
                            dblPartPY = 0
                            GetRowAmounts(FindRow(CStr(30)), 1, dblRowCY, dblRowPY)
                            dblPartCY += dblRowCY
                            dblPartPY += dblRowPY
                            GetRowAmounts(FindRow(CStr(31)), 1, dblRowCY, dblRowPY)
                            dblPartCY += dblRowCY
                            dblPartPY += dblRowPY
                            GetRowAmounts(FindRow(CStr(32)), 1, dblRowCY, dblRowPY)
                            dblPartCY += dblRowCY
                            dblPartPY += dblRowPY
                            GetRowAmounts(FindRow(CStr(33)), 1, dblRowCY, dblRowPY)
                            dblPartCY += dblRowCY
                            dblPartPY += dblRowPY
                            GetRowAmounts(FindRow(CStr(34)), 1, dblRowCY, dblRowPY)
                            dblPartCY += dblRowCY
                            dblPartPY += dblRowPY
                            GetRowAmounts(FindRow(CStr(35)), 1, dblRowCY, dblRowPY)
                            dblPartCY += dblRowCY
                            dblPartPY += dblRowPY
                            SetRowAmounts(CStr(29), dblPartCY, dblPartPY)
                            dblSectCY += dblPartCY
                            dblSectPY += dblPartPY
                            SetRowAmounts(CStr(36), dblSectCY, dblSectPY)

                            ' Same save and refresh sequence as the straight path. On failure only
                            ' the error text is shown, and the wait form is closed and disposed
                            ' either way.
                            objBrasatiaException = BrasatiaException.BrasatiaException.getNewObject
                            If objFinancialTagging.Insert(objBrasatiaException, Const_Table_PrevYear) Then
                                UpdateTagValueInGrid()
                                Updatesummarytagdata()
                                setrowsareTagorNot()
                                Update_FinancialTaggedData()
                                RowsTagOrNot_SummaryDataWithDifference()
                                changetxtColor()
                                RefreshColumnTagStatus()
                                frmw.Close() : Application.DoEvents()
                                SelectTaskNode(TV_Task.Nodes(0))
                                MessageBox.Show("Data has been inserted Successfully.", Const_Module_Desc, MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Else
                                frmw.Close() : Application.DoEvents()
                                Dim objdiag2 As DialogResult = MessageBox.Show(objBrasatiaException.DatabaseError, Const_Module_Desc, MessageBoxButtons.OK, MessageBoxIcon.Error)
                            End If
                            frmw.Dispose() : Application.DoEvents()
                        End If
                    End If

                ElseIf cmb_tagtype.ItemData(cmb_tagtype.SelectedIndex).ToString.Trim = Const_Table_Two_Y Then
                    ' For this tag type, when no earlier tagging is flagged, the handler only
                    ' calls fillCmb_LocType and computes no totals.
                    If Not mblnColtaggingDeteTypeM Then
                        fillCmb_LocType()
                    Else
                        ' Builds the same bracketed, separator-joined column string as the
                        ' previous-year path.
                        strcol1 = ""
                        For intloop1 = 0 To marrColmnList.Count - 1
                            If intloop1 = 0 Then
                                strcol1 = "(" & marrColmnList(intloop1) & If(marrColmnList.Count = 1, ")", ",")
                            ElseIf intloop1 = marrColmnList.Count - 1 Then
                                strcol1 = strcol1 & Const_Semicolon & marrColmnList(intloop1) & ")"
                            Else
                                strcol1 = strcol1 & Const_Semicolon & marrColmnList(intloop1) & ","
                            End If
                        Next

                        If MessageBox.Show(Const_MessageDelSelec, Const_Module_Desc, MessageBoxButtons.OKCancel, MessageBoxIcon.Exclamation) = System.Windows.Forms.DialogResult.OK Then
                            Me.Cursor = Cursors.WaitCursor
                            objFinancialTagging = New FinancialTag_BLL
                            ' Deletes tags for the listed columns and refreshes the grid and the
                            ' summary, but computes or inserts no new totals.
                            objFinancialTagging.DeleteFinanceTagdata(mintGIFINCOMEID, Const_Table_Two_Y, strcol1)
                            objFinancialTagging = Nothing
                            UpdateTagValueInGrid()
                            Updatesummarytagdata()
                            Me.Cursor = Cursors.Default
                        End If
                        ' fillCmb_LocType runs whether or not the user confirmed the deletion.
                        fillCmb_LocType()
                    End If
                End If
            End If
        Else
            ' Reached only when no tag type is selected. The error is shown and focus returns to
            ' the combo box, so the user can pick one and click again.
            Dim objdiag2 As DialogResult = MessageBox.Show(Const_msg_Select_company, Const_Module_Desc, MessageBoxButtons.OK, MessageBoxIcon.Error)
            cmb_tagtype.Focus()
        End If

    End Sub

End Class
