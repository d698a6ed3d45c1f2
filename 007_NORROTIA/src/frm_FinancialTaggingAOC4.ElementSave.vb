Imports System.Drawing.Drawing2D

Imports W23ACBLL
Imports W23ACEntity
Imports WinHTMLEditorControl

Imports BrasatiaException

Imports AdvancedDataGridView
Imports FormResizer
Imports itextsharp.text
Imports itextsharp.text.pdf
Imports Brasatia.Web.WebUtil23AC

Partial Public Class frm_FinancialTaggingAOC4
    Inherits System.Windows.Forms.Form

#Region "Custome"
    ''' <summary>
    ''' Two save routines walk the child rows of a tree-grid node in order. Ordinary rows add their
    ''' amounts into running current-year and previous-year totals. Each text-block row whose column
    ''' 1 contains ElementAOC is a save point: the routine writes the running totals into that row,
    ''' looks up the matching note rows in ds_AOC4 for both years, queues the row's two tag amounts
    ''' and any note-link updates on a new FinancialTag_BLL, and submits them through Insert within
    ''' Transaction. SaveElementAOC41_L acts on CYEAR rows, while SaveElementAOC41_P acts on PYEAR
    ''' rows and also reworks i and o when a running total disagrees with its note sum. ds_AOC4, the
    ''' two year fields and g_iFlagN1_AOC4 must be loaded before either routine runs.
    ''' </summary>
    Dim g_objException As BrasatiaException.BrasatiaException
    ''' <summary>
    ''' A new instance is created at every save point before that row's records are queued and
    ''' inserted.
    ''' </summary>
    Private finT As FinancialTag_BLL
    ''' <summary>
    ''' The current and previous year are used both in the note filters and as the FYear of the
    ''' saved tags.
    ''' </summary>
    Dim g_iFYear_L As Integer
    Dim g_iFYear_P As Integer
    ''' <summary>
    ''' Holds the note rows that are searched with Select and summed with Compute. When it is
    ''' Nothing the lookups are skipped, but the tags are still saved.
    ''' </summary>
    Dim ds_AOC4 As DataSet
    ''' <summary>
    ''' Copied into FlagN2 of every previous-year tag record.
    ''' </summary>
    Dim g_iFlagN1_AOC4 As Integer

    ''' <summary>
    ''' Saves CYEAR rows. The values i, o, p and v are only combined into the FlagN1 values of the
    ''' note links and are never adjusted here.
    ''' </summary>
    Private Sub SaveElementAOC41_L(ByVal e As AdvancedDataGridView.TreeGridNode, ByVal i As Double, ByVal o As Double, ByVal p As Double, ByVal v As Double)

        Dim lbl As Boolean

        Dim iFlagN2_L As Integer = 0
        Dim iFlagN2_P As Integer = 0

        Dim dTotalNoteAmount_L As Double = 0
        Dim dTotalNoteAmount_P As Double = 0
        ' L and PTotal grow across the whole loop and are never reset. Each save point therefore
        ' receives the sum of every ordinary row above it, not only the rows since the previous
        ' save point.
        Dim L As Double = 0
        Dim PTotal As Double = 0

        For Each c As AdvancedDataGridView.TreeGridNode In e.Nodes


            ' Rows without ElementAOC in column 1 go to the Else branch and only feed the running
            ' totals. A tagged row that is not a CYEAR text block is neither totalled nor saved.
            If c.Cells(1).Value.Trim.Contains("ElementAOC") Then
                lbl = UCase(StringEnum.GetStringValue(StringEnum.toMyString(c.Cells(2).Value.Trim))) = "TEXTBLOCK"

                If lbl = True And UCase(StringEnum.GetStringValue(StringEnum.toMyString(c.Cells(3).Value.Trim))) = "CYEAR" Then

                    If Not ds_AOC4 Is Nothing Then
                        If Not ds_AOC4.Tables(TableNames_AOC4) Is Nothing Then

                            ' Any error in these lookups is swallowed, and the save below still
                            ' runs for this row.
                            Try
                                Dim aoc41 As DataRow()
                                ' Current-year notes are matched on the value taken from column 4
                                ' together with g_iFYear_L. The first match supplies the ID of the
                                ' note record to update.
                                aoc41 = ds_AOC4.Tables(TableNames_AOC4).Select("" & colFlagN1 & "='" & StringEnum.GetStringValue__(StringEnum.toMyString(c.Cells(4).Value.Trim)).ToString.Trim & "' and " & colFYear & "=" & g_iFYear_L)
                                If aoc41.Length > 0 Then
                                    dTotalNoteAmount_L = ToDecimal(ds_AOC4.Tables(TableNames_AOC4).Compute("SUM(" & colNoteAmount & ")", "" & colFlagN1 & "='" & StringEnum.GetStringValue__(StringEnum.toMyString(c.Cells(4).Value.Trim)).ToString.Trim & "' and " & colFYear & "=" & g_iFYear_L))
                                    iFlagN2_L = ToInt(aoc41(0)("ID"))
                                End If
                                ' Column 8 receives the current-year running total. For example,
                                ' ordinary rows of 100 and 250 above this row give 350.
                                c.Cells(8).Value = NoThouDS(L)

                                Dim aoc42 As DataRow()
                                ' Previous-year notes are matched on column 9 together with
                                ' g_iFYear_P, and column 10 receives the previous-year running
                                ' total.
                                aoc42 = ds_AOC4.Tables(TableNames_AOC4).Select("" & colFlagN1 & "='" & StringEnum.GetStringValue__(StringEnum.toMyString(c.Cells(9).Value.Trim)).ToString.Trim & "' and " & colFYear & "=" & g_iFYear_P)
                                If aoc42.Length > 0 Then
                                    dTotalNoteAmount_P = ToDecimal(ds_AOC4.Tables(TableNames_AOC4).Compute("SUM(" & colNoteAmount & ")", "" & colFlagN1 & "='" & StringEnum.GetStringValue__(StringEnum.toMyString(c.Cells(9).Value.Trim)).ToString.Trim & "' and " & colFYear & "=" & g_iFYear_P))
                                    iFlagN2_P = ToInt(aoc42(0)("ID"))
                                End If
                                c.Cells(10).Value = NoThouDS(PTotal)

                            Catch ex As Exception

                            End Try

                        End If

                    End If




                    finT = New FinancialTag_BLL


                    finT.Data_finTag.ID = (0)
                    ' The first record is the current-year amount from column 13, stored under the
                    ' element name in column 6 with ID 0.
                    finT.Data_finTag.Amount = ToDecimal(c.Cells(13).Value)
                    finT.Data_finTag.FYear = g_iFYear_L
                    finT.Data_finTag.ParentElementName = ""
                    finT.Data_finTag.AccountName = ""
                    finT.Data_finTag.RoleName = ""
                    finT.Data_finTag.ElementName = CStr(c.Cells(6).Value)


                    finT.AddfinTag()


                    ' The second record is the previous-year amount from column 17, stored under
                    ' the element name in column 14.
                    finT.Data_finTag.ID = (0)
                    finT.Data_finTag.Amount = ToDecimal(c.Cells(17).Value)
                    finT.Data_finTag.FYear = g_iFYear_P
                    finT.Data_finTag.ParentElementName = ""
                    finT.Data_finTag.AccountName = ""
                    finT.Data_finTag.RoleName = ""
                    finT.Data_finTag.ElementName = CStr(c.Cells(14).Value)
                    finT.Data_finTag.FlagN2 = g_iFlagN1_AOC4

                    finT.AddfinTag()


                    ' A note link is updated only when its lookup found a row, using that note's
                    ' ID. FlagN1 carries i + o for the current year and p + v for the previous
                    ' year.
                    If iFlagN2_L > 0 Then
                        finT.Data_finTag.ID = (iFlagN2_L)
                        finT.Data_finTag.FlagN1 = ToDecimal(i) + ToDecimal(o)

                        finT.AddfinTag()
                    End If
                    If iFlagN2_P > 0 Then
                        finT.Data_finTag.ID = (iFlagN2_P)
                        finT.Data_finTag.FlagN1 = ToDecimal(p) + ToDecimal(v)
                        finT.AddfinTag()

                    End If
                    g_objException = BrasatiaException.BrasatiaException.getNewObject
                    ' A failed Insert shows the database error and ends the routine, so later rows
                    ' in the node are not processed.
                    If Not (finT.Insert(g_objException, Transaction)) Then
                        System.Windows.Forms.MessageBox.Show(CStr(g_objException.DatabaseError), _APP_ERROR, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Exit Sub
                    End If

                End If

            Else

                ' Ordinary rows add column 5 into the current-year total and column 7 into the
                ' previous-year total. Val reads the leading number and gives 0 when there is
                ' none.
                L = L + Val(NoThouDS(c.Cells(5).Value))
                PTotal = PTotal + Val(NoThouDS(c.Cells(7).Value))
            End If
        Next

    End Sub

    ''' <summary>
    ''' Saves PYEAR rows in the same way as SaveElementAOC41_L. Before the note links are written,
    ''' it also reconciles each running total against its note sum.
    ''' </summary>
    Private Sub SaveElementAOC41_P(ByVal e As AdvancedDataGridView.TreeGridNode, ByVal i As Double, ByVal o As Double, ByVal p As Double, ByVal v As Double)

        Dim lbl As Boolean

        Dim iFlagN2_L As Integer = 0
        Dim iFlagN2_P As Integer = 0

        Dim dTotalNoteAmount_L As Double = 0
        Dim dTotalNoteAmount_P As Double = 0
        Dim L As Double = 0
        Dim PTotal As Double = 0

        For Each c As AdvancedDataGridView.TreeGridNode In e.Nodes


            If c.Cells(1).Value.Trim.Contains("ElementAOC") Then
                lbl = UCase(StringEnum.GetStringValue(StringEnum.toMyString(c.Cells(2).Value.Trim))) = "TEXTBLOCK"

                If lbl = True And UCase(StringEnum.GetStringValue(StringEnum.toMyString(c.Cells(3).Value.Trim))) = "PYEAR" Then

                    If Not ds_AOC4 Is Nothing Then
                        If Not ds_AOC4.Tables(TableNames_AOC4) Is Nothing Then

                            Try
                                Dim aoc41 As DataRow()
                                aoc41 = ds_AOC4.Tables(TableNames_AOC4).Select("" & colFlagN1 & "='" & StringEnum.GetStringValue__(StringEnum.toMyString(c.Cells(4).Value.Trim)).ToString.Trim & "' and " & colFYear & "=" & g_iFYear_L)
                                If aoc41.Length > 0 Then
                                    ' Unlike the CYEAR routine, this one keeps the note sum and
                                    ' checks it against the running total.
                                    dTotalNoteAmount_L = NoThouDS(ToDecimal(ds_AOC4.Tables(TableNames_AOC4).Compute("SUM(" & colNoteAmount & ")", "" & colFlagN1 & "='" & StringEnum.GetStringValue__(StringEnum.toMyString(c.Cells(4).Value.Trim)).ToString.Trim & "' and " & colFYear & "=" & g_iFYear_L)))
                                    c.Cells(8).Value = NoThouDS(L)
                                    iFlagN2_L = ToInt(aoc41(0)("ID"))
                                    ' If L differs from (note sum - p + i), i is reset to (i + p -
                                    ' note sum). Example: note sum 500, p 100 and i 50 give an
                                    ' expected 450; with L at 400, i becomes -350. Because i is a
                                    ' local copy, the new value carries into later save points of
                                    ' this loop.
                                    If L <> NoThouDS(dTotalNoteAmount_L - p + i) Then
                                        i = i + p - dTotalNoteAmount_L
                                    End If
                                Else
                                    c.Cells(8).Value = NoThouDS(L)
                                End If


                                Dim aoc42 As DataRow()
                                aoc42 = ds_AOC4.Tables(TableNames_AOC4).Select("" & colFlagN1 & "='" & StringEnum.GetStringValue__(StringEnum.toMyString(c.Cells(9).Value.Trim)).ToString.Trim & "' and " & colFYear & "=" & g_iFYear_P)
                                If aoc42.Length > 0 Then
                                    dTotalNoteAmount_P = NoThouDS(ToDecimal(ds_AOC4.Tables(TableNames_AOC4).Compute("SUM(" & colNoteAmount & ")", "" & colFlagN1 & "='" & StringEnum.GetStringValue__(StringEnum.toMyString(c.Cells(9).Value.Trim)).ToString.Trim & "' and " & colFYear & "=" & g_iFYear_P)))
                                    c.Cells(10).Value = NoThouDS(PTotal)
                                    iFlagN2_P = ToInt(aoc42(0)("ID"))
                                    ' The previous-year check works the same way using PTotal, v
                                    ' and o.
                                    If PTotal <> NoThouDS(dTotalNoteAmount_P - v + o) Then
                                        o = o + v - dTotalNoteAmount_P
                                    End If
                                Else
                                    c.Cells(10).Value = NoThouDS(PTotal)
                                End If

                            Catch ex As Exception

                            End Try

                        End If

                    End If




                    finT = New FinancialTag_BLL


                    finT.Data_finTag.ID = (0)
                    finT.Data_finTag.Amount = ToDecimal(c.Cells(13).Value)
                    finT.Data_finTag.FYear = g_iFYear_L
                    finT.Data_finTag.ParentElementName = ""
                    finT.Data_finTag.AccountName = ""
                    finT.Data_finTag.RoleName = ""
                    finT.Data_finTag.ElementName = CStr(c.Cells(6).Value)


                    finT.AddfinTag()


                    finT.Data_finTag.ID = (0)
                    finT.Data_finTag.Amount = ToDecimal(c.Cells(17).Value)
                    finT.Data_finTag.FYear = g_iFYear_P
                    finT.Data_finTag.ParentElementName = ""
                    finT.Data_finTag.AccountName = ""
                    finT.Data_finTag.RoleName = ""
                    finT.Data_finTag.ElementName = CStr(c.Cells(14).Value)
                    finT.Data_finTag.FlagN2 = g_iFlagN1_AOC4

                    finT.AddfinTag()


                    ' Here i and o may already hold the reconciled values from above, so the
                    ' current-year link stores their adjusted sum.
                    If iFlagN2_L > 0 Then
                        finT.Data_finTag.ID = (iFlagN2_L)
                        finT.Data_finTag.FlagN1 = ToDecimal(i) + ToDecimal(o)

                        finT.AddfinTag()
                    End If
                    If iFlagN2_P > 0 Then
                        finT.Data_finTag.ID = (iFlagN2_P)
                        finT.Data_finTag.FlagN1 = ToDecimal(p) + ToDecimal(v)
                        finT.AddfinTag()

                    End If
                    g_objException = BrasatiaException.BrasatiaException.getNewObject
                    ' As in the CYEAR routine, a failed Insert stops the loop after showing the
                    ' error.
                    If Not (finT.Insert(g_objException, Transaction)) Then
                        System.Windows.Forms.MessageBox.Show(CStr(g_objException.DatabaseError), _APP_ERROR, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Exit Sub
                    End If

                End If

            Else

                ' Totals are built the same way as in the CYEAR routine, so the order of rows in
                ' the node decides what each save point receives.
                L = L + Val(NoThouDS(c.Cells(5).Value))
                PTotal = PTotal + Val(NoThouDS(c.Cells(7).Value))
            End If
        Next

    End Sub
#End Region

End Class
