Imports System.Data.SqlClient
Imports AdvancedDataGridView
Imports System.Text
Partial Public Class frm_FinancialTagging
    Inherits System.Windows.Forms.Form

#Region "Declare Variable"
    ''' <summary>
    ''' Holds the error object for the latest save. A fresh one is taken from getNewObject just
    ''' before each Insert, and its DatabaseError text is shown when Insert fails.
    ''' </summary>
    Dim wex As BrasatiaException.BrasatiaException
    ''' <summary>
    ''' Replaced by a new instance for every total line, before that line's records are added with
    ''' AddfinTag and inserted.
    ''' </summary>
    Dim bfinTag As W23ACBLL.FinancialTag_BLL
    ''' <summary>
    ''' Copied into FlagN2 only for the prior-year record of each total line.
    ''' </summary>
    Dim m_iFlagN2FinCurr As Integer
    ''' <summary>
    ''' Fiscal year used in both fill methods to look up and save the current-year amount from
    ''' Col_D.
    ''' </summary>
    Dim iForceFYear_PL As Integer
    ''' <summary>
    ''' Fiscal year used in both fill methods to look up and save the prior-year amount from Col_K.
    ''' </summary>
    Dim iForceFYear_BS As Integer
    ''' <summary>
    ''' Tagged amounts already loaded. When it or its Financial_Tagging table is Nothing, the
    ''' lookups and the cell updates are skipped, and whatever Col_D and Col_K already hold is
    ''' saved.
    ''' </summary>
    Dim dTblXBRL As DataSet
#End Region

    ''' <summary>
    ''' Walks the direct children of e in order, keeping running current- and prior-year sums of
    ''' ordinary lines; each line whose Col_C contains "+" is a total line that receives those sums.
    ''' The sums are never reset and total lines are never added, so children of 100 and 50, a
    ''' total, 20, and a second total give 150 and then 170 (before fSignAmount_CSV formatting).
    ''' Grandchildren are not visited.
    ''' </summary>
    Private Sub fillAmount_PL_Excel(ByVal e As TreeGridNode, ByVal i As Double, ByVal o As Double, ByVal p As Double, ByVal v As Double)
        Dim bChage As Boolean = False
        Dim iFlagNoteIncome As Integer = 0
        Dim iFlagNoteExpense As Integer = 0
        Dim dTotalAmt As Double = 0
        Dim dTotalAmtPY As Double = 0
        Dim sNewValue As Double
        Dim sNewValue2 As Double
        For Each r As TreeGridNode In e.Nodes
            ' Contains("+") also matches "+-", so lines marked for the balance-sheet method count
            ' as total lines here too.
            If WIA_Common.clsString.GetString(r.Cells(C_GCOL.Col_C).Value).Trim().Contains("+") = True Then
                ' A total line with "No" in Col_E or Col_G is skipped entirely. It is neither
                ' filled, saved nor added to the sums.
                If (WIA_Common.clsString.GetString(r.Cells(C_GCOL.Col_E).Value).Trim() = "No") = False And (WIA_Common.clsString.GetString(r.Cells(C_GCOL.Col_G).Value).Trim() = "No") = False Then
                    ''*** ปรับปรุงยอดตัวลบ
                    If dTblXBRL IsNot Nothing Then
                        If (dTblXBRL.Tables(C_TN.tn_Financial_Tagging) IsNot Nothing) Then
                            ' Any exception in the lookups is shown and ends the walk, so the
                            ' line is not saved with whatever amounts its cells then hold.
                            Try
                                ''*** ค้นหาค่าเดิมและปรับเพิ่ม(-)
                                Dim drCY() As DataRow = dTblXBRL.Tables(C_TN.tn_Financial_Tagging).Select("Tag = '" & WIA_Common.clsString.CStrSql(WIA_Common.clsString.GetString(r.Cells(C_GCOL.Col_H).Value)).Trim() & "' AND FYear =" & iForceFYear_PL)
                                If drCY.Length > 0 Then
                                    ' Compute returns DBNull when no row matches, so the sum is
                                    ' taken only after Select has found rows.
                                    sNewValue = CDbl(fUnSignAmount_CSV(dTblXBRL.Tables(C_TN.tn_Financial_Tagging).Compute("sum(Amount)", "Tag = '" & WIA_Common.clsString.CStrSql(WIA_Common.clsString.GetString(r.Cells(C_GCOL.Col_H).Value)).Trim() & "' AND FYear =" & iForceFYear_PL)))
                                    ' Declared once for the whole loop, so a note ID found for one
                                    ' total line stays set for later total lines that find no
                                    ' match.
                                    iFlagNoteIncome = CInt(drCY(0)(C_DBFld.bAutoGenValue)) ''*** carry Note No.
                                End If

                                ''*** set New Value เสมอ
                                r.Cells(C_GCOL.Col_D).Value = fSignAmount_CSV(dTotalAmt) ''*** New Value

                                ''*** ค้นหาค่าเดิมและปรับเพิ่ม(-)
                                Dim drCY2() As DataRow = dTblXBRL.Tables(C_TN.tn_Financial_Tagging).Select("Tag = '" & WIA_Common.clsString.CStrSql(WIA_Common.clsString.GetString(r.Cells(C_GCOL.Col_I).Value)).Trim() & "' AND FYear =" & iForceFYear_BS)
                                If drCY2.Length > 0 Then
                                    sNewValue2 = CDbl(fUnSignAmount_CSV(dTblXBRL.Tables(C_TN.tn_Financial_Tagging).Compute("sum(Amount)", "Tag = '" & WIA_Common.clsString.CStrSql(WIA_Common.clsString.GetString(r.Cells(C_GCOL.Col_I).Value)).Trim() & "' AND FYear =" & iForceFYear_BS)))
                                    iFlagNoteExpense = CInt(drCY2(0)(C_DBFld.bAutoGenValue)) ''*** carry Note No.
                                End If

                                ' The prior-year sum replaces Col_K unconditionally, as Col_D is
                                ' replaced above.
                                r.Cells(C_GCOL.Col_K).Value = fSignAmount_CSV(dTotalAmtPY) ''*** New Value
                            Catch ex As Exception
                                MessageBox.Show(ex.Message, MsgBoxTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                Return
                            End Try
                        End If
                    End If
                    ''*** Exist CY + PY Amt
                    bfinTag = New W23ACBLL.FinancialTag_BLL
                    ' The current-year record gets ID 0 and the fiscal year iForceFYear_PL. The
                    ' element name from Col_O ties both year records to the same element.
                    bfinTag.Data_finTag.ID = 0
                    bfinTag.Data_finTag.Amount = CDbl(fUnSignAmount_CSV(r.Cells(C_GCOL.Col_D).Value))
                    bfinTag.Data_finTag.FYear = iForceFYear_PL
                    bfinTag.Data_finTag.ParentElementName = ""
                    bfinTag.Data_finTag.AccountName = ""
                    bfinTag.Data_finTag.RoleName = ""
                    bfinTag.Data_finTag.ElementName = WIA_Common.clsString.GetString(r.Cells(C_GCOL.Col_O).Value)
                    bfinTag.AddfinTag()

                    ''*** PY
                    bfinTag.Data_finTag.ID = 0
                    bfinTag.Data_finTag.Amount = CDbl(fUnSignAmount_CSV(r.Cells(C_GCOL.Col_K).Value))
                    bfinTag.Data_finTag.FYear = iForceFYear_BS
                    bfinTag.Data_finTag.ParentElementName = ""
                    bfinTag.Data_finTag.AccountName = ""
                    bfinTag.Data_finTag.RoleName = ""
                    bfinTag.Data_finTag.ElementName = WIA_Common.clsString.GetString(r.Cells(C_GCOL.Col_O).Value)
                    ' FlagN2 is set only after the current-year record has been added.
                    bfinTag.Data_finTag.FlagN2 = m_iFlagN2FinCurr
                    bfinTag.AddfinTag()

                    ' Only ID and FlagN1 change for note records, so the other values last set on
                    ' Data_finTag for the prior-year record stay as they were.
                    If iFlagNoteIncome > 0 Then
                        bfinTag.Data_finTag.ID = iFlagNoteIncome
                        'CY
                        bfinTag.Data_finTag.FlagN1 = C_DefaultValue.dZero
                        bfinTag.AddfinTag()
                    End If
                    If iFlagNoteExpense > 0 Then
                        bfinTag.Data_finTag.ID = iFlagNoteExpense
                        bfinTag.Data_finTag.FlagN1 = C_DefaultValue.dZero
                        bfinTag.AddfinTag()
                    End If

                    ' Insert runs once for all records added for this line. On failure the message
                    ' is shown and Return ends the walk, so later sibling lines are neither summed
                    ' nor saved.
                    wex = BrasatiaException.BrasatiaException.getNewObject()
                    If bfinTag.Insert(wex, toolStatus) = True Then
                    Else
                        MessageBox.Show(wex.DatabaseError, MsgBoxTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Return
                    End If
                End If
            Else
                ' Ordinary lines only accumulate. Val turns the signed text into a number and
                ' gives 0 for text that does not start with one.
                dTotalAmt += Val(fSignAmount_CSV(r.Cells(C_GCOL.Col_D).Value)) ''*** total Amt. + -
                dTotalAmtPY += Val(fSignAmount_CSV(r.Cells(C_GCOL.Col_K).Value)) ''*** total Amt. PY  + -
            End If
        Next
    End Sub


    ''' <summary>
    ''' Runs the same walk as the PL method, but a total line here is one whose Col_C contains "+-".
    ''' The stored tagged sums are also compared with the running sums using i, p, o and v.
    ''' </summary>
    Private Sub fillAmount_BS_Excel(ByVal e As TreeGridNode, ByVal i As Double, ByVal o As Double, ByVal p As Double, ByVal v As Double)
        Dim bChage As Boolean = False
        Dim iFlagNoteCY As Integer = 0
        Dim iFlagNotePY As Integer = 0
        Dim dTotalAmt As Double = 0
        Dim dTotalAmtPY As Double = 0
        For Each r As TreeGridNode In e.Nodes
            ' Lines with only "+" in Col_C count as ordinary lines here and are added to the sums.
            If WIA_Common.clsString.GetString(r.Cells(C_GCOL.Col_C).Value).Trim().Contains("+-") = True Then ''+-
                If (WIA_Common.clsString.GetString(r.Cells(C_GCOL.Col_E).Value).Trim() = "No") = False And (WIA_Common.clsString.GetString(r.Cells(C_GCOL.Col_G).Value).Trim() = "No") = False Then
                    ''*** ปรับปรุงยอดตัวลบ
                    If dTblXBRL IsNot Nothing Then
                        If (dTblXBRL.Tables(C_TN.tn_Financial_Tagging) IsNot Nothing) Then
                            Try
                                ''*** ค้นหาค่าเดิมและปรับเพิ่ม(-)
                                Dim drCY() As DataRow = dTblXBRL.Tables(C_TN.tn_Financial_Tagging).Select("Tag = '" & WIA_Common.clsString.CStrSql(WIA_Common.clsString.GetString(r.Cells(C_GCOL.Col_H).Value)).Trim() & "' AND FYear =" & iForceFYear_PL)
                                If drCY.Length > 0 Then
                                    ' The stored sum for the Col_H tag in the current fiscal year,
                                    ' passed through both CSV conversions before the comparison
                                    ' below.
                                    Dim sNewValue As Double = fSignAmount_CSV(fUnSignAmount_CSV(dTblXBRL.Tables(C_TN.tn_Financial_Tagging).Compute("sum(Amount)", "Tag = '" & WIA_Common.clsString.CStrSql(WIA_Common.clsString.GetString(r.Cells(C_GCOL.Col_H).Value)).Trim() & "' AND FYear =" & iForceFYear_PL)))
                                    r.Cells(C_GCOL.Col_D).Value = fSignAmount_CSV(dTotalAmt) ''*** New Value
                                    iFlagNoteCY = CInt(drCY(0)(C_DBFld.bAutoGenValue)) ''*** carry Note No.
                                    ' Compares the running sum with the stored sum corrected by p
                                    ' and i; when they differ, i takes the difference. Example:
                                    ' with i = 10, p = 50 and a stored 30, the sum is compared
                                    ' with fSignAmount_CSV(-10), and on a mismatch i becomes 10 +
                                    ' 50 - 30 = 30. Because i is passed ByVal, only later total
                                    ' lines in this call see the new value.
                                    If dTotalAmt <> fSignAmount_CSV(sNewValue - p + i) Then
                                        i = i + p - sNewValue
                                    End If
                                Else
                                    ' With no tagged row the running sum is still written, so
                                    ' Col_D is filled in both branches.
                                    r.Cells(C_GCOL.Col_D).Value = fSignAmount_CSV(dTotalAmt) ''*** New Value
                                End If

                                ''*** ค้นหาค่าเดิมและปรับเพิ่ม(-)
                                Dim drPY() As DataRow = dTblXBRL.Tables(C_TN.tn_Financial_Tagging).Select("Tag = '" & WIA_Common.clsString.CStrSql(WIA_Common.clsString.GetString(r.Cells(C_GCOL.Col_J).Value)).Trim() & "' AND FYear =" & iForceFYear_BS)
                                If drPY.Length > 0 Then
                                    Dim sNewValue2 As Double = fSignAmount_CSV(fUnSignAmount_CSV(dTblXBRL.Tables(C_TN.tn_Financial_Tagging).Compute("sum(Amount)", "Tag = '" & WIA_Common.clsString.CStrSql(WIA_Common.clsString.GetString(r.Cells(C_GCOL.Col_J).Value)).Trim() & "' AND FYear =" & iForceFYear_BS)))
                                    r.Cells(C_GCOL.Col_K).Value = fSignAmount_CSV(dTotalAmtPY)
                                    iFlagNotePY = CInt(drPY(0)(C_DBFld.bAutoGenValue)) ''*** carry Note No.
                                    ' Runs the same check for the prior year with o and v. When it
                                    ' fails, o becomes o + v minus the stored sum, which only
                                    ' later lines in this call see.
                                    If dTotalAmtPY <> fSignAmount_CSV(sNewValue2 - v + o) Then
                                        o = o + v - sNewValue2
                                    End If
                                Else
                                    r.Cells(C_GCOL.Col_K).Value = fSignAmount_CSV(dTotalAmtPY) ''*** New Value
                                End If

                            Catch ex As Exception
                                MessageBox.Show(ex.Message, MsgBoxTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                Return
                            End Try
                        End If
                    End If
                    ''*** Exist CY + PY Amt
                    bfinTag = New W23ACBLL.FinancialTag_BLL
                    ' Saves in the same order as the PL method: current-year record, then
                    ' prior-year record carrying FlagN2, then a note record for each ID found.
                    bfinTag.Data_finTag.ID = 0
                    bfinTag.Data_finTag.Amount = CDbl(fUnSignAmount_CSV(r.Cells(C_GCOL.Col_D).Value))
                    bfinTag.Data_finTag.FYear = iForceFYear_PL
                    bfinTag.Data_finTag.ParentElementName = ""
                    bfinTag.Data_finTag.AccountName = ""
                    bfinTag.Data_finTag.RoleName = ""
                    bfinTag.Data_finTag.ElementName = WIA_Common.clsString.GetString(r.Cells(C_GCOL.Col_O).Value)
                    bfinTag.AddfinTag()

                    bfinTag.Data_finTag.ID = 0
                    bfinTag.Data_finTag.Amount = CDbl(fUnSignAmount_CSV(r.Cells(C_GCOL.Col_K).Value))
                    bfinTag.Data_finTag.FYear = iForceFYear_BS
                    bfinTag.Data_finTag.ParentElementName = ""
                    bfinTag.Data_finTag.AccountName = ""
                    bfinTag.Data_finTag.RoleName = ""
                    bfinTag.Data_finTag.ElementName = WIA_Common.clsString.GetString(r.Cells(C_GCOL.Col_O).Value)
                    bfinTag.Data_finTag.FlagN2 = m_iFlagN2FinCurr
                    bfinTag.AddfinTag()

                    ' Note IDs, like the sums, carry over to later total lines that find no tagged
                    ' row.
                    If iFlagNoteCY > 0 Then
                        bfinTag.Data_finTag.ID = iFlagNoteCY
                        ' 'CY
                        bfinTag.Data_finTag.FlagN1 = C_DefaultValue.dZero
                        bfinTag.AddfinTag()

                    End If
                    If iFlagNotePY > 0 Then
                        bfinTag.Data_finTag.ID = iFlagNotePY
                        bfinTag.Data_finTag.FlagN1 = C_DefaultValue.dZero
                        bfinTag.AddfinTag()

                    End If

                    wex = BrasatiaException.BrasatiaException.getNewObject()
                    ' A failed insert shows the database error and stops the walk at this line.
                    If bfinTag.Insert(wex, toolStatus) = True Then
                    Else
                        MessageBox.Show(wex.DatabaseError, MsgBoxTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Return
                    End If
                End If
            Else
                ' The sums cover every ordinary line before a total line among the children of e.
                ' A skipped "No" total line adds nothing.
                dTotalAmt += Val(fSignAmount_CSV(r.Cells(C_GCOL.Col_D).Value)) ''*** total Amt. + -
                dTotalAmtPY += Val(fSignAmount_CSV(r.Cells(C_GCOL.Col_K).Value)) ''*** total Amt. PY  + -
            End If
        Next
    End Sub

End Class
