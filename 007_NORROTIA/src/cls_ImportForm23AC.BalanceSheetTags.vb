Partial Public Class cls_ImportForm23AC

    ''' <summary>
    ''' Writes balance-sheet amounts into the FinancialTag_BLL object clsFT for the current year
    ''' FYearCur and the previous year FYearPre, then passes the collected data to Insert in a
    ''' single call. Every tag follows the same pattern: GetTagDataRecordId finds existing record
    ''' ids, and AddfinTag resubmits each one with FlagN1 = 1. ID is then reset to 0, and the new
    ''' amount, year and element name are submitted. Per-element amounts come straight from rows of
    ''' the BP table. Subtotal tags are built afterwards from ReplacetextValueX results, and the set
    ''' of tags depends on fType and on whether FYearCur is 2008 or later. One Data_finTag instance
    ''' is reused for every call, so the fields assigned before each AddfinTag decide what that call
    ''' carries.
    ''' </summary>
    Private Sub call_171_34(ByVal fType As String)
        Dim rdataResult As Object
        ' The same instance receives every flag call, every new-record call and the final Insert,
        ' so everything added below reaches that one Insert together.
        Dim clsFT As New W23ACBLL.FinancialTag_BLL
        Dim arrRecords As ArrayList
        Dim rowData() As DataRow
        ' Both checks guard the whole method: with no result set or no BP table, nothing is
        ' flagged or added and Insert is never called.
        If dtResult IsNot Nothing Then
            If dtResult.Tables("BP") IsNot Nothing Then

                ' Select keeps only rows whose 908029 value is not 0 and orders them by 906850. A
                ' row with 0 in 908029 therefore writes neither a current-year nor a previous-year
                ' record, even if its 908042 value is not zero.
                rowData = dtResult.Tables("BP").Select("908029<>0", "906850")

                ' Each selected row yields two new records keyed by its 906850 value: one for
                ' FYearCur built from 908029, and one for FYearPre built from 908042.
                For Each row In rowData

                    ' Current-year lookups always pass 2 as the third argument, while
                    ' previous-year lookups pass FYearPreNumber. When the returned list is empty,
                    ' the flag loop runs zero times and only the new record is added.
                    arrRecords = GetTagDataRecordId(row("906850"), FYearCur, 2)
                    For idxRecord As Integer = 0 To arrRecords.Count - 1
                        ' Only ID and FlagN1 are assigned before each flag call, so the other
                        ' Data_finTag fields keep the values set before the previous AddfinTag.
                        clsFT.Data_finTag.ID = arrRecords(idxRecord)
                        clsFT.Data_finTag.FlagN1 = 1
                        clsFT.AddfinTag()
                    Next
                    ' Resetting ID to 0 separates the new record from the flagged ones; without
                    ' it, the new amount would carry the id of the last record flagged.
                    clsFT.Data_finTag.ID = 0
                    ' Val reads the leading numeric part of whatever ReplacetextValueX returns and
                    ' yields 0 when there is none. A result of "1500" stores 1500, "1500abc" also
                    ' stores 1500, and a non-numeric result stores 0.
                    clsFT.Data_finTag.Amount = Val(ReplacetextValueX(Convert.ToString(row("908029"))))
                    clsFT.Data_finTag.FYear = FYearCur
                    clsFT.Data_finTag.ElementName = row("906850")
                    clsFT.AddfinTag()


                    ' Previous-year records are looked up by FYearPre and FYearPreNumber rather
                    ' than by FYearCur and 2, so this flag loop works on its own list of ids.
                    arrRecords = GetTagDataRecordId(row("906850"), FYearPre, FYearPreNumber)
                    For idxRecord As Integer = 0 To arrRecords.Count - 1
                        clsFT.Data_finTag.ID = arrRecords(idxRecord)
                        clsFT.Data_finTag.FlagN1 = 1
                        clsFT.AddfinTag()
                    Next
                    clsFT.Data_finTag.ID = 0
                    ' The previous-year amount comes from column 908042 of the same row and goes
                    ' through the same ReplacetextValueX and Val steps as the current-year amount.
                    clsFT.Data_finTag.Amount = Val(ReplacetextValueX(Convert.ToString(row("908042"))))
                    clsFT.Data_finTag.FYear = FYearPre
                    clsFT.Data_finTag.ElementName = row("906850")
                    ' FlagN2 is given FYearPreNumber, the same value passed to the previous-year
                    ' lookup above.
                    clsFT.Data_finTag.FlagN2 = FYearPreNumber
                    clsFT.AddfinTag()


                Next

                ' fType "2" selects the BP2/BP2a/BP2b/BP3/BP4 family of subtotals; any other value
                ' falls through to the Else branch, which builds BP1-based subtotals.
                If fType = "2" Then
                    ' The 2008 test looks only at FYearCur, so the previous-year subtotals follow
                    ' the current year's side of the threshold. For example, FYearCur 2008 with
                    ' FYearPre 2007 uses the 2008-and-later formulas for both years.
                    If FYearCur >= 2008 Then

                        ' Each subtotal repeats the per-row pattern: flag the existing ids, reset
                        ' ID, then add the computed amount under a fixed element name instead of a
                        ' 906850 value.
                        arrRecords = GetTagDataRecordId("BP2", FYearCur, 2)
                        For idxRecord As Integer = 0 To arrRecords.Count - 1
                            clsFT.Data_finTag.ID = arrRecords(idxRecord)
                            clsFT.Data_finTag.FlagN1 = 1
                            clsFT.AddfinTag()
                        Next
                        clsFT.Data_finTag.ID = 0
                        ' The whole code string goes to ReplacetextValueX in one call and Val is
                        ' applied once to its result. Later tags instead add several separately
                        ' converted parts.
                        clsFT.Data_finTag.Amount = Val(ReplacetextValueX("918036u918038u918040u918042u918044u918046u918048u918050"))
                        clsFT.Data_finTag.FYear = FYearCur
                        clsFT.Data_finTag.ElementName = "BP2"
                        clsFT.AddfinTag()


                        ' The previous-year BP2 lookup uses FYearPreNumber, matching the FlagN2
                        ' value set on the new record below.
                        arrRecords = GetTagDataRecordId("BP2", FYearPre, FYearPreNumber)
                        For idxRecord As Integer = 0 To arrRecords.Count - 1
                            clsFT.Data_finTag.ID = arrRecords(idxRecord)
                            clsFT.Data_finTag.FlagN1 = 1
                            clsFT.AddfinTag()
                        Next
                        clsFT.Data_finTag.ID = 0
                        ' The previous-year amount adds a second ReplacetextValueX term built from
                        ' 922-prefixed codes that the current-year BP2 has no counterpart for. If
                        ' the two terms return "400" and "150", Amount is 550.
                        clsFT.Data_finTag.Amount = Val(ReplacetextValueX("918037u918039u918041u918043u918045u918047u918049u918051")) + Val(ReplacetextValueX("922004u922006u922008u922010u922012u922014u922016u922018"))
                        clsFT.Data_finTag.FYear = FYearPre
                        clsFT.Data_finTag.ElementName = "BP2"
                        clsFT.Data_finTag.FlagN2 = FYearPreNumber
                        clsFT.AddfinTag()


                        ' BP2a is flagged and added only for form type 2 from 2008 on, so earlier
                        ' years leave any existing BP2a records untouched.
                        arrRecords = GetTagDataRecordId("BP2a", FYearCur, 2)
                        For idxRecord As Integer = 0 To arrRecords.Count - 1
                            clsFT.Data_finTag.ID = arrRecords(idxRecord)
                            clsFT.Data_finTag.FlagN1 = 1
                            clsFT.AddfinTag()
                        Next
                        clsFT.Data_finTag.ID = 0
                        ' Three separately converted parts are added as Doubles. A part that
                        ' converts to 0 simply drops out, so parts returning "120", "" and "30"
                        ' give 150.
                        clsFT.Data_finTag.Amount = Val(ReplacetextValueX("918052u918054u918056u918058u918060u918062u918064u918066")) + Val(ReplacetextValueX("918068u918070u918072u918074u918076u918078u918080u918082")) + Val(ReplacetextValueX("918084u918086u918088u918090u918092u918094u918096u918098"))
                        clsFT.Data_finTag.FYear = FYearCur
                        clsFT.Data_finTag.ElementName = "BP2a"
                        clsFT.AddfinTag()


                        arrRecords = GetTagDataRecordId("BP2a", FYearPre, FYearPreNumber)
                        For idxRecord As Integer = 0 To arrRecords.Count - 1
                            clsFT.Data_finTag.ID = arrRecords(idxRecord)
                            clsFT.Data_finTag.FlagN1 = 1
                            clsFT.AddfinTag()
                        Next
                        clsFT.Data_finTag.ID = 0
                        ' As with BP2, the previous-year sum has one more part than the
                        ' current-year sum, again drawn from 922-prefixed codes.
                        clsFT.Data_finTag.Amount = Val(ReplacetextValueX("918053u918055u918057u918059u918061u918063u918065u918067")) + Val(ReplacetextValueX("918069u918071u918073u918075u918077u918079u918081u918083")) + Val(ReplacetextValueX("918085u918087u918089u918091u918093u918095u918097u918099")) + Val(ReplacetextValueX("922020u922022u922024u922026u922028u922030u922032u922034"))
                        clsFT.Data_finTag.FYear = FYearPre
                        clsFT.Data_finTag.ElementName = "BP2a"
                        clsFT.Data_finTag.FlagN2 = FYearPreNumber
                        clsFT.AddfinTag()


                        ' BP2b follows the same flag-then-add order as BP2a, and its previous-year
                        ' record is written right after its current-year one.
                        arrRecords = GetTagDataRecordId("BP2b", FYearCur, 2)
                        For idxRecord As Integer = 0 To arrRecords.Count - 1
                            clsFT.Data_finTag.ID = arrRecords(idxRecord)
                            clsFT.Data_finTag.FlagN1 = 1
                            clsFT.AddfinTag()
                        Next
                        clsFT.Data_finTag.ID = 0
                        ' Four parts are converted and summed separately, so each code string's
                        ' ReplacetextValueX result affects the total only through its own Val.
                        clsFT.Data_finTag.Amount = Val(ReplacetextValueX("918100u918102u918104u918106u918108u918110u918112u918114u918116")) + Val(ReplacetextValueX("918118u918120u918122u918124u918126u918128u918130u918132")) + Val(ReplacetextValueX("918134u918136u918138u918140u918142u918144u918146u918148")) + Val(ReplacetextValueX("918150u918152u918154u918156u918158u918160u918162u918164"))
                        clsFT.Data_finTag.FYear = FYearCur
                        clsFT.Data_finTag.ElementName = "BP2b"
                        clsFT.AddfinTag()


                        arrRecords = GetTagDataRecordId("BP2b", FYearPre, FYearPreNumber)
                        For idxRecord As Integer = 0 To arrRecords.Count - 1
                            clsFT.Data_finTag.ID = arrRecords(idxRecord)
                            clsFT.Data_finTag.FlagN1 = 1
                            clsFT.AddfinTag()
                        Next
                        clsFT.Data_finTag.ID = 0
                        ' Five parts: four previous-year groups that mirror the current-year BP2b
                        ' parts, plus a 922-prefixed group.
                        clsFT.Data_finTag.Amount = Val(ReplacetextValueX("918101u918103u918105u918107u918109u918111u918113u918115")) + Val(ReplacetextValueX("918117u918119u918121u918123u918125u918127u918129u918131")) + Val(ReplacetextValueX("918133u918135u918137u918139u918141u918143u918145u918147")) + Val(ReplacetextValueX("918149u918151u918153u918155u918157u918159u918161u918163")) + Val(ReplacetextValueX("922036u922038u922040u922042u922044u922046u922048u922050"))
                        clsFT.Data_finTag.FYear = FYearPre
                        clsFT.Data_finTag.ElementName = "BP2b"
                        clsFT.Data_finTag.FlagN2 = FYearPreNumber
                        clsFT.AddfinTag()


                        ' BP3 is the last subtotal but one in this branch; its codes run from
                        ' 918196 upward, past the BP2b ranges.
                        arrRecords = GetTagDataRecordId("BP3", FYearCur, 2)
                        For idxRecord As Integer = 0 To arrRecords.Count - 1
                            clsFT.Data_finTag.ID = arrRecords(idxRecord)
                            clsFT.Data_finTag.FlagN1 = 1
                            clsFT.AddfinTag()
                        Next
                        clsFT.Data_finTag.ID = 0
                        ' A part may hold a single code, as with 918204; it goes through
                        ' ReplacetextValueX and Val like the multi-code strings. Parts returning
                        ' "10", "20" and "30" give 60.
                        clsFT.Data_finTag.Amount = Val(ReplacetextValueX("918196u918198u918200u918202")) + Val(ReplacetextValueX("918204")) + Val(ReplacetextValueX("918206u918208u918210u918212u918214"))
                        clsFT.Data_finTag.FYear = FYearCur
                        clsFT.Data_finTag.ElementName = "BP3"
                        clsFT.AddfinTag()


                        arrRecords = GetTagDataRecordId("BP3", FYearPre, FYearPreNumber)
                        For idxRecord As Integer = 0 To arrRecords.Count - 1
                            clsFT.Data_finTag.ID = arrRecords(idxRecord)
                            clsFT.Data_finTag.FlagN1 = 1
                            clsFT.AddfinTag()
                        Next
                        clsFT.Data_finTag.ID = 0
                        ' The previous-year BP3 adds 922-prefixed codes as a fourth part on top of
                        ' the three parts that mirror the current-year ones.
                        clsFT.Data_finTag.Amount = Val(ReplacetextValueX("918197u918199u918201u918203")) + Val(ReplacetextValueX("918205")) + Val(ReplacetextValueX("918207u918209u918211u918213u918215")) + Val(ReplacetextValueX("922060u922062u922064u922066u922068"))
                        clsFT.Data_finTag.FYear = FYearPre
                        clsFT.Data_finTag.ElementName = "BP3"
                        clsFT.Data_finTag.FlagN2 = FYearPreNumber
                        clsFT.AddfinTag()


                        ' BP4 closes this branch's subtotals; the Insert call after the branch
                        ' then receives all five tag pairs.
                        arrRecords = GetTagDataRecordId("BP4", FYearCur, 2)
                        For idxRecord As Integer = 0 To arrRecords.Count - 1
                            clsFT.Data_finTag.ID = arrRecords(idxRecord)
                            clsFT.Data_finTag.FlagN1 = 1
                            clsFT.AddfinTag()
                        Next
                        clsFT.Data_finTag.ID = 0
                        ' The current-year BP4 sums three parts, two of which are single codes.
                        clsFT.Data_finTag.Amount = Val(ReplacetextValueX("918241u918243u918245")) + Val(ReplacetextValueX("918247")) + Val(ReplacetextValueX("918249"))
                        clsFT.Data_finTag.FYear = FYearCur
                        clsFT.Data_finTag.ElementName = "BP4"
                        clsFT.AddfinTag()


                        arrRecords = GetTagDataRecordId("BP4", FYearPre, FYearPreNumber)
                        For idxRecord As Integer = 0 To arrRecords.Count - 1
                            clsFT.Data_finTag.ID = arrRecords(idxRecord)
                            clsFT.Data_finTag.FlagN1 = 1
                            clsFT.AddfinTag()
                        Next
                        clsFT.Data_finTag.ID = 0
                        ' The previous-year BP4 adds the single code 922090 as a fourth part, so
                        ' parts returning "5", "0", "2" and "3" give 10.
                        clsFT.Data_finTag.Amount = Val(ReplacetextValueX("918242u918244u918246")) + Val(ReplacetextValueX("918248")) + Val(ReplacetextValueX("918250")) + Val(ReplacetextValueX("922090"))
                        clsFT.Data_finTag.FYear = FYearPre
                        clsFT.Data_finTag.ElementName = "BP4"
                        clsFT.Data_finTag.FlagN2 = FYearPreNumber
                        clsFT.AddfinTag()

                    Else

                        ' Before 2008, form type 2 produces only BP2, summing four single codes.
                        ' No BP2a, BP2b, BP3 or BP4 records are flagged or added.
                        arrRecords = GetTagDataRecordId("BP2", FYearCur, 2)
                        For idxRecord As Integer = 0 To arrRecords.Count - 1
                            clsFT.Data_finTag.ID = arrRecords(idxRecord)
                            clsFT.Data_finTag.FlagN1 = 1
                            clsFT.AddfinTag()
                        Next
                        clsFT.Data_finTag.ID = 0
                        ' Each code is converted on its own, so here the total is the sum of four
                        ' independent Val results.
                        clsFT.Data_finTag.Amount = Val(ReplacetextValueX("918036")) + Val(ReplacetextValueX("918038")) + Val(ReplacetextValueX("918040")) + Val(ReplacetextValueX("918044"))
                        clsFT.Data_finTag.FYear = FYearCur
                        clsFT.Data_finTag.ElementName = "BP2"
                        clsFT.AddfinTag()


                        arrRecords = GetTagDataRecordId("BP2", FYearPre, FYearPreNumber)
                        For idxRecord As Integer = 0 To arrRecords.Count - 1
                            clsFT.Data_finTag.ID = arrRecords(idxRecord)
                            clsFT.Data_finTag.FlagN1 = 1
                            clsFT.AddfinTag()
                        Next
                        clsFT.Data_finTag.ID = 0
                        ' The previous-year codes are the current-year ones plus one (918037 for
                        ' 918036, and so on), with no 922-prefixed part in this pre-2008 branch.
                        clsFT.Data_finTag.Amount = Val(ReplacetextValueX("918037")) + Val(ReplacetextValueX("918039")) + Val(ReplacetextValueX("918041")) + Val(ReplacetextValueX("918045"))
                        clsFT.Data_finTag.FYear = FYearPre
                        clsFT.Data_finTag.ElementName = "BP2"
                        clsFT.Data_finTag.FlagN2 = FYearPreNumber
                        clsFT.AddfinTag()

                    End If

                Else

                    ' For other form types, the 2008 split chooses between a four-tag set (BP1,
                    ' BP2, BP3a, BP4) and BP1 alone.
                    If FYearCur >= 2008 Then

                        ' BP1 is written first in this branch, before BP2, BP3a and BP4, and each
                        ' tag's current-year record precedes its previous-year record.
                        arrRecords = GetTagDataRecordId("BP1", FYearCur, 2)
                        For idxRecord As Integer = 0 To arrRecords.Count - 1
                            clsFT.Data_finTag.ID = arrRecords(idxRecord)
                            clsFT.Data_finTag.FlagN1 = 1
                            clsFT.AddfinTag()
                        Next
                        clsFT.Data_finTag.ID = 0
                        ' From 2008 on, the current-year BP1 is the sum of five single codes.
                        clsFT.Data_finTag.Amount = Val(ReplacetextValueX("918022")) + Val(ReplacetextValueX("918024")) + Val(ReplacetextValueX("918026")) + Val(ReplacetextValueX("918030")) + Val(ReplacetextValueX("918032"))
                        clsFT.Data_finTag.FYear = FYearCur
                        clsFT.Data_finTag.ElementName = "BP1"
                        clsFT.AddfinTag()


                        arrRecords = GetTagDataRecordId("BP1", FYearPre, FYearPreNumber)
                        For idxRecord As Integer = 0 To arrRecords.Count - 1
                            clsFT.Data_finTag.ID = arrRecords(idxRecord)
                            clsFT.Data_finTag.FlagN1 = 1
                            clsFT.AddfinTag()
                        Next
                        clsFT.Data_finTag.ID = 0
                        ' In this branch 920076 is added to the previous-year BP1 but not to the
                        ' current-year one; the pre-2008 branch below does the reverse.
                        clsFT.Data_finTag.Amount = Val(ReplacetextValueX("918023")) + Val(ReplacetextValueX("918025")) + Val(ReplacetextValueX("918027")) + Val(ReplacetextValueX("918031")) + Val(ReplacetextValueX("918033")) + Val(ReplacetextValueX("920076"))
                        clsFT.Data_finTag.FYear = FYearPre
                        clsFT.Data_finTag.ElementName = "BP1"
                        clsFT.Data_finTag.FlagN2 = FYearPreNumber
                        clsFT.AddfinTag()


                        arrRecords = GetTagDataRecordId("BP2", FYearCur, 2)
                        For idxRecord As Integer = 0 To arrRecords.Count - 1
                            clsFT.Data_finTag.ID = arrRecords(idxRecord)
                            clsFT.Data_finTag.FlagN1 = 1
                            clsFT.AddfinTag()
                        Next
                        clsFT.Data_finTag.ID = 0
                        ' The current-year BP2 here sums four 920-prefixed codes, while the
                        ' previous-year sum below uses three.
                        clsFT.Data_finTag.Amount = Val(ReplacetextValueX("920050")) + Val(ReplacetextValueX("920056")) + Val(ReplacetextValueX("920058")) + Val(ReplacetextValueX("920060"))
                        clsFT.Data_finTag.FYear = FYearCur
                        clsFT.Data_finTag.ElementName = "BP2"
                        clsFT.AddfinTag()


                        arrRecords = GetTagDataRecordId("BP2", FYearPre, FYearPreNumber)
                        For idxRecord As Integer = 0 To arrRecords.Count - 1
                            clsFT.Data_finTag.ID = arrRecords(idxRecord)
                            clsFT.Data_finTag.FlagN1 = 1
                            clsFT.AddfinTag()
                        Next
                        clsFT.Data_finTag.ID = 0
                        clsFT.Data_finTag.Amount = Val(ReplacetextValueX("920057")) + Val(ReplacetextValueX("920059")) + Val(ReplacetextValueX("920061"))
                        clsFT.Data_finTag.FYear = FYearPre
                        clsFT.Data_finTag.ElementName = "BP2"
                        clsFT.Data_finTag.FlagN2 = FYearPreNumber
                        clsFT.AddfinTag()


                        ' BP3a exists only in this branch; form type 2 never flags or adds it.
                        arrRecords = GetTagDataRecordId("BP3a", FYearCur, 2)
                        For idxRecord As Integer = 0 To arrRecords.Count - 1
                            clsFT.Data_finTag.ID = arrRecords(idxRecord)
                            clsFT.Data_finTag.FlagN1 = 1
                            clsFT.AddfinTag()
                        Next
                        clsFT.Data_finTag.ID = 0
                        ' Five single codes are converted and summed, so a missing or non-numeric
                        ' code contributes 0 rather than stopping the total.
                        clsFT.Data_finTag.Amount = Val(ReplacetextValueX("918039")) + Val(ReplacetextValueX("918043")) + Val(ReplacetextValueX("918047")) + Val(ReplacetextValueX("918051")) + Val(ReplacetextValueX("918059"))
                        clsFT.Data_finTag.FYear = FYearCur
                        clsFT.Data_finTag.ElementName = "BP3a"
                        clsFT.AddfinTag()


                        arrRecords = GetTagDataRecordId("BP3a", FYearPre, FYearPreNumber)
                        For idxRecord As Integer = 0 To arrRecords.Count - 1
                            clsFT.Data_finTag.ID = arrRecords(idxRecord)
                            clsFT.Data_finTag.FlagN1 = 1
                            clsFT.AddfinTag()
                        Next
                        clsFT.Data_finTag.ID = 0
                        clsFT.Data_finTag.Amount = Val(ReplacetextValueX("918041")) + Val(ReplacetextValueX("918045")) + Val(ReplacetextValueX("918049")) + Val(ReplacetextValueX("918053")) + Val(ReplacetextValueX("918061"))
                        clsFT.Data_finTag.FYear = FYearPre
                        clsFT.Data_finTag.ElementName = "BP3a"
                        clsFT.Data_finTag.FlagN2 = FYearPreNumber
                        clsFT.AddfinTag()


                        ' BP4 appears in both form-type branches from 2008 on, but each branch
                        ' builds it from a different set of codes.
                        arrRecords = GetTagDataRecordId("BP4", FYearCur, 2)
                        For idxRecord As Integer = 0 To arrRecords.Count - 1
                            clsFT.Data_finTag.ID = arrRecords(idxRecord)
                            clsFT.Data_finTag.FlagN1 = 1
                            clsFT.AddfinTag()
                        Next
                        clsFT.Data_finTag.ID = 0
                        clsFT.Data_finTag.Amount = Val(ReplacetextValueX("918055")) + Val(ReplacetextValueX("918057")) + Val(ReplacetextValueX("918059")) + Val(ReplacetextValueX("918063"))
                        clsFT.Data_finTag.FYear = FYearCur
                        clsFT.Data_finTag.ElementName = "BP4"
                        clsFT.AddfinTag()


                        arrRecords = GetTagDataRecordId("BP4", FYearPre, FYearPreNumber)
                        For idxRecord As Integer = 0 To arrRecords.Count - 1
                            clsFT.Data_finTag.ID = arrRecords(idxRecord)
                            clsFT.Data_finTag.FlagN1 = 1
                            clsFT.AddfinTag()
                        Next
                        clsFT.Data_finTag.ID = 0
                        ' Like the other previous-year sums, this one is computed only from
                        ' ReplacetextValueX results and not from the BP table rows.
                        clsFT.Data_finTag.Amount = Val(ReplacetextValueX("918056")) + Val(ReplacetextValueX("918058")) + Val(ReplacetextValueX("918060")) + Val(ReplacetextValueX("918064"))
                        clsFT.Data_finTag.FYear = FYearPre
                        clsFT.Data_finTag.ElementName = "BP4"
                        clsFT.Data_finTag.FlagN2 = FYearPreNumber
                        clsFT.AddfinTag()

                    Else

                        ' Before 2008, other form types produce only BP1, so no BP2, BP3a or BP4
                        ' records are flagged or added.
                        arrRecords = GetTagDataRecordId("BP1", FYearCur, 2)
                        For idxRecord As Integer = 0 To arrRecords.Count - 1
                            clsFT.Data_finTag.ID = arrRecords(idxRecord)
                            clsFT.Data_finTag.FlagN1 = 1
                            clsFT.AddfinTag()
                        Next
                        clsFT.Data_finTag.ID = 0
                        ' Here 920076 is part of the current-year BP1, giving six parts.
                        clsFT.Data_finTag.Amount = Val(ReplacetextValueX("918022")) + Val(ReplacetextValueX("918024")) + Val(ReplacetextValueX("918026")) + Val(ReplacetextValueX("918030")) + Val(ReplacetextValueX("918032")) + Val(ReplacetextValueX("920076"))
                        clsFT.Data_finTag.FYear = FYearCur
                        clsFT.Data_finTag.ElementName = "BP1"
                        clsFT.AddfinTag()


                        arrRecords = GetTagDataRecordId("BP1", FYearPre, FYearPreNumber)
                        For idxRecord As Integer = 0 To arrRecords.Count - 1
                            clsFT.Data_finTag.ID = arrRecords(idxRecord)
                            clsFT.Data_finTag.FlagN1 = 1
                            clsFT.AddfinTag()
                        Next
                        clsFT.Data_finTag.ID = 0
                        ' The previous-year BP1 in this branch uses only the five 918-prefixed
                        ' codes.
                        clsFT.Data_finTag.Amount = Val(ReplacetextValueX("918023")) + Val(ReplacetextValueX("918025")) + Val(ReplacetextValueX("918027")) + Val(ReplacetextValueX("918031")) + Val(ReplacetextValueX("918033"))
                        clsFT.Data_finTag.FYear = FYearPre
                        clsFT.Data_finTag.ElementName = "BP1"
                        clsFT.Data_finTag.FlagN2 = FYearPreNumber
                        clsFT.AddfinTag()

                    End If

                End If

                ' rdataResult is reassigned from getNewObject right before it is passed to Insert
                ' together with myRow.
                rdataResult = BrasatiaException.BrasatiaException.getNewObject()
                ' Insert runs once, after all flag and new-record calls. It is reached for every
                ' fType and year whenever the BP table exists, even when Select returned no rows
                ' and only subtotals were added.
                clsFT.Insert(rdataResult, myRow)

            End If
        End If
    End Sub

End Class
