#Region "Imports"
Imports W23ACBLL
Imports Brasatia.Utilities
Imports BrasatiaException
Imports WebControl
Imports WebCS.WebControlsDB
#End Region
Partial Public Class frm_FinancialTaggingAOC4
    Inherits System.Windows.Forms.Form

#Region "Class Variables"
    ''' <summary>
    ''' These menu handlers tag the current financial tree row with a reporting element and colour
    ''' the matching spreadsheet cells. NodeClick records the tag through tag_xbrl, validates it and
    ''' saves footnotes through gFootNotes_BLL. It then routes the row's element id to one
    ''' cell-tagging routine, rounds values, and either refreshes the sheets or moves to the next or
    ''' previous sheet. TagSameRuleInNext fills gar_SelectedElementsForTagging with annexure element
    ''' ids and greys each cell through TagElement. ClearSameRuleInNext walks that same list,
    ''' recolours the cells light green and empties it, so it only acts on ids gathered by an
    ''' earlier TagSameRuleInNext.
    ''' </summary>
    Dim gErrorObj As BrasatiaException.BrasatiaException
    Dim gFootNotes_BLL As W23ACBLL.FootNotes_BLL
    ''' <summary>
    ''' NodeClick compares this Integer with True, which widens True to -1, so only a value of -1
    ''' moves to the previous sheet.
    ''' </summary>
    Dim ParentNodeClick As Integer

    Dim gds_Elements As DataSet
    ''' <summary>
    ''' Holds element ids greyed by the latest TagSameRuleInNext call; ClearSameRuleInNext reads it
    ''' and then empties it.
    ''' </summary>
    Dim gar_SelectedElementsForTagging As ArrayList
    ''' <summary>
    ''' The three tables are keyed by element id, and NodeClick only calls Contains on them to pick
    ''' the tagging routine; their values are not read here.
    ''' </summary>
    Dim gstr_PrimarySTT1FDI As Hashtable
    Dim gstr_PrimarySTT2FDIFPI As Hashtable
    Dim gstr_PrimarySpecificTypeOfShares As Hashtable

#End Region

#Region "Programmatically added Event Handlers"

    ''' <summary>
    ''' Rows drawn in DimGray are skipped entirely, with no tagging, saving or cursor change.
    ''' </summary>
    Private Sub NodeClick() Handles mnu_Tag.Click
        ' These coordinates are read before tag_xbrl runs and are passed on beside the ones read
        ' again after the footnote save.
        Dim li_columnindex As Double
        Dim li_rowindex As Double
        If (Me.trv_financial.CurrentNode.DefaultCellStyle.ForeColor <> Color.DimGray) Then
            li_columnindex = Me.trv_financial.CurrentNode.Cells("c_columnid").Value
            li_rowindex = Me.trv_financial.CurrentNode.Cells("c_rowid").Value
            Me.Cursor = Cursors.WaitCursor
            ' Tagging happens before Validation, so a failed validation exits after the tag but
            ' skips the footnote save and all recolouring.
            Me.tag_xbrl(CType(Me.trv_financial.CurrentNode, DataGridViewRow))

            If Not Validation() Then
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            ' A fresh error object per save means DatabaseError reflects only this insert.
            gErrorObj = BrasatiaException.BrasatiaException.getNewObject

            'Update Note On Sub Steps...
            If gFootNotes_BLL.Insert(gErrorObj, gDataBase) Then
                ' The year update runs only after a successful footnote insert.
                UpdateAn_Year()
            Else
                Me.Cursor = Cursors.Default
                ' The cursor is reset first so the dialog is usable, and either answer ends the
                ' handler without tagging cells.
                Dim lin_response As DialogResult = MessageBox.Show(gErrorObj.DatabaseError, gstr_MessageBoxCaption, MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
                Exit Sub
            End If

            '----------End----------------
            Dim columnindex As Double = Me.trv_financial.CurrentNode.Cells("c_columnid").Value
            Dim rowindex As Double = Me.trv_financial.CurrentNode.Cells("c_rowid").Value

            ' The element id is null-safe and trimmed; the three tables are checked before the
            ' literal ids, the first match wins, and an id matching nothing reaches TagCells.
            If gstr_PrimarySTT1FDI.Contains(clsBaseSchedule.GetNullToEmptyString(Me.trv_financial.CurrentNode.Cells("c_elementid").Value).Trim) Then
                ' This routine and TagCells receive both the pre-tag and post-save coordinates,
                ' while the literal-id routines get only the post-save pair.
                TagCellsPelterix_39(Me.trv_financial.CurrentNode.Parent, columnindex, rowindex, li_rowindex, li_columnindex)
            ElseIf gstr_PrimarySTT2FDIFPI.Contains(clsBaseSchedule.GetNullToEmptyString(Me.trv_financial.CurrentNode.Cells("c_elementid").Value).Trim) Then
            ElseIf gstr_PrimarySpecificTypeOfShares.Contains(clsBaseSchedule.GetNullToEmptyString(Me.trv_financial.CurrentNode.Cells("c_elementid").Value).Trim) Then
                TagCellsPelterix_40b(Me.trv_financial.CurrentNode.Parent, columnindex, rowindex, li_rowindex, li_columnindex)
            ElseIf clsBaseSchedule.GetNullToEmptyString(Me.trv_financial.CurrentNode.Cells("c_elementid").Value).Trim = "ESOP" Then
                TagCellsPelterix42(Me.trv_financial.CurrentNode.Parent, columnindex, rowindex)
            ElseIf (clsBaseSchedule.GetNullToEmptyString(Me.trv_financial.CurrentNode.Cells("c_elementid").Value).Trim = "TotalCostPerShare") Or
                  (clsBaseSchedule.GetNullToEmptyString(Me.trv_financial.CurrentNode.Cells("c_elementid").Value).Trim = "RestrictionPeriodForShares") Or
                  (clsBaseSchedule.GetNullToEmptyString(Me.trv_financial.CurrentNode.Cells("c_elementid").Value).Trim = "AppraisedValueForNonCashShares") Or
                  (clsBaseSchedule.GetNullToEmptyString(Me.trv_financial.CurrentNode.Cells("c_elementid").Value).Trim = "AverageExercisePricePerUnder") Then
                TagCellsPelterix_43(Me.trv_financial.CurrentNode.Parent, columnindex, rowindex)
            ElseIf (clsBaseSchedule.GetNullToEmptyString(Me.trv_financial.CurrentNode.Cells("c_elementid").Value).Trim = "AverageFairValueAtExercisePrice") Then
                TagCellsPelterix_44(Me.trv_financial.CurrentNode.Parent, columnindex, rowindex)
            ElseIf (clsBaseSchedule.GetNullToEmptyString(Me.trv_financial.CurrentNode.Cells("c_elementid").Value).Trim = "Category_a") Or
                  (clsBaseSchedule.GetNullToEmptyString(Me.trv_financial.CurrentNode.Cells("c_elementid").Value).Trim = "Category_b") Then
                TagCellsPelterix_46(Me.trv_financial.CurrentNode.Parent, columnindex, rowindex)
            Else
                'Tag cells - expand/ collapse/ delete.
                TagCells(Me.trv_financial.CurrentNode.Parent, columnindex, rowindex, li_rowindex, li_columnindex)
            End If

            ' Rounding runs after every routing branch and before any sheet refresh or move.
            RoundOffValues()
            If cmb_tagtype.Text = "All" Then
                ApplyComboChanges()
                SetTagTypeLbl()
                FillNextSheetElements()
                SetRowColor()
                AddCellBordersIFApply()
            Else
                If ParentNodeClick = True Then
                    FillPreviousSheetElements()
                Else
                    FillNextSheetElements()
                End If
            End If
            Me.Cursor = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' Adding the same rule to the next element reuses the full tagging path unchanged.
    ''' </summary>
    Private Sub AddSameRuleToNext(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnu_AddSameRuleToNext.Click
        NodeClick()
    End Sub
    Private Sub TagSameRuleInNext() Handles mnu_TagSameRuleInNext.Click

        Dim lst_elementid As String = ""
        Dim lst_elementname As String = ""
        Dim lst_annexure As String = ""

        ' The list is replaced on every call, so a later clear only undoes the most recent run.
        gar_SelectedElementsForTagging = New ArrayList


        ' Single quotes are doubled for the DataTable.Select filter, so an id such as Cost'Share
        ' is matched as 'Cost''Share' and cannot break the expression.
        If gds_Elements.Tables(clsSpreadSheetSchedulesBLL.EnumSpreadSheetScheduleName.Annexuredetails.ToString()).Select("ElementId='" & clsBaseSchedule.GetNullToEmptyString(trv_financial.CurrentNode.Cells("c_elementid").Value).Replace("'", "''") & "'").Length > 0 Then
            Dim lob_DR() As DataRow = gds_Elements.Tables(clsSpreadSheetSchedulesBLL.EnumSpreadSheetScheduleName.Annexuredetails.ToString()).Select("ElementId='" & clsBaseSchedule.GetNullToEmptyString(trv_financial.CurrentNode.Cells("c_elementid").Value).Replace("'", "''") & "'")
            For Each ldr_row As DataRow In lob_DR
                lst_elementid = clsBaseSchedule.GetNullToEmptyString(ldr_row("ElementId")).Trim
                ' Rows with a blank ElementId are neither recorded nor coloured.
                If Not (lst_elementid = "") Then
                    Dim li_pos As Integer = gar_SelectedElementsForTagging.Add(lst_elementid)
                    TagElement(lst_elementid)
                End If
            Next
            ' Focus returns to the spreadsheet once every matching cell has been coloured.
            Me.xlsApplication.Focus()
        End If


    End Sub

    ''' <summary>
    ''' The element's sheet, column and row are looked up, that sheet is activated and the cell is
    ''' selected and greyed; any failure is swallowed.
    ''' </summary>
    Private Sub TagElement(ByVal astr_elementid As String)

        Dim li_nextSheetIndex As Integer
        Dim li_columnindex As Integer
        Dim li_rowindex As Integer
        Try
            li_nextSheetIndex = GetSheetIndex(astr_elementid)
            li_columnindex = getColumnIndex(astr_elementid)
            li_rowindex = getRowIndex(astr_elementid)

            Try
                'Select Next Sheet
                While (True)
                    If li_nextSheetIndex > xlsApplication.ActiveSheet.Index Then
                        xlsApplication.ActiveSheet.Next.Activate()
                    ElseIf li_nextSheetIndex < xlsApplication.ActiveSheet.Index Then
                        xlsApplication.ActiveSheet.Previous.Activate()
                    Else
                        Exit While
                    End If
                End While
            Catch ex As Exception

            End Try

            ' The cell is addressed through Sheets.Item by index, so selection does not depend on
            ' the walk having reached the target sheet.
            xlsApplication.Sheets.Item(li_nextSheetIndex).Cells(li_rowindex, li_columnindex) _
                  .select()

            xlsApplication.Sheets.Item(li_nextSheetIndex).Cells(li_rowindex, li_columnindex).Interior.Color = System.Drawing.Color.Gray
        Catch ex As Exception

        End Try

    End Sub
    Private Sub ClearSameRuleInNext() Handles mnu_ClearSameRuleInNext.Click

        Dim li_index As Integer
        Dim lst_value As String
        Dim li_nextSheetIndex As Integer
        Dim li_columnindex As Integer
        Dim li_rowindex As Integer
        Try
            For li_index = 0 To gar_SelectedElementsForTagging.Count - 1
                ' A per-item Try lets one failing id be skipped while the remaining cells are
                ' still recoloured.
                Try
                    lst_value = gar_SelectedElementsForTagging.Item(li_index)
                    'Remove the Color From the next Sheet
                    li_nextSheetIndex = GetSheetIndex(lst_value)
                    li_columnindex = getColumnIndex(lst_value)
                    li_rowindex = getRowIndex(lst_value)
                    Try
                        'Select Next Sheet
                        While (True)
                            If li_nextSheetIndex > xlsApplication.ActiveSheet.Index Then
                                xlsApplication.ActiveSheet.Next.Activate()
                            ElseIf li_nextSheetIndex < xlsApplication.ActiveSheet.Index Then
                                xlsApplication.ActiveSheet.Previous.Activate()
                            Else
                                Exit While
                            End If
                        End While
                    Catch ex As Exception

                    End Try

                    xlsApplication.Sheets(li_nextSheetIndex).Cells(li_rowindex, li_columnindex) _
                          .select()

                    ' Light green is the colour these cleared cells get, in contrast to the gray
                    ' set by TagElement.
                    xlsApplication.Sheets(li_nextSheetIndex).Cells(li_rowindex, li_columnindex).Interior.Color = System.Drawing.Color.LightGreen
                Catch ex As Exception

                End Try
            Next
            'We want to clear the complete list
            gar_SelectedElementsForTagging.Clear()
        Catch ex As Exception

        End Try

    End Sub
#End Region

End Class
