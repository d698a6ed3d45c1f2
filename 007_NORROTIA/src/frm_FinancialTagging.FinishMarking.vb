Imports System.Data.OleDb
Imports System.IO.File
Imports WebWinFormsUI.Docking
Imports System.Threading
Imports W23ACBLL
Imports W23ACEntity
Imports System.Data

Partial Public Class frm_FinancialTagging
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' A new error holder is taken before each insert, and its DatabaseError text is what the user
    ''' sees when the insert fails.
    ''' </summary>
    Dim wtl_excp As BrasatiaException.BrasatiaException
    Dim foot_BLL As FootNotes_BLL
    ''' <summary>
    ''' After a finish this is compared with de_multitagging to choose the multi-tagging reload over
    ''' the plain value-list reload.
    ''' </summary>
    Dim int_dataMode As Integer
    ''' <summary>
    ''' Holds the table that mark_form_2 filters by the current row's code to find which spreadsheet
    ''' cells to grey.
    ''' </summary>
    Dim dataset_coa As DataSet
    ''' <summary>
    ''' Holds the tag codes greyed by the latest mark_form_2 call, so that un_mark_mark can recolour
    ''' the same cells.
    ''' </summary>
    Dim arr_list As ArrayList
    ''' <summary>
    ''' These are key sets tested with Contains against trimmed codes in finish_click.
    ''' year_index_list and yy_year_index_list2 are matched against the AnotherTagCode cell, and
    ''' yy_year_index_list against the TagCode cell.
    ''' </summary>
    Dim year_index_list As Hashtable
    Dim yy_year_index_list As Hashtable
    Dim yy_year_index_list2 As Hashtable

    Private Sub finish_click()
        Dim double_value As Double
        Dim DblBalanceValue As Double
        ' Rows drawn in DimGray are skipped entirely, including the footnote save.
        If CType(Me.tv_BS.CurrentNode, System.Windows.Forms.DataGridViewRow).DefaultCellStyle.ForeColor = Color.DimGray Then
            Exit Sub
        End If
        ' Format with "0,0" rounds to a whole number with group separators, and the string is
        ' converted back to Double. Under comma grouping, 1234.6 becomes "1,235" and then 1235.
        ' Both year values are read before anything is saved.
        double_value = Format(Me.tv_BS.CurrentNode.Cells(DblColumn_YearValue).Value, "0,0")

        DblBalanceValue = Format(Me.tv_BS.CurrentNode.Cells(DblColumn_YearPriorValue).Value, "0,0")

        Me.Cursor = Cursors.WaitCursor
        ' This runs before check_func and the insert, so the current row's footnote data is
        ' prepared before validation.
        Update_recordFootNotes(Me.tv_BS.CurrentNode)

        If (Not check_func()) Then
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        wtl_excp = BrasatiaException.BrasatiaException.getNewObject
        ' save_data runs only when the insert succeeds. On failure the cursor is restored, the
        ' database error is shown, and no totals change.
        If foot_BLL.Insert(wtl_excp, int_userId) Then
            Call save_data()
        Else
            Me.Cursor = Cursors.Default
            Dim dlg_result As DialogResult = MessageBox.Show(wtl_excp.DatabaseError, str_Caption, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' The note values are read after save_data, unlike the year values above, and are rounded
        ' the same way.
        Dim inn_double_value As Double = Format(Me.tv_BS.CurrentNode.Cells(DblColumn_YearNotesValue).Value, "0,0")

        ' The chain below stops at its first match, so a code found in one of the hashtables never
        ' reaches the fixed gnrt_BS comparisons.
        Dim inn_double_balance_value As Double = Format(Me.tv_BS.CurrentNode.Cells(DblColumn_YearPriorNotesValue).Value, "0,0")

        ''''' insert or update NetIncomeWBase'''''''
        If yy_year_index_list.Contains(CType(Me.tv_BS.CurrentNode.Cells(StrColumn_TagCode).Value, String).Trim) Then
            ' This branch, Update_assets and update_others are the only ones that also receive the
            ' rounded year values.
            Update_NetIncome_Total(Me.tv_BS.CurrentNode.Parent, inn_double_value, inn_double_balance_value, double_value, DblBalanceValue)

        ElseIf yy_year_index_list2.Contains(CType(Me.tv_BS.CurrentNode.Cells(StrColumn_AnotherTagCode).Value, String).Trim) Then
            ' Codes in yy_year_index_list2 skip every parent-total update but still get the view
            ' refresh and reload at Level4.
            GoTo Level4

        ElseIf year_index_list.Contains(CType(Me.tv_BS.CurrentNode.Cells(StrColumn_AnotherTagCode).Value, String).Trim) Then
            Update_assets(Me.tv_BS.CurrentNode.Parent, inn_double_value, inn_double_balance_value, double_value, DblBalanceValue)

        ElseIf CType(Me.tv_BS.CurrentNode.Cells(StrColumn_TagCode).Value, String).Trim = gnrt_BS_0_Code Then
            Call Update_Inventory_CWork(Me.tv_BS.CurrentNode.Parent, inn_double_value, inn_double_balance_value)
        ElseIf CType(Me.tv_BS.CurrentNode.Cells(StrColumn_TagCode).Value, String).Trim = gnrt_BS_1_Code Then 'account receivable.
            Call Update_Account_Receivable(Me.tv_BS.CurrentNode.Parent, inn_double_value, inn_double_balance_value)
        ElseIf CType(Me.tv_BS.CurrentNode.Cells(StrColumn_TagCode).Value, String).Trim = gnrt_BS_2_Code Or
                  CType(Me.tv_BS.CurrentNode.Cells(StrColumn_TagCode).Value, String).Trim = gnrt_BS_3_Code Or
                  CType(Me.tv_BS.CurrentNode.Cells(StrColumn_TagCode).Value, String).Trim = gnrt_BS_4_Code Or
                  CType(Me.tv_BS.CurrentNode.Cells(StrColumn_TagCode).Value, String).Trim = gnrt_BS_5_Code Then  'account payabels
            Call Update_Account_payable(Me.tv_BS.CurrentNode.Parent, inn_double_value, inn_double_balance_value)
        ElseIf CType(Me.tv_BS.CurrentNode.Cells(StrColumn_TagCode).Value, String).Trim = gnrt_BS_6_Code Or
                  CType(Me.tv_BS.CurrentNode.Cells(StrColumn_TagCode).Value, String).Trim = gnrt_BS_7_Code Or
                  CType(Me.tv_BS.CurrentNode.Cells(StrColumn_TagCode).Value, String).Trim = gnrt_BS_8_Code Or
                  CType(Me.tv_BS.CurrentNode.Cells(StrColumn_TagCode).Value, String).Trim = gnrt_BS_9_Code Then
            Call Update_NonCurrent_FL(Me.tv_BS.CurrentNode.Parent, inn_double_value, inn_double_balance_value)
        ElseIf CType(Me.tv_BS.CurrentNode.Cells(StrColumn_TagCode).Value, String).Trim = gnrt_BS_10_Code Or
                  CType(Me.tv_BS.CurrentNode.Cells(StrColumn_TagCode).Value, String).Trim = gnrt_BS_11_Code Or
                  CType(Me.tv_BS.CurrentNode.Cells(StrColumn_TagCode).Value, String).Trim = gnrt_BS_12_Code Or
                  CType(Me.tv_BS.CurrentNode.Cells(StrColumn_TagCode).Value, String).Trim = gnrt_BS_13_Code Or
                  CType(Me.tv_BS.CurrentNode.Cells(StrColumn_TagCode).Value, String).Trim = gnrt_BS_14_Code Or
                  CType(Me.tv_BS.CurrentNode.Cells(StrColumn_TagCode).Value, String).Trim = gnrt_BS_15_Code Then ' 'Non-C.F.L
            Call Update_NonCurrent_FL(Me.tv_BS.CurrentNode.Parent, inn_double_value, inn_double_balance_value)
            ' For these six codes Update_liabilities runs after Update_NonCurrent_FL, while codes
            ' 6 to 9 stop at the non-current update.
            Call Update_liabilities(Me.tv_BS.CurrentNode.Parent)

        ElseIf CType(Me.tv_BS.CurrentNode.Cells(StrColumn_TagCode).Value, String).Trim = gnrt_BS_16_Code Or
                  CType(Me.tv_BS.CurrentNode.Cells(StrColumn_TagCode).Value, String).Trim = gnrt_BS_17_Code Or
                  CType(Me.tv_BS.CurrentNode.Cells(StrColumn_TagCode).Value, String).Trim = gnrt_BS_18_Code Or
                  CType(Me.tv_BS.CurrentNode.Cells(StrColumn_TagCode).Value, String).Trim = gnrt_BS_19_Code Or
                  CType(Me.tv_BS.CurrentNode.Cells(StrColumn_TagCode).Value, String).Trim = gnrt_BS_20_Code Or
                  CType(Me.tv_BS.CurrentNode.Cells(StrColumn_TagCode).Value, String).Trim = gnrt_BS_21_Code Then  'PP
            Call update_pp_and_e(Me.tv_BS.CurrentNode.Parent, inn_double_value, inn_double_balance_value)
        ElseIf CType(Me.tv_BS.CurrentNode.Cells(StrColumn_TagCode).Value, String).Trim = gnrt_BS_22_Code Or
                  CType(Me.tv_BS.CurrentNode.Cells(StrColumn_TagCode).Value, String).Trim = gnrt_BS_23_Code Or
                  CType(Me.tv_BS.CurrentNode.Cells(StrColumn_TagCode).Value, String).Trim = gnrt_BS_24_Code Then 'Oth.F.L
            Call Update_Other_FL(Me.tv_BS.CurrentNode.Parent, inn_double_value, inn_double_balance_value)
        ElseIf CType(Me.tv_BS.CurrentNode.Cells(StrColumn_TagCode).Value, String).Trim = gnrt_BS_25_Code Or
                  CType(Me.tv_BS.CurrentNode.Cells(StrColumn_TagCode).Value, String).Trim = gnrt_BS_26_Code Or
                  CType(Me.tv_BS.CurrentNode.Cells(StrColumn_TagCode).Value, String).Trim = gnrt_BS_27_Code Or
                  CType(Me.tv_BS.CurrentNode.Cells(StrColumn_TagCode).Value, String).Trim = gnrt_BS_28_Code Or
                  CType(Me.tv_BS.CurrentNode.Cells(StrColumn_TagCode).Value, String).Trim = gnrt_BS_29_Code Or
                  CType(Me.tv_BS.CurrentNode.Cells(StrColumn_TagCode).Value, String).Trim = gnrt_BS_30_Code Or
                  CType(Me.tv_BS.CurrentNode.Cells(StrColumn_TagCode).Value, String).Trim = gnrt_BS_31_Code Then
            ' This call passes only the parent row, with no values.
            Call update_BS_E_CONT(Me.tv_BS.CurrentNode.Parent)
        Else
            ' Any code not matched above goes to update_others with all four rounded values and
            ' False as its last argument.
            Call update_others(Me.tv_BS.CurrentNode.Parent, inn_double_value, inn_double_balance_value, double_value, DblBalanceValue, False)
        End If
Level4:
        ' Every path that got past the insert arrives here, including the Level4 jump.
        Call View_Selected()
        ' The text must match exactly. With "Default Values" selected, all four default lists are
        ' rebuilt and delcut_second_column runs; otherwise int_dataMode picks the reload.
        If CType(Me.cmb_tagtype.Text, System.String) = "Default Values" Then
            Call default_arra_value_list()
            Call default_arra_balance_value_list()
            Call default_arra_note_value_list()
            Call default_arra_balance_note_value_list()
            Call delcut_second_column()
        Else
            If int_dataMode = de_multitagging Then
                Call multy_tagging_reload_fn()
            Else
                Call load_arra_value_list()
            End If
        End If
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' This hands off to finish_click, so the button and any other caller share one finish path.
    ''' </summary>
    Private Sub btn_Finish_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Finish.Click
        finish_click()
    End Sub

    Private Sub mark_form_2()
        Dim string_value As String = ""
        Dim string_balance_value As String = ""
        Dim cost_value As String = ""

        ' A new list replaces the old one, so un_mark_mark can no longer reach codes from an
        ' earlier pass.
        arr_list = New ArrayList()
        If dataset_coa.Tables(str_TableName).Select(str_TableName_Filterex & Net.ColumnValueString(CType(Me.tv_BS.CurrentNode.Cells(StrColumn_TagCode).Value, String)) & str_TableName_Filterdoced).Length > int_Zero Then
            For Each dr_row As DataRow In dataset_coa.Tables(str_TableName).Select(str_TableName_Filterex & Net.ColumnValueString(Me.tv_BS.CurrentNode.Cells(StrColumn_TagCode).Value) & str_TableName_Filterdoced)
                string_value = CType(dr_row(str_tag_code), String).Trim
                ' Blank codes are neither recorded nor marked.
                If string_value <> "" Then
                    Dim int_code_index As Integer = arr_list.Add(string_value)
                    mark_function(string_value)
                End If
            Next
            ' Focus returns to the spreadsheet once, after all cells are marked, and only when the
            ' lookup found rows.
            Me.spd_financial_statement.Focus()

        End If
    End Sub


    ''' <summary>
    ''' The tag code is mapped to a sheet, row and column through the balance_value lookups, the
    ''' active sheet is moved there, and the cell font is greyed. Any failure, including a code the
    ''' lookups cannot resolve, is swallowed: nothing is marked and no error is shown.
    ''' </summary>
    Private Sub mark_function(ByVal string_value As String)
        Dim int_sheet_index As Integer
        Dim int_raw_value As Integer
        Dim int_column_value As Integer
        Try
            int_sheet_index = balance_value_sheet_Code(string_value)
            int_raw_value = balance_value_raw_code(string_value)
            int_column_value = balance_value_column_code(string_value)
            Try
                ' The loop steps one sheet at a time toward the target. From sheet 1 to sheet 3 it
                ' activates Next twice, then exits when the indexes match. A failure while
                ' stepping is ignored, and the cell is still addressed directly by index below.
                Do
                    If int_sheet_index > spd_financial_statement.ActiveSheet.Index Then
                        spd_financial_statement.ActiveSheet.Next.Activate()
                    ElseIf int_sheet_index < spd_financial_statement.ActiveSheet.Index Then
                        spd_financial_statement.ActiveSheet.Previous.Activate()
                    Else
                        Exit Do
                    End If
                Loop
            Catch ex As Exception

            End Try

            spd_financial_statement.Sheets(int_sheet_index).SetActiveCell(int_raw_value, int_column_value).Select()
            ' The lock is lifted only for the colour change and set back straight after it.
            spd_financial_statement.Sheets(int_sheet_index).NamedSels.Lock = False
            spd_financial_statement.Sheets(int_sheet_index).SetActiveCell(int_raw_value, int_column_value).Font.Color = Color.Gray
            spd_financial_statement.Sheets(int_sheet_index).NamedSels.Lock = True
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Reverses marking for each code in arr_list by finding its cell exactly as mark_function does
    ''' and setting the font to LightGreen.
    ''' </summary>
    Private Sub un_mark_mark()
        Dim int_rowindex As Integer
        Dim int_Shiettindex As Integer
        Dim int_raw_index As Integer
        Dim int_columnndex As Integer
        Try
            ' If arr_list was never created, reading Count fails and the outer Try ends the call
            ' quietly.
            For int_rowindex = 0 To arr_list.Count - 1
                ' Each item has its own Try, so a code that cannot be resolved is skipped and the
                ' remaining codes are still recoloured.
                Try
                    Dim string_value_1 As String = CStr(arr_list.Item(int_rowindex))

                    int_Shiettindex = balance_value_sheet_Code(string_value_1)
                    int_raw_index = balance_value_raw_code(string_value_1)
                    int_columnndex = balance_value_column_code(string_value_1)

                    Try
                        Do
                            If int_Shiettindex > spd_financial_statement.ActiveSheet.Index Then
                                spd_financial_statement.ActiveSheet.Next.Activate()
                            ElseIf int_Shiettindex < spd_financial_statement.ActiveSheet.Index Then
                                spd_financial_statement.ActiveSheet.Previous.Activate()
                            Else
                                Exit Do
                            End If
                        Loop
                    Catch ex As Exception

                    End Try

                    spd_financial_statement.Sheets(int_Shiettindex).SetActiveCell(int_raw_index, int_columnndex).Select()
                    spd_financial_statement.Sheets(int_Shiettindex).NamedSels.Lock = False
                    spd_financial_statement.Sheets(int_Shiettindex).SetActiveCell(int_raw_index, int_columnndex).Font.Color = Color.LightGreen
                    spd_financial_statement.Sheets(int_Shiettindex).NamedSels.Lock = True
                Catch ex As Exception

                End Try
            Next
            ' The list is cleared only after the loop, so a second call finds it empty until
            ' mark_form_2 fills it again.
            arr_list.Clear()

        Catch ex As Exception

        End Try
    End Sub
End Class
