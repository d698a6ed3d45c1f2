Imports W23ACBLL
Imports BrasatiaException

Partial Public Class ClsImportXMLFormAoc4


#Region " Const Aoc1.4 :: ********************************************** "



    ''' <summary>
    ''' Rebuilds the stored tag amounts for one imported statement, for the current year and the
    ''' previous year, from the DataText table of ds_doc. Rows with DataID 0 are copied directly as
    ''' tags named by their StrText. Every other tag is a section total built by adding
    ''' GetTotalAmountSum (current year) or GetTotalAmountSumPrev (previous year) results over fixed
    ''' line keys, and ThisYear picks which keys: 2014 or later switches the ΕΔΟ to ΕΞΟ7 group to
    ''' lettered keys, and 2015 or later does the same for every tag from ΚΕΟ onward. Each tag goes
    ''' through the same four steps on one shared FinancialTag_BLL and its single Data_finTag
    ''' object: reset the existing current-year ids with FlagN1 0, add the new current-year amount
    ''' with ID 0, reset the previous-year ids for AccountPeriod with FlagN1 1, then add the
    ''' previous-year amount with FlagN2 set. Insert runs once at the end for _LocalTmpCompId, and
    ''' nothing here catches exceptions, so a failure in any helper stops the run before Insert.
    ''' </summary>
    Private Sub Insert_aoc4(ByVal aoc_id As String)

        ' One instance serves the whole method. Data_finTag is a single object whose fields are
        ' overwritten before each AddfinTag call. Any field a step does not assign keeps the value
        ' the previous call used, so the order of the assignments below decides what each record
        ' carries.
        Dim FinTagBll As New FinancialTag_BLL

        ' With no document, or no table named DataText, the method resets nothing, adds nothing
        ' and never reaches Insert. DataTableCollection returns Nothing for a table name it does
        ' not hold, which the inner test relies on.
        If ds_doc IsNot Nothing Then
            If ds_doc.Tables("DataText") IsNot Nothing Then

                Dim rowsTgl() As DataRow
                ' The filter compares DataID with the text '0', so only those rows are copied
                ' directly. Rows are sorted on the Year column in descending order, and Year is
                ' the same column read below as the current-year amount. Select returns an empty
                ' array when nothing matches; the loop is then skipped and only the section totals
                ' that follow are written.
                rowsTgl = ds_doc.Tables("DataText").Select("DataID='0'", "Year desc")

                ' Each direct row yields one current-year tag and one previous-year tag, both
                ' named by the row's StrText. They follow the same reset-then-add order used by
                ' every section total further down.
                For Each r As DataRow In rowsTgl


                    ' The current-year lookup passes the tag name and ThisYear only. The
                    ' previous-year lookup below also passes AccountPeriod. The list that comes
                    ' back holds the ids to reset and may be empty.
                    Dim listTagId = GetTagDataRecordId(GetDataValue(r("StrText")), ThisYear)
                    ' With Count 0 the upper bound is -1, so For 0 To -1 runs no passes and no
                    ' reset call is made for this tag.
                    For i As Int32 = 0 To listTagId.Count - 1
                        FinTagBll.Data_finTag.ID = listTagId.Item(i)
                        ' Only ID and FlagN1 change on each pass. Amount, FYear, ElementName and
                        ' FlagN2 still hold whatever the previous AddfinTag call used when each
                        ' existing id is passed back.
                        FinTagBll.Data_finTag.FlagN1 = 0
                        FinTagBll.AddfinTag()
                    Next

                    ' ID has to return to 0 after the loop, because the loop leaves ID holding the
                    ' last existing id it reset. Without this line the call below would receive
                    ' that existing id instead of 0.
                    FinTagBll.Data_finTag.ID = 0
                    ' The current-year figure goes CleanDataValue, then SetAmount, then Val. Val
                    ' reads only the leading numeric part of the text and gives 0 when there is
                    ' none, so a row with a non-numeric amount is stored as 0 rather than failing.
                    ' FlagN1 is not assigned here and keeps its last value.
                    FinTagBll.Data_finTag.Amount = Val(SetAmount(CleanDataValue(r("Year"))))
                    FinTagBll.Data_finTag.FYear = ThisYear
                    ' GetDataValue(r("StrText")) serves as both the lookup key above and the
                    ' stored ElementName, so the reset and the new record refer to the same tag
                    ' name.
                    FinTagBll.Data_finTag.ElementName = GetDataValue(r("StrText"))
                    ' Every field this new current-year record needs must be set before this call,
                    ' because Data_finTag is the only carrier between here and AddfinTag.
                    FinTagBll.AddfinTag()

                    ' AccountPeriod is the extra argument for previous-year lookups. The same
                    ' value is written to FlagN2 on the previous-year record added after this
                    ' loop.
                    listTagId = GetTagDataRecordId(GetDataValue(r("StrText")), PrevYear, AccountPeriod)
                    For i As Int32 = 0 To listTagId.Count - 1
                        FinTagBll.Data_finTag.ID = listTagId.Item(i)
                        ' Previous-year resets use FlagN1 1, while current-year resets use 0.
                        FinTagBll.Data_finTag.FlagN1 = 1
                        FinTagBll.AddfinTag()
                    Next

                    FinTagBll.Data_finTag.ID = 0
                    ' The previous-year amount comes from the YearPrev column through the same
                    ' CleanDataValue, SetAmount and Val chain. For example, if SetAmount returns
                    ' 2500 the stored Amount is 2500, and text with no leading digits gives 0.
                    FinTagBll.Data_finTag.Amount = Val(SetAmount(CleanDataValue(r("YearPrev"))))
                    FinTagBll.Data_finTag.FYear = PrevYear
                    FinTagBll.Data_finTag.ElementName = GetDataValue(r("StrText"))
                    ' FlagN2 is assigned only on previous-year records and nothing in this method
                    ' clears it. The next current-year record, whether for the following row or
                    ' the first section total, therefore still carries AccountPeriod in FlagN2.
                    FinTagBll.Data_finTag.FlagN2 = AccountPeriod
                    FinTagBll.AddfinTag()
                Next


                ' This test and the two 2015 tests below are independent. With ThisYear 2013 all
                ' three take their Else branches and the numbered keys. With 2014 this group uses
                ' the lettered b keys while the ΚΕΟ and ΜΚΟ groups still use numbered keys. With
                ' 2015 or later every group uses lettered keys.
                If ThisYear >= 2014 Then


                    '202
                    Dim listTagId = GetTagDataRecordId("ΕΔΟ", ThisYear)
                    ' The ΕΔΟ current-year reset runs before the new ΕΔΟ amount is added.
                    ' listTagId is declared fresh in each branch and is only reassigned for the
                    ' tags that follow within it.
                    For i As Int32 = 0 To listTagId.Count - 1
                        FinTagBll.Data_finTag.ID = listTagId.Item(i)
                        FinTagBll.Data_finTag.FlagN1 = 0
                        FinTagBll.AddfinTag()
                    Next

                    ' This resets ID after the loop, for the same reason as with the direct rows:
                    ' otherwise the last reset id would go with the new ΕΔΟ amount.
                    FinTagBll.Data_finTag.ID = 0
                    ' Each of the three lettered keys is converted on its own before adding. If
                    ' they come to 1200, 300 and 0, ΕΔΟ is 1500. A key whose text has no leading
                    ' number adds 0 and does not stop the sum.
                    FinTagBll.Data_finTag.Amount = Val(SetAmount(GetTotalAmountSum("b1.a"))) + Val(SetAmount(GetTotalAmountSum("b1.b"))) + Val(SetAmount(GetTotalAmountSum("b1.c")))
                    FinTagBll.Data_finTag.FYear = ThisYear
                    FinTagBll.Data_finTag.ElementName = "ΕΔΟ"
                    FinTagBll.AddfinTag()

                    ' Previous-year ΕΔΟ ids are fetched with AccountPeriod. At this point
                    ' Data_finTag still holds the current-year ΕΔΟ amount and FYear just added,
                    ' and those are the values each reset call receives alongside the new ID and
                    ' FlagN1.
                    listTagId = GetTagDataRecordId("ΕΔΟ", PrevYear, AccountPeriod)
                    ' If no previous-year record exists the loop is skipped, and FlagN1 then keeps
                    ' whatever value was last assigned when the previous-year ΕΔΟ record is added.
                    For i As Int32 = 0 To listTagId.Count - 1
                        FinTagBll.Data_finTag.ID = listTagId.Item(i)
                        FinTagBll.Data_finTag.FlagN1 = 1
                        FinTagBll.AddfinTag()
                    Next

                    FinTagBll.Data_finTag.ID = 0
                    ' GetTotalAmountSumPrev takes the same three keys as the current-year sum, so
                    ' both years of ΕΔΟ come from the same lines.
                    FinTagBll.Data_finTag.Amount = Val(SetAmount(GetTotalAmountSumPrev("b1.a"))) + Val(SetAmount(GetTotalAmountSumPrev("b1.b"))) + Val(SetAmount(GetTotalAmountSumPrev("b1.c")))
                    FinTagBll.Data_finTag.FYear = PrevYear
                    FinTagBll.Data_finTag.ElementName = "ΕΔΟ"
                    ' FlagN2 is set just before the add, so this previous-year ΕΔΟ record carries
                    ' the period. The value also stays on Data_finTag for the current-year ΕΞΟ
                    ' record written next.
                    FinTagBll.Data_finTag.FlagN2 = AccountPeriod
                    FinTagBll.AddfinTag()

                    '203
                    listTagId = GetTagDataRecordId("ΕΞΟ", ThisYear)
                    ' ΕΞΟ repeats the four steps. Its current-year reset calls receive Data_finTag
                    ' with the previous-year ΕΔΟ amount and FYear still in place, apart from ID
                    ' and FlagN1.
                    For i As Int32 = 0 To listTagId.Count - 1
                        FinTagBll.Data_finTag.ID = listTagId.Item(i)
                        FinTagBll.Data_finTag.FlagN1 = 0
                        FinTagBll.AddfinTag()
                    Next

                    FinTagBll.Data_finTag.ID = 0
                    ' ΕΞΟ in this layout adds four lettered keys, b2.a through b2.d, one more than
                    ' ΕΔΟ. For example, terms of 10, 20, 30 and 40 give 100.
                    FinTagBll.Data_finTag.Amount = Val(SetAmount(GetTotalAmountSum("b2.a"))) + Val(SetAmount(GetTotalAmountSum("b2.b"))) + Val(SetAmount(GetTotalAmountSum("b2.c"))) + Val(SetAmount(GetTotalAmountSum("b2.d")))
                    FinTagBll.Data_finTag.FYear = ThisYear
                    FinTagBll.Data_finTag.ElementName = "ΕΞΟ"
                    FinTagBll.AddfinTag()

                    listTagId = GetTagDataRecordId("ΕΞΟ", PrevYear, AccountPeriod)
                    ' Each previous-year ΕΞΟ id found for AccountPeriod is passed back with FlagN1
                    ' 1, the marker the current-year loop above does not use.
                    For i As Int32 = 0 To listTagId.Count - 1
                        FinTagBll.Data_finTag.ID = listTagId.Item(i)
                        FinTagBll.Data_finTag.FlagN1 = 1
                        FinTagBll.AddfinTag()
                    Next

                    FinTagBll.Data_finTag.ID = 0
                    ' The previous-year ΕΞΟ figure uses the same four b2 keys through
                    ' GetTotalAmountSumPrev, so the two years stay aligned line for line.
                    FinTagBll.Data_finTag.Amount = Val(SetAmount(GetTotalAmountSumPrev("b2.a"))) + Val(SetAmount(GetTotalAmountSumPrev("b2.b"))) + Val(SetAmount(GetTotalAmountSumPrev("b2.c"))) + Val(SetAmount(GetTotalAmountSumPrev("b2.d")))
                    FinTagBll.Data_finTag.FYear = PrevYear
                    FinTagBll.Data_finTag.ElementName = "ΕΞΟ"
                    FinTagBll.Data_finTag.FlagN2 = AccountPeriod
                    FinTagBll.AddfinTag()

                    '2031
                    listTagId = GetTagDataRecordId("ΕΞΟ5", ThisYear)
                    ' ΕΞΟ5 follows directly. Data_finTag still carries the previous-year ΕΞΟ
                    ' values, including FlagN2, when its current-year resets begin.
                    For i As Int32 = 0 To listTagId.Count - 1
                        FinTagBll.Data_finTag.ID = listTagId.Item(i)
                        FinTagBll.Data_finTag.FlagN1 = 0
                        FinTagBll.AddfinTag()
                    Next

                    FinTagBll.Data_finTag.ID = 0
                    ' In this layout ΕΞΟ5 is built from its own b3 keys rather than from keys
                    ' already counted in ΕΞΟ. The older layout below takes the opposite approach
                    ' and reuses ΕΞΟ keys.
                    FinTagBll.Data_finTag.Amount = Val(SetAmount(GetTotalAmountSum("b3.a"))) + Val(SetAmount(GetTotalAmountSum("b3.b"))) + Val(SetAmount(GetTotalAmountSum("b3.c")))
                    FinTagBll.Data_finTag.FYear = ThisYear
                    FinTagBll.Data_finTag.ElementName = "ΕΞΟ5"
                    FinTagBll.AddfinTag()

                    listTagId = GetTagDataRecordId("ΕΞΟ5", PrevYear, AccountPeriod)
                    For i As Int32 = 0 To listTagId.Count - 1
                        FinTagBll.Data_finTag.ID = listTagId.Item(i)
                        FinTagBll.Data_finTag.FlagN1 = 1
                        FinTagBll.AddfinTag()
                    Next

                    FinTagBll.Data_finTag.ID = 0
                    ' The previous-year ΕΞΟ5 sum uses the same three b3 keys as the current-year
                    ' one.
                    FinTagBll.Data_finTag.Amount = Val(SetAmount(GetTotalAmountSumPrev("b3.a"))) + Val(SetAmount(GetTotalAmountSumPrev("b3.b"))) + Val(SetAmount(GetTotalAmountSumPrev("b3.c")))
                    FinTagBll.Data_finTag.FYear = PrevYear
                    FinTagBll.Data_finTag.ElementName = "ΕΞΟ5"
                    FinTagBll.Data_finTag.FlagN2 = AccountPeriod
                    FinTagBll.AddfinTag()


                    '2032
                    listTagId = GetTagDataRecordId("ΕΞΟ7", ThisYear)
                    ' ΕΞΟ7 closes this group. Its reset and add steps mirror the tags above, with
                    ' ElementName "ΕΞΟ7" for both years.
                    For i As Int32 = 0 To listTagId.Count - 1
                        FinTagBll.Data_finTag.ID = listTagId.Item(i)
                        FinTagBll.Data_finTag.FlagN1 = 0
                        FinTagBll.AddfinTag()
                    Next

                    FinTagBll.Data_finTag.ID = 0
                    ' Current-year ΕΞΟ7 adds four b4 keys, a through d. With terms of 5, 0, 15 and
                    ' 30, the stored amount is 50.
                    FinTagBll.Data_finTag.Amount = Val(GetTotalAmountSum("b4.a")) + Val(GetTotalAmountSum("b4.b")) + Val(GetTotalAmountSum("b4.c")) + Val(GetTotalAmountSum("b4.d"))
                    FinTagBll.Data_finTag.FYear = ThisYear
                    FinTagBll.Data_finTag.ElementName = "ΕΞΟ7"
                    FinTagBll.AddfinTag()

                    listTagId = GetTagDataRecordId("ΕΞΟ7", PrevYear, AccountPeriod)
                    For i As Int32 = 0 To listTagId.Count - 1
                        FinTagBll.Data_finTag.ID = listTagId.Item(i)
                        FinTagBll.Data_finTag.FlagN1 = 1
                        FinTagBll.AddfinTag()
                    Next

                    FinTagBll.Data_finTag.ID = 0
                    ' The previous-year ΕΞΟ7 figure is taken over the same four b4 keys, using
                    ' GetTotalAmountSumPrev.
                    FinTagBll.Data_finTag.Amount = Val(GetTotalAmountSumPrev("b4.a")) + Val(GetTotalAmountSumPrev("b4.b")) + Val(GetTotalAmountSumPrev("b4.c")) + Val(GetTotalAmountSumPrev("b4.d"))
                    FinTagBll.Data_finTag.FYear = PrevYear
                    FinTagBll.Data_finTag.ElementName = "ΕΞΟ7"
                    FinTagBll.Data_finTag.FlagN2 = AccountPeriod
                    FinTagBll.AddfinTag()

                Else
                    '202
                    Dim listTagId = GetTagDataRecordId("ΕΔΟ", ThisYear)
                    ' The older layout writes the same four tags in the same order with identical
                    ' reset and add steps. Only the keys given to GetTotalAmountSum and
                    ' GetTotalAmountSumPrev differ, and they carry numbered suffixes.
                    For i As Int32 = 0 To listTagId.Count - 1
                        FinTagBll.Data_finTag.ID = listTagId.Item(i)
                        FinTagBll.Data_finTag.FlagN1 = 0
                        FinTagBll.AddfinTag()
                    Next

                    FinTagBll.Data_finTag.ID = 0
                    ' Before 2014, ΕΔΟ adds six numbered keys, EDO2 through EDO7, instead of three
                    ' lettered ones. For example, six lines of 100 each give 600.
                    FinTagBll.Data_finTag.Amount = Val(SetAmount(GetTotalAmountSum("EDO2"))) + Val(SetAmount(GetTotalAmountSum("EDO3"))) + Val(SetAmount(GetTotalAmountSum("EDO4"))) + Val(SetAmount(GetTotalAmountSum("EDO5"))) + Val(SetAmount(GetTotalAmountSum("EDO6"))) + Val(SetAmount(GetTotalAmountSum("EDO7")))
                    FinTagBll.Data_finTag.FYear = ThisYear
                    FinTagBll.Data_finTag.ElementName = "ΕΔΟ"
                    FinTagBll.AddfinTag()

                    listTagId = GetTagDataRecordId("ΕΔΟ", PrevYear, AccountPeriod)
                    For i As Int32 = 0 To listTagId.Count - 1
                        FinTagBll.Data_finTag.ID = listTagId.Item(i)
                        FinTagBll.Data_finTag.FlagN1 = 1
                        FinTagBll.AddfinTag()
                    Next

                    FinTagBll.Data_finTag.ID = 0
                    ' The previous-year ΕΔΟ figure repeats the six EDO keys in the same order
                    ' through GetTotalAmountSumPrev.
                    FinTagBll.Data_finTag.Amount = Val(SetAmount(GetTotalAmountSumPrev("EDO2"))) + Val(SetAmount(GetTotalAmountSumPrev("EDO3"))) + Val(SetAmount(GetTotalAmountSumPrev("EDO4"))) + Val(SetAmount(GetTotalAmountSumPrev("EDO5"))) + Val(SetAmount(GetTotalAmountSumPrev("EDO6"))) + Val(SetAmount(GetTotalAmountSumPrev("EDO7")))
                    FinTagBll.Data_finTag.FYear = PrevYear
                    FinTagBll.Data_finTag.ElementName = "ΕΔΟ"
                    FinTagBll.Data_finTag.FlagN2 = AccountPeriod
                    FinTagBll.AddfinTag()

                    '203
                    listTagId = GetTagDataRecordId("ΕΞΟ", ThisYear)
                    ' Current-year ΕΞΟ records are reset here. Their suffixes pick up at EXO8,
                    ' directly after EDO7, so the numbered keys in this branch run on without
                    ' gaps.
                    For i As Int32 = 0 To listTagId.Count - 1
                        FinTagBll.Data_finTag.ID = listTagId.Item(i)
                        FinTagBll.Data_finTag.FlagN1 = 0
                        FinTagBll.AddfinTag()
                    Next

                    FinTagBll.Data_finTag.ID = 0
                    ' The older ΕΞΟ spans eight keys, EXO8 through EXO15. With every term at 50 it
                    ' stores 400.
                    FinTagBll.Data_finTag.Amount = Val(SetAmount(GetTotalAmountSum("EXO8"))) + Val(SetAmount(GetTotalAmountSum("EXO9"))) + Val(SetAmount(GetTotalAmountSum("EXO10"))) + Val(SetAmount(GetTotalAmountSum("EXO11"))) + Val(SetAmount(GetTotalAmountSum("EXO12"))) + Val(SetAmount(GetTotalAmountSum("EXO13"))) + Val(SetAmount(GetTotalAmountSum("EXO14"))) + Val(SetAmount(GetTotalAmountSum("EXO15")))
                    FinTagBll.Data_finTag.FYear = ThisYear
                    FinTagBll.Data_finTag.ElementName = "ΕΞΟ"
                    FinTagBll.AddfinTag()

                    listTagId = GetTagDataRecordId("ΕΞΟ", PrevYear, AccountPeriod)
                    For i As Int32 = 0 To listTagId.Count - 1
                        FinTagBll.Data_finTag.ID = listTagId.Item(i)
                        FinTagBll.Data_finTag.FlagN1 = 1
                        FinTagBll.AddfinTag()
                    Next

                    FinTagBll.Data_finTag.ID = 0
                    ' The eight EXO keys are repeated for the previous year, so adding or removing
                    ' a key here means changing both sums.
                    FinTagBll.Data_finTag.Amount = Val(SetAmount(GetTotalAmountSumPrev("EXO8"))) + Val(SetAmount(GetTotalAmountSumPrev("EXO9"))) + Val(SetAmount(GetTotalAmountSumPrev("EXO10"))) + Val(SetAmount(GetTotalAmountSumPrev("EXO11"))) + Val(SetAmount(GetTotalAmountSumPrev("EXO12"))) + Val(SetAmount(GetTotalAmountSumPrev("EXO13"))) + Val(SetAmount(GetTotalAmountSumPrev("EXO14"))) + Val(SetAmount(GetTotalAmountSumPrev("EXO15")))
                    FinTagBll.Data_finTag.FYear = PrevYear
                    FinTagBll.Data_finTag.ElementName = "ΕΞΟ"
                    FinTagBll.Data_finTag.FlagN2 = AccountPeriod
                    FinTagBll.AddfinTag()


                    '2031
                    listTagId = GetTagDataRecordId("ΕΞΟ5", ThisYear)
                    ' The ΕΞΟ5 reset in this branch works exactly as in the lettered branch. Only
                    ' the amount source below differs.
                    For i As Int32 = 0 To listTagId.Count - 1
                        FinTagBll.Data_finTag.ID = listTagId.Item(i)
                        FinTagBll.Data_finTag.FlagN1 = 0
                        FinTagBll.AddfinTag()
                    Next

                    FinTagBll.Data_finTag.ID = 0
                    ' ΕΞΟ5 here reuses EXO10, EXO11 and EXO12, which are three of the eight keys
                    ' already summed into ΕΞΟ. A value on those lines therefore shows up in both
                    ' tags. For example, 70 on EXO11 counts once in ΕΞΟ and once in ΕΞΟ5.
                    FinTagBll.Data_finTag.Amount = Val(SetAmount(GetTotalAmountSum("EXO10"))) + Val(SetAmount(GetTotalAmountSum("EXO11"))) + Val(SetAmount(GetTotalAmountSum("EXO12")))
                    FinTagBll.Data_finTag.FYear = ThisYear
                    FinTagBll.Data_finTag.ElementName = "ΕΞΟ5"
                    FinTagBll.AddfinTag()

                    listTagId = GetTagDataRecordId("ΕΞΟ5", PrevYear, AccountPeriod)
                    For i As Int32 = 0 To listTagId.Count - 1
                        FinTagBll.Data_finTag.ID = listTagId.Item(i)
                        FinTagBll.Data_finTag.FlagN1 = 1
                        FinTagBll.AddfinTag()
                    Next

                    FinTagBll.Data_finTag.ID = 0
                    ' The previous-year ΕΞΟ5 figure covers the same three overlapping keys, EXO10
                    ' to EXO12.
                    FinTagBll.Data_finTag.Amount = Val(SetAmount(GetTotalAmountSumPrev("EXO10"))) + Val(SetAmount(GetTotalAmountSumPrev("EXO11"))) + Val(SetAmount(GetTotalAmountSumPrev("EXO12")))
                    FinTagBll.Data_finTag.FYear = PrevYear
                    FinTagBll.Data_finTag.ElementName = "ΕΞΟ5"
                    FinTagBll.Data_finTag.FlagN2 = AccountPeriod
                    FinTagBll.AddfinTag()


                    '2032
                    listTagId = GetTagDataRecordId("ΕΞΟ7", ThisYear)
                    ' The ΕΞΟ7 current-year reset is the last one of this group in the older
                    ' layout.
                    For i As Int32 = 0 To listTagId.Count - 1
                        FinTagBll.Data_finTag.ID = listTagId.Item(i)
                        FinTagBll.Data_finTag.FlagN1 = 0
                        FinTagBll.AddfinTag()
                    Next

                    FinTagBll.Data_finTag.ID = 0
                    ' ΕΞΟ7 takes EXO14 and EXO15, which ΕΞΟ also counts, plus EXO16 and EXO17,
                    ' which ΕΞΟ does not include.
                    FinTagBll.Data_finTag.Amount = Val(GetTotalAmountSum("EXO14")) + Val(GetTotalAmountSum("EXO15")) + Val(GetTotalAmountSum("EXO16")) + Val(GetTotalAmountSum("EXO17"))
                    FinTagBll.Data_finTag.FYear = ThisYear
                    FinTagBll.Data_finTag.ElementName = "ΕΞΟ7"
                    FinTagBll.AddfinTag()

                    listTagId = GetTagDataRecordId("ΕΞΟ7", PrevYear, AccountPeriod)
                    For i As Int32 = 0 To listTagId.Count - 1
                        FinTagBll.Data_finTag.ID = listTagId.Item(i)
                        FinTagBll.Data_finTag.FlagN1 = 1
                        FinTagBll.AddfinTag()
                    Next

                    FinTagBll.Data_finTag.ID = 0
                    ' The previous-year ΕΞΟ7 figure uses the same four keys, EXO14 to EXO17,
                    ' through GetTotalAmountSumPrev.
                    FinTagBll.Data_finTag.Amount = Val(GetTotalAmountSumPrev("EXO14")) + Val(GetTotalAmountSumPrev("EXO15")) + Val(GetTotalAmountSumPrev("EXO16")) + Val(GetTotalAmountSumPrev("EXO17"))
                    FinTagBll.Data_finTag.FYear = PrevYear
                    FinTagBll.Data_finTag.ElementName = "ΕΞΟ7"
                    FinTagBll.Data_finTag.FlagN2 = AccountPeriod
                    FinTagBll.AddfinTag()

                End If


                ' This test is separate from the 2014 one above. ThisYear 2014 lands in the Else
                ' branch here even though it took the lettered keys for ΕΔΟ to ΕΞΟ7, while 2015
                ' and later take this branch with the c keys.
                If ThisYear >= 2015 Then

                    '301
                    Dim listTagId = GetTagDataRecordId("ΚΕΟ", ThisYear)
                    ' ΚΕΟ opens this group. As with every tag, its existing current-year ids are
                    ' handed back with FlagN1 0 before the new figure goes in.
                    For i As Int32 = 0 To listTagId.Count - 1
                        FinTagBll.Data_finTag.ID = listTagId.Item(i)
                        FinTagBll.Data_finTag.FlagN1 = 0
                        FinTagBll.AddfinTag()
                    Next

                    FinTagBll.Data_finTag.ID = 0
                    ' ΚΕΟ from 2015 onward is the sum of six c1 keys, a through f. Each term is
                    ' converted on its own, so one non-numeric line adds only a 0 and the other
                    ' five still count.
                    FinTagBll.Data_finTag.Amount = Val(SetAmount(GetTotalAmountSum("c1.a"))) + Val(SetAmount(GetTotalAmountSum("c1.b"))) + Val(SetAmount(GetTotalAmountSum("c1.c"))) + Val(SetAmount(GetTotalAmountSum("c1.d"))) + Val(SetAmount(GetTotalAmountSum("c1.e"))) + Val(SetAmount(GetTotalAmountSum("c1.f")))
                    FinTagBll.Data_finTag.FYear = ThisYear
                    FinTagBll.Data_finTag.ElementName = "ΚΕΟ"
                    FinTagBll.AddfinTag()

                    ' The previous-year ΚΕΟ reset runs after the current-year record is added.
                    ' Apart from ID and FlagN1, the reset calls receive that record's Amount,
                    ' FYear and ElementName.
                    listTagId = GetTagDataRecordId("ΚΕΟ", PrevYear, AccountPeriod)
                    For i As Int32 = 0 To listTagId.Count - 1
                        FinTagBll.Data_finTag.ID = listTagId.Item(i)
                        FinTagBll.Data_finTag.FlagN1 = 1
                        FinTagBll.AddfinTag()
                    Next

                    FinTagBll.Data_finTag.ID = 0
                    ' The previous-year ΚΕΟ figure repeats the six c1 keys through
                    ' GetTotalAmountSumPrev.
                    FinTagBll.Data_finTag.Amount = Val(SetAmount(GetTotalAmountSumPrev("c1.a"))) + Val(SetAmount(GetTotalAmountSumPrev("c1.b"))) + Val(SetAmount(GetTotalAmountSumPrev("c1.c"))) + Val(SetAmount(GetTotalAmountSumPrev("c1.d"))) + Val(SetAmount(GetTotalAmountSumPrev("c1.e"))) + Val(SetAmount(GetTotalAmountSumPrev("c1.f")))
                    FinTagBll.Data_finTag.FYear = PrevYear
                    FinTagBll.Data_finTag.ElementName = "ΚΕΟ"
                    FinTagBll.Data_finTag.FlagN2 = AccountPeriod
                    FinTagBll.AddfinTag()

                    '302
                    listTagId = GetTagDataRecordId("ΕΚΟ", ThisYear)
                    ' ΕΚΟ follows ΚΕΟ with the same four steps. Its lookups are keyed on the tag
                    ' name and year only, with AccountPeriod added for the previous year.
                    For i As Int32 = 0 To listTagId.Count - 1
                        FinTagBll.Data_finTag.ID = listTagId.Item(i)
                        FinTagBll.Data_finTag.FlagN1 = 0
                        FinTagBll.AddfinTag()
                    Next

                    FinTagBll.Data_finTag.ID = 0
                    ' ΕΚΟ sums five c2 keys, a through e. If they come to 100, 0, 25, 0 and 75,
                    ' the amount is 200.
                    FinTagBll.Data_finTag.Amount = Val(SetAmount(GetTotalAmountSum("c2.a"))) + Val(SetAmount(GetTotalAmountSum("c2.b"))) + Val(SetAmount(GetTotalAmountSum("c2.c"))) + Val(SetAmount(GetTotalAmountSum("c2.d"))) + Val(SetAmount(GetTotalAmountSum("c2.e")))
                    FinTagBll.Data_finTag.FYear = ThisYear
                    FinTagBll.Data_finTag.ElementName = "ΕΚΟ"
                    FinTagBll.AddfinTag()

                    listTagId = GetTagDataRecordId("ΕΚΟ", PrevYear, AccountPeriod)
                    For i As Int32 = 0 To listTagId.Count - 1
                        FinTagBll.Data_finTag.ID = listTagId.Item(i)
                        FinTagBll.Data_finTag.FlagN1 = 1
                        FinTagBll.AddfinTag()
                    Next

                    FinTagBll.Data_finTag.ID = 0
                    ' For the previous year, ΕΚΟ uses the same five c2 keys.
                    FinTagBll.Data_finTag.Amount = Val(SetAmount(GetTotalAmountSumPrev("c2.a"))) + Val(SetAmount(GetTotalAmountSumPrev("c2.b"))) + Val(SetAmount(GetTotalAmountSumPrev("c2.c"))) + Val(SetAmount(GetTotalAmountSumPrev("c2.d"))) + Val(SetAmount(GetTotalAmountSumPrev("c2.e")))
                    FinTagBll.Data_finTag.FYear = PrevYear
                    FinTagBll.Data_finTag.ElementName = "ΕΚΟ"
                    FinTagBll.Data_finTag.FlagN2 = AccountPeriod
                    FinTagBll.AddfinTag()

                    '303
                    listTagId = GetTagDataRecordId("ΔΜΑΚΟ", ThisYear)
                    ' ΔΜΑΚΟ current-year ids are reset before its new total is written.
                    For i As Int32 = 0 To listTagId.Count - 1
                        FinTagBll.Data_finTag.ID = listTagId.Item(i)
                        FinTagBll.Data_finTag.FlagN1 = 0
                        FinTagBll.AddfinTag()
                    Next

                    FinTagBll.Data_finTag.ID = 0
                    ' The lettered ΔΜΑΚΟ total adds four c3 keys, while the older layout below
                    ' adds six numbered ones. The count of terms therefore depends on ThisYear.
                    FinTagBll.Data_finTag.Amount = Val(SetAmount(GetTotalAmountSum("c3.a"))) + Val(SetAmount(GetTotalAmountSum("c3.b"))) + Val(SetAmount(GetTotalAmountSum("c3.c"))) + Val(SetAmount(GetTotalAmountSum("c3.d")))
                    FinTagBll.Data_finTag.FYear = ThisYear
                    FinTagBll.Data_finTag.ElementName = "ΔΜΑΚΟ"
                    FinTagBll.AddfinTag()

                    listTagId = GetTagDataRecordId("ΔΜΑΚΟ", PrevYear, AccountPeriod)
                    For i As Int32 = 0 To listTagId.Count - 1
                        FinTagBll.Data_finTag.ID = listTagId.Item(i)
                        FinTagBll.Data_finTag.FlagN1 = 1
                        FinTagBll.AddfinTag()
                    Next

                    FinTagBll.Data_finTag.ID = 0
                    ' The previous-year ΔΜΑΚΟ sum uses the same four c3 keys.
                    FinTagBll.Data_finTag.Amount = Val(SetAmount(GetTotalAmountSumPrev("c3.a"))) + Val(SetAmount(GetTotalAmountSumPrev("c3.b"))) + Val(SetAmount(GetTotalAmountSumPrev("c3.c"))) + Val(SetAmount(GetTotalAmountSumPrev("c3.d")))
                    FinTagBll.Data_finTag.FYear = PrevYear
                    FinTagBll.Data_finTag.ElementName = "ΔΜΑΚΟ"
                    FinTagBll.Data_finTag.FlagN2 = AccountPeriod
                    FinTagBll.AddfinTag()

                    '304
                    listTagId = GetTagDataRecordId("ΚΕΠΑΥ", ThisYear)
                    ' ΚΕΠΑΥ goes through the same reset and add steps. FlagN2 on Data_finTag still
                    ' holds AccountPeriod from the ΔΜΑΚΟ previous-year record.
                    For i As Int32 = 0 To listTagId.Count - 1
                        FinTagBll.Data_finTag.ID = listTagId.Item(i)
                        FinTagBll.Data_finTag.FlagN1 = 0
                        FinTagBll.AddfinTag()
                    Next

                    FinTagBll.Data_finTag.ID = 0
                    ' ΚΕΠΑΥ adds four c4 keys, a through d. For example, 12, 8, 0 and 30 give 50.
                    FinTagBll.Data_finTag.Amount = Val(SetAmount(GetTotalAmountSum("c4.a"))) + Val(SetAmount(GetTotalAmountSum("c4.b"))) + Val(SetAmount(GetTotalAmountSum("c4.c"))) + Val(SetAmount(GetTotalAmountSum("c4.d")))
                    FinTagBll.Data_finTag.FYear = ThisYear
                    FinTagBll.Data_finTag.ElementName = "ΚΕΠΑΥ"
                    FinTagBll.AddfinTag()

                    listTagId = GetTagDataRecordId("ΚΕΠΑΥ", PrevYear, AccountPeriod)
                    For i As Int32 = 0 To listTagId.Count - 1
                        FinTagBll.Data_finTag.ID = listTagId.Item(i)
                        FinTagBll.Data_finTag.FlagN1 = 1
                        FinTagBll.AddfinTag()
                    Next

                    FinTagBll.Data_finTag.ID = 0
                    ' The previous-year ΚΕΠΑΥ figure uses the same c4 keys.
                    FinTagBll.Data_finTag.Amount = Val(SetAmount(GetTotalAmountSumPrev("c4.a"))) + Val(SetAmount(GetTotalAmountSumPrev("c4.b"))) + Val(SetAmount(GetTotalAmountSumPrev("c4.c"))) + Val(SetAmount(GetTotalAmountSumPrev("c4.d")))
                    FinTagBll.Data_finTag.FYear = PrevYear
                    FinTagBll.Data_finTag.ElementName = "ΚΕΠΑΥ"
                    FinTagBll.Data_finTag.FlagN2 = AccountPeriod
                    FinTagBll.AddfinTag()


                    '305
                    listTagId = GetTagDataRecordId("ΔΛΟΙΠΑ", ThisYear)
                    ' ΔΛΟΙΠΑ current-year ids get FlagN1 0 before the new amount is added.
                    For i As Int32 = 0 To listTagId.Count - 1
                        FinTagBll.Data_finTag.ID = listTagId.Item(i)
                        FinTagBll.Data_finTag.FlagN1 = 0
                        FinTagBll.AddfinTag()
                    Next

                    FinTagBll.Data_finTag.ID = 0
                    ' ΔΛΟΙΠΑ sums the three c5 keys, a to c, which is the same count of terms as
                    ' in the older layout.
                    FinTagBll.Data_finTag.Amount = Val(SetAmount(GetTotalAmountSum("c5.a"))) + Val(SetAmount(GetTotalAmountSum("c5.b"))) + Val(SetAmount(GetTotalAmountSum("c5.c")))
                    FinTagBll.Data_finTag.FYear = ThisYear
                    FinTagBll.Data_finTag.ElementName = "ΔΛΟΙΠΑ"
                    FinTagBll.AddfinTag()

                    listTagId = GetTagDataRecordId("ΔΛΟΙΠΑ", PrevYear, AccountPeriod)
                    For i As Int32 = 0 To listTagId.Count - 1
                        FinTagBll.Data_finTag.ID = listTagId.Item(i)
                        FinTagBll.Data_finTag.FlagN1 = 1
                        FinTagBll.AddfinTag()
                    Next

                    FinTagBll.Data_finTag.ID = 0
                    ' The previous-year ΔΛΟΙΠΑ total repeats the c5 keys through
                    ' GetTotalAmountSumPrev.
                    FinTagBll.Data_finTag.Amount = Val(SetAmount(GetTotalAmountSumPrev("c5.a"))) + Val(SetAmount(GetTotalAmountSumPrev("c5.b"))) + Val(SetAmount(GetTotalAmountSumPrev("c5.c")))
                    FinTagBll.Data_finTag.FYear = PrevYear
                    FinTagBll.Data_finTag.ElementName = "ΔΛΟΙΠΑ"
                    FinTagBll.Data_finTag.FlagN2 = AccountPeriod
                    FinTagBll.AddfinTag()

                    '306
                    listTagId = GetTagDataRecordId("ΚΕΑΔΕΚ", ThisYear)
                    ' The ΚΕΑΔΕΚ reset uses the same lookup form as the other tags: the name plus
                    ' ThisYear.
                    For i As Int32 = 0 To listTagId.Count - 1
                        FinTagBll.Data_finTag.ID = listTagId.Item(i)
                        FinTagBll.Data_finTag.FlagN1 = 0
                        FinTagBll.AddfinTag()
                    Next

                    FinTagBll.Data_finTag.ID = 0
                    ' ΚΕΑΔΕΚ adds five c6 keys. If only c6.c holds a number, for example 900, the
                    ' stored amount is 900 and the other four add 0.
                    FinTagBll.Data_finTag.Amount = Val(SetAmount(GetTotalAmountSum("c6.a"))) + Val(SetAmount(GetTotalAmountSum("c6.b"))) + Val(SetAmount(GetTotalAmountSum("c6.c"))) + Val(SetAmount(GetTotalAmountSum("c6.d"))) + Val(SetAmount(GetTotalAmountSum("c6.e")))
                    FinTagBll.Data_finTag.FYear = ThisYear
                    FinTagBll.Data_finTag.ElementName = "ΚΕΑΔΕΚ"
                    FinTagBll.AddfinTag()

                    listTagId = GetTagDataRecordId("ΚΕΑΔΕΚ", PrevYear, AccountPeriod)
                    For i As Int32 = 0 To listTagId.Count - 1
                        FinTagBll.Data_finTag.ID = listTagId.Item(i)
                        FinTagBll.Data_finTag.FlagN1 = 1
                        FinTagBll.AddfinTag()
                    Next

                    FinTagBll.Data_finTag.ID = 0
                    ' The previous-year ΚΕΑΔΕΚ figure uses the same five c6 keys.
                    FinTagBll.Data_finTag.Amount = Val(SetAmount(GetTotalAmountSumPrev("c6.a"))) + Val(SetAmount(GetTotalAmountSumPrev("c6.b"))) + Val(SetAmount(GetTotalAmountSumPrev("c6.c"))) + Val(SetAmount(GetTotalAmountSumPrev("c6.d"))) + Val(SetAmount(GetTotalAmountSumPrev("c6.e")))
                    FinTagBll.Data_finTag.FYear = PrevYear
                    FinTagBll.Data_finTag.ElementName = "ΚΕΑΔΕΚ"
                    FinTagBll.Data_finTag.FlagN2 = AccountPeriod
                    FinTagBll.AddfinTag()

                    '307
                    listTagId = GetTagDataRecordId("ΔΚΕΟ", ThisYear)
                    ' ΔΚΕΟ current-year resets come next, and ΔΚΕΟ is also written in both
                    ' layouts.
                    For i As Int32 = 0 To listTagId.Count - 1
                        FinTagBll.Data_finTag.ID = listTagId.Item(i)
                        FinTagBll.Data_finTag.FlagN1 = 0
                        FinTagBll.AddfinTag()
                    Next

                    FinTagBll.Data_finTag.ID = 0
                    ' ΔΚΕΟ is the sum of six c7 keys, a through f, matching the six numbered keys
                    ' the older layout uses for the same tag.
                    FinTagBll.Data_finTag.Amount = Val(SetAmount(GetTotalAmountSum("c7.a"))) + Val(SetAmount(GetTotalAmountSum("c7.b"))) + Val(SetAmount(GetTotalAmountSum("c7.c"))) + Val(SetAmount(GetTotalAmountSum("c7.d"))) + Val(SetAmount(GetTotalAmountSum("c7.e"))) + Val(SetAmount(GetTotalAmountSum("c7.f")))
                    FinTagBll.Data_finTag.FYear = ThisYear
                    FinTagBll.Data_finTag.ElementName = "ΔΚΕΟ"
                    FinTagBll.AddfinTag()

                    listTagId = GetTagDataRecordId("ΔΚΕΟ", PrevYear, AccountPeriod)
                    For i As Int32 = 0 To listTagId.Count - 1
                        FinTagBll.Data_finTag.ID = listTagId.Item(i)
                        FinTagBll.Data_finTag.FlagN1 = 1
                        FinTagBll.AddfinTag()
                    Next

                    FinTagBll.Data_finTag.ID = 0
                    ' The previous-year ΔΚΕΟ sum covers the same c7 keys.
                    FinTagBll.Data_finTag.Amount = Val(SetAmount(GetTotalAmountSumPrev("c7.a"))) + Val(SetAmount(GetTotalAmountSumPrev("c7.b"))) + Val(SetAmount(GetTotalAmountSumPrev("c7.c"))) + Val(SetAmount(GetTotalAmountSumPrev("c7.d"))) + Val(SetAmount(GetTotalAmountSumPrev("c7.e"))) + Val(SetAmount(GetTotalAmountSumPrev("c7.f")))
                    FinTagBll.Data_finTag.FYear = PrevYear
                    FinTagBll.Data_finTag.ElementName = "ΔΚΕΟ"
                    FinTagBll.Data_finTag.FlagN2 = AccountPeriod
                    FinTagBll.AddfinTag()

                    '308
                    listTagId = GetTagDataRecordId("ΔΛΑΔΕΚ", ThisYear)
                    ' The ΔΛΑΔΕΚ reset loop passes each found id with FlagN1 0.
                    For i As Int32 = 0 To listTagId.Count - 1
                        FinTagBll.Data_finTag.ID = listTagId.Item(i)
                        FinTagBll.Data_finTag.FlagN1 = 0
                        FinTagBll.AddfinTag()
                    Next

                    FinTagBll.Data_finTag.ID = 0
                    ' ΔΛΑΔΕΚ adds three c8 keys. For example, 40, 60 and 0 give 100.
                    FinTagBll.Data_finTag.Amount = Val(SetAmount(GetTotalAmountSum("c8.a"))) + Val(SetAmount(GetTotalAmountSum("c8.b"))) + Val(SetAmount(GetTotalAmountSum("c8.c")))
                    FinTagBll.Data_finTag.FYear = ThisYear
                    FinTagBll.Data_finTag.ElementName = "ΔΛΑΔΕΚ"
                    FinTagBll.AddfinTag()

                    listTagId = GetTagDataRecordId("ΔΛΑΔΕΚ", PrevYear, AccountPeriod)
                    For i As Int32 = 0 To listTagId.Count - 1
                        FinTagBll.Data_finTag.ID = listTagId.Item(i)
                        FinTagBll.Data_finTag.FlagN1 = 1
                        FinTagBll.AddfinTag()
                    Next

                    FinTagBll.Data_finTag.ID = 0
                    ' The previous-year ΔΛΑΔΕΚ figure uses the same c8 keys through
                    ' GetTotalAmountSumPrev.
                    FinTagBll.Data_finTag.Amount = Val(SetAmount(GetTotalAmountSumPrev("c8.a"))) + Val(SetAmount(GetTotalAmountSumPrev("c8.b"))) + Val(SetAmount(GetTotalAmountSumPrev("c8.c")))
                    FinTagBll.Data_finTag.FYear = PrevYear
                    FinTagBll.Data_finTag.ElementName = "ΔΛΑΔΕΚ"
                    FinTagBll.Data_finTag.FlagN2 = AccountPeriod
                    FinTagBll.AddfinTag()

                    '309
                    listTagId = GetTagDataRecordId("ΔΚΟΕΠΕ", ThisYear)
                    ' ΔΚΟΕΠΕ resets follow the same pattern, even though its amount comes from a
                    ' single key.
                    For i As Int32 = 0 To listTagId.Count - 1
                        FinTagBll.Data_finTag.ID = listTagId.Item(i)
                        FinTagBll.Data_finTag.FlagN1 = 0
                        FinTagBll.AddfinTag()
                    Next

                    FinTagBll.Data_finTag.ID = 0
                    ' ΔΚΟΕΠΕ takes only c9.a, so its amount is that one converted value, or 0 when
                    ' the text has no leading number.
                    FinTagBll.Data_finTag.Amount = Val(SetAmount(GetTotalAmountSum("c9.a")))
                    FinTagBll.Data_finTag.FYear = ThisYear
                    FinTagBll.Data_finTag.ElementName = "ΔΚΟΕΠΕ"
                    FinTagBll.AddfinTag()

                    listTagId = GetTagDataRecordId("ΔΚΟΕΠΕ", PrevYear, AccountPeriod)
                    For i As Int32 = 0 To listTagId.Count - 1
                        FinTagBll.Data_finTag.ID = listTagId.Item(i)
                        FinTagBll.Data_finTag.FlagN1 = 1
                        FinTagBll.AddfinTag()
                    Next

                    FinTagBll.Data_finTag.ID = 0
                    ' The previous-year ΔΚΟΕΠΕ figure is likewise the single c9.a value from
                    ' GetTotalAmountSumPrev.
                    FinTagBll.Data_finTag.Amount = Val(SetAmount(GetTotalAmountSumPrev("c9.a")))
                    FinTagBll.Data_finTag.FYear = PrevYear
                    FinTagBll.Data_finTag.ElementName = "ΔΚΟΕΠΕ"
                    FinTagBll.Data_finTag.FlagN2 = AccountPeriod
                    FinTagBll.AddfinTag()

                    '3010
                    listTagId = GetTagDataRecordId("ΚΑΠΙΟΕ", ThisYear)
                    ' ΚΑΠΙΟΕ current-year ids are reset before the new total is added.
                    For i As Int32 = 0 To listTagId.Count - 1
                        FinTagBll.Data_finTag.ID = listTagId.Item(i)
                        FinTagBll.Data_finTag.FlagN1 = 0
                        FinTagBll.AddfinTag()
                    Next

                    FinTagBll.Data_finTag.ID = 0
                    ' ΚΑΠΙΟΕ adds four c10 keys, a through d. The older layout also uses four,
                    ' ΚΑΠΙΟΕ58 to ΚΑΠΙΟΕ61.
                    FinTagBll.Data_finTag.Amount = Val(SetAmount(GetTotalAmountSum("c10.a"))) + Val(SetAmount(GetTotalAmountSum("c10.b"))) + Val(SetAmount(GetTotalAmountSum("c10.c"))) + Val(SetAmount(GetTotalAmountSum("c10.d")))
                    FinTagBll.Data_finTag.FYear = ThisYear
                    FinTagBll.Data_finTag.ElementName = "ΚΑΠΙΟΕ"
                    FinTagBll.AddfinTag()

                    listTagId = GetTagDataRecordId("ΚΑΠΙΟΕ", PrevYear, AccountPeriod)
                    For i As Int32 = 0 To listTagId.Count - 1
                        FinTagBll.Data_finTag.ID = listTagId.Item(i)
                        FinTagBll.Data_finTag.FlagN1 = 1
                        FinTagBll.AddfinTag()
                    Next

                    FinTagBll.Data_finTag.ID = 0
                    ' The previous-year ΚΑΠΙΟΕ sum uses the same c10 keys.
                    FinTagBll.Data_finTag.Amount = Val(SetAmount(GetTotalAmountSumPrev("c10.a"))) + Val(SetAmount(GetTotalAmountSumPrev("c10.b"))) + Val(SetAmount(GetTotalAmountSumPrev("c10.c"))) + Val(SetAmount(GetTotalAmountSumPrev("c10.d")))
                    FinTagBll.Data_finTag.FYear = PrevYear
                    FinTagBll.Data_finTag.ElementName = "ΚΑΠΙΟΕ"
                    FinTagBll.Data_finTag.FlagN2 = AccountPeriod
                    FinTagBll.AddfinTag()

                    '311
                    listTagId = GetTagDataRecordId("ΖΔΠ", ThisYear)
                    ' The ΖΔΠ reset uses the name and ThisYear for the current year.
                    For i As Int32 = 0 To listTagId.Count - 1
                        FinTagBll.Data_finTag.ID = listTagId.Item(i)
                        FinTagBll.Data_finTag.FlagN1 = 0
                        FinTagBll.AddfinTag()
                    Next

                    FinTagBll.Data_finTag.ID = 0
                    ' ΖΔΠ sums five c11 keys. With terms of 200, 50, 0, 0 and 10, it stores 260.
                    FinTagBll.Data_finTag.Amount = Val(SetAmount(GetTotalAmountSum("c11.a"))) + Val(SetAmount(GetTotalAmountSum("c11.b"))) + Val(SetAmount(GetTotalAmountSum("c11.c"))) + Val(SetAmount(GetTotalAmountSum("c11.d"))) + Val(SetAmount(GetTotalAmountSum("c11.e")))
                    FinTagBll.Data_finTag.FYear = ThisYear
                    FinTagBll.Data_finTag.ElementName = "ΖΔΠ"
                    FinTagBll.AddfinTag()

                    listTagId = GetTagDataRecordId("ΖΔΠ", PrevYear, AccountPeriod)
                    For i As Int32 = 0 To listTagId.Count - 1
                        FinTagBll.Data_finTag.ID = listTagId.Item(i)
                        FinTagBll.Data_finTag.FlagN1 = 1
                        FinTagBll.AddfinTag()
                    Next

                    FinTagBll.Data_finTag.ID = 0
                    ' The previous-year ΖΔΠ figure uses the same five c11 keys.
                    FinTagBll.Data_finTag.Amount = Val(SetAmount(GetTotalAmountSumPrev("c11.a"))) + Val(SetAmount(GetTotalAmountSumPrev("c11.b"))) + Val(SetAmount(GetTotalAmountSumPrev("c11.c"))) + Val(SetAmount(GetTotalAmountSumPrev("c11.d"))) + Val(SetAmount(GetTotalAmountSumPrev("c11.e")))
                    FinTagBll.Data_finTag.FYear = PrevYear
                    FinTagBll.Data_finTag.ElementName = "ΖΔΠ"
                    FinTagBll.Data_finTag.FlagN2 = AccountPeriod
                    FinTagBll.AddfinTag()

                    '3111
                    listTagId = GetTagDataRecordId("ΜΠΚΟΣΠ", ThisYear)
                    ' ΜΠΚΟΣΠ exists only in this branch. When ThisYear is before 2015, this method
                    ' neither resets nor writes it.
                    For i As Int32 = 0 To listTagId.Count - 1
                        FinTagBll.Data_finTag.ID = listTagId.Item(i)
                        FinTagBll.Data_finTag.FlagN1 = 0
                        FinTagBll.AddfinTag()
                    Next

                    FinTagBll.Data_finTag.ID = 0
                    ' ΜΠΚΟΣΠ takes the single key c12.a.
                    FinTagBll.Data_finTag.Amount = Val(SetAmount(GetTotalAmountSum("c12.a")))
                    FinTagBll.Data_finTag.FYear = ThisYear
                    FinTagBll.Data_finTag.ElementName = "ΜΠΚΟΣΠ"
                    FinTagBll.AddfinTag()

                    listTagId = GetTagDataRecordId("ΜΠΚΟΣΠ", PrevYear, AccountPeriod)
                    For i As Int32 = 0 To listTagId.Count - 1
                        FinTagBll.Data_finTag.ID = listTagId.Item(i)
                        FinTagBll.Data_finTag.FlagN1 = 1
                        FinTagBll.AddfinTag()
                    Next

                    FinTagBll.Data_finTag.ID = 0
                    ' The previous-year ΜΠΚΟΣΠ figure is the single c12.a value for the previous
                    ' year.
                    FinTagBll.Data_finTag.Amount = Val(SetAmount(GetTotalAmountSumPrev("c12.a")))
                    FinTagBll.Data_finTag.FYear = PrevYear
                    FinTagBll.Data_finTag.ElementName = "ΜΠΚΟΣΠ"
                    FinTagBll.Data_finTag.FlagN2 = AccountPeriod
                    FinTagBll.AddfinTag()

                    '312
                    listTagId = GetTagDataRecordId("ΑΑΝΔΠ", ThisYear)
                    ' ΑΑΝΔΠ current-year resets follow the same FlagN1 0 convention.
                    For i As Int32 = 0 To listTagId.Count - 1
                        FinTagBll.Data_finTag.ID = listTagId.Item(i)
                        FinTagBll.Data_finTag.FlagN1 = 0
                        FinTagBll.AddfinTag()
                    Next

                    FinTagBll.Data_finTag.ID = 0
                    ' ΑΑΝΔΠ adds five c13 keys, a through e. For example, five terms of 20 each
                    ' give 100.
                    FinTagBll.Data_finTag.Amount = Val(SetAmount(GetTotalAmountSum("c13.a"))) + Val(SetAmount(GetTotalAmountSum("c13.b"))) + Val(SetAmount(GetTotalAmountSum("c13.c"))) + Val(SetAmount(GetTotalAmountSum("c13.d"))) + Val(SetAmount(GetTotalAmountSum("c13.e")))
                    FinTagBll.Data_finTag.FYear = ThisYear
                    FinTagBll.Data_finTag.ElementName = "ΑΑΝΔΠ"
                    FinTagBll.AddfinTag()

                    listTagId = GetTagDataRecordId("ΑΑΝΔΠ", PrevYear, AccountPeriod)
                    For i As Int32 = 0 To listTagId.Count - 1
                        FinTagBll.Data_finTag.ID = listTagId.Item(i)
                        FinTagBll.Data_finTag.FlagN1 = 1
                        FinTagBll.AddfinTag()
                    Next

                    FinTagBll.Data_finTag.ID = 0
                    ' The previous-year ΑΑΝΔΠ figure repeats the five c13 keys through
                    ' GetTotalAmountSumPrev.
                    FinTagBll.Data_finTag.Amount = Val(SetAmount(GetTotalAmountSumPrev("c13.a"))) + Val(SetAmount(GetTotalAmountSumPrev("c13.b"))) + Val(SetAmount(GetTotalAmountSumPrev("c13.c"))) + Val(SetAmount(GetTotalAmountSumPrev("c13.d"))) + Val(SetAmount(GetTotalAmountSumPrev("c13.e")))
                    FinTagBll.Data_finTag.FYear = PrevYear
                    FinTagBll.Data_finTag.ElementName = "ΑΑΝΔΠ"
                    FinTagBll.Data_finTag.FlagN2 = AccountPeriod
                    FinTagBll.AddfinTag()

                    '313
                    listTagId = GetTagDataRecordId("ΦΔΠ", ThisYear)
                    ' ΦΔΠ goes through the same four steps. Its ElementName for both years is
                    ' "ΦΔΠ", which ties the reset lookups to the records added here.
                    For i As Int32 = 0 To listTagId.Count - 1
                        FinTagBll.Data_finTag.ID = listTagId.Item(i)
                        FinTagBll.Data_finTag.FlagN1 = 0
                        FinTagBll.AddfinTag()
                    Next

                    FinTagBll.Data_finTag.ID = 0
                    FinTagBll.Data_finTag.Amount = Val(SetAmount(GetTotalAmountSum("c13.a"))) + Val(SetAmount(GetTotalAmountSum("c13.b"))) + Val(SetAmount(GetTotalAmountSum("c13.c"))) + Val(SetAmount(GetTotalAmountSum("c13.d"))) + Val(SetAmount(GetTotalAmountSum("c13.e")))
                    FinTagBll.Data_finTag.FYear = ThisYear
                    FinTagBll.Data_finTag.ElementName = "ΦΔΠ"
                    FinTagBll.AddfinTag()

                    listTagId = GetTagDataRecordId("ΦΔΠ", PrevYear, AccountPeriod)
                    For i As Int32 = 0 To listTagId.Count - 1
                        FinTagBll.Data_finTag.ID = listTagId.Item(i)
                        FinTagBll.Data_finTag.FlagN1 = 1
                        FinTagBll.AddfinTag()
                    Next

                    FinTagBll.Data_finTag.ID = 0
                    ' The previous-year ΦΔΠ figure is built from the same keys as the current-year
                    ' one just above.
                    FinTagBll.Data_finTag.Amount = Val(SetAmount(GetTotalAmountSumPrev("c13.a"))) + Val(SetAmount(GetTotalAmountSumPrev("c13.b"))) + Val(SetAmount(GetTotalAmountSumPrev("c13.c"))) + Val(SetAmount(GetTotalAmountSumPrev("c13.d"))) + Val(SetAmount(GetTotalAmountSumPrev("c13.e")))
                    FinTagBll.Data_finTag.FYear = PrevYear
                    FinTagBll.Data_finTag.ElementName = "ΦΔΠ"
                    FinTagBll.Data_finTag.FlagN2 = AccountPeriod
                    FinTagBll.AddfinTag()

                    '314
                    listTagId = GetTagDataRecordId("ΕΜΦΕ", ThisYear)
                    ' ΕΜΦΕ current-year ids are reset with FlagN1 0.
                    For i As Int32 = 0 To listTagId.Count - 1
                        FinTagBll.Data_finTag.ID = listTagId.Item(i)
                        FinTagBll.Data_finTag.FlagN1 = 0
                        FinTagBll.AddfinTag()
                    Next

                    FinTagBll.Data_finTag.ID = 0
                    ' ΕΜΦΕ reads one key, c14.a, in the same way the older layout reads the single
                    ' ΕΜΦΕ75.
                    FinTagBll.Data_finTag.Amount = Val(SetAmount(GetTotalAmountSum("c14.a")))
                    FinTagBll.Data_finTag.FYear = ThisYear
                    FinTagBll.Data_finTag.ElementName = "ΕΜΦΕ"
                    FinTagBll.AddfinTag()

                    listTagId = GetTagDataRecordId("ΕΜΦΕ", PrevYear, AccountPeriod)
                    For i As Int32 = 0 To listTagId.Count - 1
                        FinTagBll.Data_finTag.ID = listTagId.Item(i)
                        FinTagBll.Data_finTag.FlagN1 = 1
                        FinTagBll.AddfinTag()
                    Next

                    FinTagBll.Data_finTag.ID = 0
                    ' The previous-year ΕΜΦΕ figure is the single c14.a value for the previous
                    ' year.
                    FinTagBll.Data_finTag.Amount = Val(SetAmount(GetTotalAmountSumPrev("c14.a")))
                    FinTagBll.Data_finTag.FYear = PrevYear
                    FinTagBll.Data_finTag.ElementName = "ΕΜΦΕ"
                    FinTagBll.Data_finTag.FlagN2 = AccountPeriod
                    FinTagBll.AddfinTag()

                    '315
                    listTagId = GetTagDataRecordId("ΔΞΠ", ThisYear)
                    ' ΔΞΠ resets come next. The tag name is the same in both layouts, so records
                    ' written under either one are found here.
                    For i As Int32 = 0 To listTagId.Count - 1
                        FinTagBll.Data_finTag.ID = listTagId.Item(i)
                        FinTagBll.Data_finTag.FlagN1 = 0
                        FinTagBll.AddfinTag()
                    Next

                    FinTagBll.Data_finTag.ID = 0
                    ' ΔΞΠ adds only two c15 keys here, while the older layout adds five. For
                    ' example, 300 and 45 give 345.
                    FinTagBll.Data_finTag.Amount = Val(SetAmount(GetTotalAmountSum("c15.a"))) + Val(SetAmount(GetTotalAmountSum("c15.b")))
                    FinTagBll.Data_finTag.FYear = ThisYear
                    FinTagBll.Data_finTag.ElementName = "ΔΞΠ"
                    FinTagBll.AddfinTag()

                    listTagId = GetTagDataRecordId("ΔΞΠ", PrevYear, AccountPeriod)
                    For i As Int32 = 0 To listTagId.Count - 1
                        FinTagBll.Data_finTag.ID = listTagId.Item(i)
                        FinTagBll.Data_finTag.FlagN1 = 1
                        FinTagBll.AddfinTag()
                    Next

                    FinTagBll.Data_finTag.ID = 0
                    ' The previous-year ΔΞΠ total uses the same two c15 keys.
                    FinTagBll.Data_finTag.Amount = Val(SetAmount(GetTotalAmountSumPrev("c15.a"))) + Val(SetAmount(GetTotalAmountSumPrev("c15.b")))
                    FinTagBll.Data_finTag.FYear = PrevYear
                    FinTagBll.Data_finTag.ElementName = "ΔΞΠ"
                    FinTagBll.Data_finTag.FlagN2 = AccountPeriod
                    FinTagBll.AddfinTag()

                    '316
                    listTagId = GetTagDataRecordId("ΑΣΠ", ThisYear)
                    ' ΑΣΠ current-year resets run before its new total.
                    For i As Int32 = 0 To listTagId.Count - 1
                        FinTagBll.Data_finTag.ID = listTagId.Item(i)
                        FinTagBll.Data_finTag.FlagN1 = 0
                        FinTagBll.AddfinTag()
                    Next

                    FinTagBll.Data_finTag.ID = 0
                    ' ΑΣΠ adds five c16 keys, a through e, the same number of terms as ΑΣΠ80 to
                    ' ΑΣΠ84 in the older layout.
                    FinTagBll.Data_finTag.Amount = Val(SetAmount(GetTotalAmountSum("c16.a"))) + Val(SetAmount(GetTotalAmountSum("c16.b"))) + Val(SetAmount(GetTotalAmountSum("c16.c"))) + Val(SetAmount(GetTotalAmountSum("c16.d"))) + Val(SetAmount(GetTotalAmountSum("c16.e")))
                    FinTagBll.Data_finTag.FYear = ThisYear
                    FinTagBll.Data_finTag.ElementName = "ΑΣΠ"
                    FinTagBll.AddfinTag()

                    listTagId = GetTagDataRecordId("ΑΣΠ", PrevYear, AccountPeriod)
                    For i As Int32 = 0 To listTagId.Count - 1
                        FinTagBll.Data_finTag.ID = listTagId.Item(i)
                        FinTagBll.Data_finTag.FlagN1 = 1
                        FinTagBll.AddfinTag()
                    Next

                    FinTagBll.Data_finTag.ID = 0
                    ' The previous-year ΑΣΠ figure uses the same c16 keys.
                    FinTagBll.Data_finTag.Amount = Val(SetAmount(GetTotalAmountSumPrev("c16.a"))) + Val(SetAmount(GetTotalAmountSumPrev("c16.b"))) + Val(SetAmount(GetTotalAmountSumPrev("c16.c"))) + Val(SetAmount(GetTotalAmountSumPrev("c16.d"))) + Val(SetAmount(GetTotalAmountSumPrev("c16.e")))
                    FinTagBll.Data_finTag.FYear = PrevYear
                    FinTagBll.Data_finTag.ElementName = "ΑΣΠ"
                    FinTagBll.Data_finTag.FlagN2 = AccountPeriod
                    FinTagBll.AddfinTag()

                    '317
                    listTagId = GetTagDataRecordId("ΣΠΑ", ThisYear)
                    ' ΣΠΑ is the last tag of this group and follows the same reset and add order.
                    For i As Int32 = 0 To listTagId.Count - 1
                        FinTagBll.Data_finTag.ID = listTagId.Item(i)
                        FinTagBll.Data_finTag.FlagN1 = 0
                        FinTagBll.AddfinTag()
                    Next

                    FinTagBll.Data_finTag.ID = 0
                    ' ΣΠΑ adds two c17 keys here against three in the older layout. For example,
                    ' 500 and 0 give 500.
                    FinTagBll.Data_finTag.Amount = Val(SetAmount(GetTotalAmountSum("c17.a"))) + Val(SetAmount(GetTotalAmountSum("c17.b")))
                    FinTagBll.Data_finTag.FYear = ThisYear
                    FinTagBll.Data_finTag.ElementName = "ΣΠΑ"
                    FinTagBll.AddfinTag()

                    listTagId = GetTagDataRecordId("ΣΠΑ", PrevYear, AccountPeriod)
                    For i As Int32 = 0 To listTagId.Count - 1
                        FinTagBll.Data_finTag.ID = listTagId.Item(i)
                        FinTagBll.Data_finTag.FlagN1 = 1
                        FinTagBll.AddfinTag()
                    Next

                    FinTagBll.Data_finTag.ID = 0
                    ' The previous-year ΣΠΑ sum uses the same two c17 keys, and FlagN2 below is
                    ' the last period value set in this group.
                    FinTagBll.Data_finTag.Amount = Val(SetAmount(GetTotalAmountSumPrev("c17.a"))) + Val(SetAmount(GetTotalAmountSumPrev("c17.b")))
                    FinTagBll.Data_finTag.FYear = PrevYear
                    FinTagBll.Data_finTag.ElementName = "ΣΠΑ"
                    FinTagBll.Data_finTag.FlagN2 = AccountPeriod
                    FinTagBll.AddfinTag()

                Else
                    '301
                    Dim listTagId = GetTagDataRecordId("ΚΕΟ", ThisYear)
                    ' The older layout for this group writes the same tag names as the 2015
                    ' branch, except ΜΠΚΟΣΠ. The reset and add steps are unchanged, and only the
                    ' keys differ.
                    For i As Int32 = 0 To listTagId.Count - 1
                        FinTagBll.Data_finTag.ID = listTagId.Item(i)
                        FinTagBll.Data_finTag.FlagN1 = 0
                        FinTagBll.AddfinTag()
                    Next

                    FinTagBll.Data_finTag.ID = 0
                    ' The older ΚΕΟ adds six numbered keys, ΚΕΟ19 to ΚΕΟ24. Their suffixes
                    ' continue the running numbers that end at EXO17 in the earlier group.
                    FinTagBll.Data_finTag.Amount = Val(SetAmount(GetTotalAmountSum("ΚΕΟ19"))) + Val(SetAmount(GetTotalAmountSum("ΚΕΟ20"))) + Val(SetAmount(GetTotalAmountSum("ΚΕΟ21"))) + Val(SetAmount(GetTotalAmountSum("ΚΕΟ22"))) + Val(SetAmount(GetTotalAmountSum("ΚΕΟ23"))) + Val(SetAmount(GetTotalAmountSum("ΚΕΟ24")))
                    FinTagBll.Data_finTag.FYear = ThisYear
                    FinTagBll.Data_finTag.ElementName = "ΚΕΟ"
                    FinTagBll.AddfinTag()

                    listTagId = GetTagDataRecordId("ΚΕΟ", PrevYear, AccountPeriod)
                    For i As Int32 = 0 To listTagId.Count - 1
                        FinTagBll.Data_finTag.ID = listTagId.Item(i)
                        FinTagBll.Data_finTag.FlagN1 = 1
                        FinTagBll.AddfinTag()
                    Next

                    FinTagBll.Data_finTag.ID = 0
                    ' The previous-year ΚΕΟ figure uses the same six keys through
                    ' GetTotalAmountSumPrev.
                    FinTagBll.Data_finTag.Amount = Val(SetAmount(GetTotalAmountSumPrev("ΚΕΟ19"))) + Val(SetAmount(GetTotalAmountSumPrev("ΚΕΟ20"))) + Val(SetAmount(GetTotalAmountSumPrev("ΚΕΟ21"))) + Val(SetAmount(GetTotalAmountSumPrev("ΚΕΟ22"))) + Val(SetAmount(GetTotalAmountSumPrev("ΚΕΟ23"))) + Val(SetAmount(GetTotalAmountSumPrev("ΚΕΟ24")))
                    FinTagBll.Data_finTag.FYear = PrevYear
                    FinTagBll.Data_finTag.ElementName = "ΚΕΟ"
                    FinTagBll.Data_finTag.FlagN2 = AccountPeriod
                    FinTagBll.AddfinTag()


                    '302
                    listTagId = GetTagDataRecordId("ΕΚΟ", ThisYear)
                    ' ΕΚΟ current-year ids are reset with FlagN1 0 before the new figure goes in.
                    For i As Int32 = 0 To listTagId.Count - 1
                        FinTagBll.Data_finTag.ID = listTagId.Item(i)
                        FinTagBll.Data_finTag.FlagN1 = 0
                        FinTagBll.AddfinTag()
                    Next

                    FinTagBll.Data_finTag.ID = 0
                    ' ΕΚΟ adds five keys, ΕΚΟ25 to ΕΚΟ29, continuing directly from ΚΕΟ24. For
                    ' example, five terms of 10 give 50.
                    FinTagBll.Data_finTag.Amount = Val(SetAmount(GetTotalAmountSum("ΕΚΟ25"))) + Val(SetAmount(GetTotalAmountSum("ΕΚΟ26"))) + Val(SetAmount(GetTotalAmountSum("ΕΚΟ27"))) + Val(SetAmount(GetTotalAmountSum("ΕΚΟ28"))) + Val(SetAmount(GetTotalAmountSum("ΕΚΟ29")))
                    FinTagBll.Data_finTag.FYear = ThisYear
                    FinTagBll.Data_finTag.ElementName = "ΕΚΟ"
                    FinTagBll.AddfinTag()

                    listTagId = GetTagDataRecordId("ΕΚΟ", PrevYear, AccountPeriod)
                    For i As Int32 = 0 To listTagId.Count - 1
                        FinTagBll.Data_finTag.ID = listTagId.Item(i)
                        FinTagBll.Data_finTag.FlagN1 = 1
                        FinTagBll.AddfinTag()
                    Next

                    FinTagBll.Data_finTag.ID = 0
                    ' The previous-year ΕΚΟ total repeats keys 25 to 29.
                    FinTagBll.Data_finTag.Amount = Val(SetAmount(GetTotalAmountSumPrev("ΕΚΟ25"))) + Val(SetAmount(GetTotalAmountSumPrev("ΕΚΟ26"))) + Val(SetAmount(GetTotalAmountSumPrev("ΕΚΟ27"))) + Val(SetAmount(GetTotalAmountSumPrev("ΕΚΟ28"))) + Val(SetAmount(GetTotalAmountSumPrev("ΕΚΟ29")))
                    FinTagBll.Data_finTag.FYear = PrevYear
                    FinTagBll.Data_finTag.ElementName = "ΕΚΟ"
                    FinTagBll.Data_finTag.FlagN2 = AccountPeriod
                    FinTagBll.AddfinTag()


                    '303
                    listTagId = GetTagDataRecordId("ΔΜΑΚΟ", ThisYear)
                    ' ΔΜΑΚΟ resets in the older layout work as in the lettered one.
                    For i As Int32 = 0 To listTagId.Count - 1
                        FinTagBll.Data_finTag.ID = listTagId.Item(i)
                        FinTagBll.Data_finTag.FlagN1 = 0
                        FinTagBll.AddfinTag()
                    Next

                    FinTagBll.Data_finTag.ID = 0
                    ' This ΔΜΑΚΟ adds six keys, ΔΜΑΚΟ30 to ΔΜΑΚΟ35, two more terms than the c3
                    ' version.
                    FinTagBll.Data_finTag.Amount = Val(SetAmount(GetTotalAmountSum("ΔΜΑΚΟ30"))) + Val(SetAmount(GetTotalAmountSum("ΔΜΑΚΟ31"))) + Val(SetAmount(GetTotalAmountSum("ΔΜΑΚΟ32"))) + Val(SetAmount(GetTotalAmountSum("ΔΜΑΚΟ33"))) + Val(SetAmount(GetTotalAmountSum("ΔΜΑΚΟ34"))) + Val(SetAmount(GetTotalAmountSum("ΔΜΑΚΟ35")))
                    FinTagBll.Data_finTag.FYear = ThisYear
                    FinTagBll.Data_finTag.ElementName = "ΔΜΑΚΟ"
                    FinTagBll.AddfinTag()

                    listTagId = GetTagDataRecordId("ΔΜΑΚΟ", PrevYear, AccountPeriod)
                    For i As Int32 = 0 To listTagId.Count - 1
                        FinTagBll.Data_finTag.ID = listTagId.Item(i)
                        FinTagBll.Data_finTag.FlagN1 = 1
                        FinTagBll.AddfinTag()
                    Next

                    FinTagBll.Data_finTag.ID = 0
                    ' The previous-year ΔΜΑΚΟ sum repeats the six keys 30 to 35.
                    FinTagBll.Data_finTag.Amount = Val(SetAmount(GetTotalAmountSumPrev("ΔΜΑΚΟ30"))) + Val(SetAmount(GetTotalAmountSumPrev("ΔΜΑΚΟ31"))) + Val(SetAmount(GetTotalAmountSumPrev("ΔΜΑΚΟ32"))) + Val(SetAmount(GetTotalAmountSumPrev("ΔΜΑΚΟ33"))) + Val(SetAmount(GetTotalAmountSumPrev("ΔΜΑΚΟ34"))) + Val(SetAmount(GetTotalAmountSumPrev("ΔΜΑΚΟ35")))
                    FinTagBll.Data_finTag.FYear = PrevYear
                    FinTagBll.Data_finTag.ElementName = "ΔΜΑΚΟ"
                    FinTagBll.Data_finTag.FlagN2 = AccountPeriod
                    FinTagBll.AddfinTag()


                    '304
                    listTagId = GetTagDataRecordId("ΚΕΠΑΥ", ThisYear)
                    ' ΚΕΠΑΥ current-year resets come next.
                    For i As Int32 = 0 To listTagId.Count - 1
                        FinTagBll.Data_finTag.ID = listTagId.Item(i)
                        FinTagBll.Data_finTag.FlagN1 = 0
                        FinTagBll.AddfinTag()
                    Next

                    FinTagBll.Data_finTag.ID = 0
                    ' ΚΕΠΑΥ adds ΚΕΠΑΥ36 to ΚΕΠΑΥ39. If only ΚΕΠΑΥ37 has a value, for example 80,
                    ' the stored amount is 80.
                    FinTagBll.Data_finTag.Amount = Val(SetAmount(GetTotalAmountSum("ΚΕΠΑΥ36"))) + Val(SetAmount(GetTotalAmountSum("ΚΕΠΑΥ37"))) + Val(SetAmount(GetTotalAmountSum("ΚΕΠΑΥ38"))) + Val(SetAmount(GetTotalAmountSum("ΚΕΠΑΥ39")))
                    FinTagBll.Data_finTag.FYear = ThisYear
                    FinTagBll.Data_finTag.ElementName = "ΚΕΠΑΥ"
                    FinTagBll.AddfinTag()

                    listTagId = GetTagDataRecordId("ΚΕΠΑΥ", PrevYear, AccountPeriod)
                    For i As Int32 = 0 To listTagId.Count - 1
                        FinTagBll.Data_finTag.ID = listTagId.Item(i)
                        FinTagBll.Data_finTag.FlagN1 = 1
                        FinTagBll.AddfinTag()
                    Next

                    FinTagBll.Data_finTag.ID = 0
                    ' The previous-year ΚΕΠΑΥ figure uses the same four keys.
                    FinTagBll.Data_finTag.Amount = Val(SetAmount(GetTotalAmountSumPrev("ΚΕΠΑΥ36"))) + Val(SetAmount(GetTotalAmountSumPrev("ΚΕΠΑΥ37"))) + Val(SetAmount(GetTotalAmountSumPrev("ΚΕΠΑΥ38"))) + Val(SetAmount(GetTotalAmountSumPrev("ΚΕΠΑΥ39")))
                    FinTagBll.Data_finTag.FYear = PrevYear
                    FinTagBll.Data_finTag.ElementName = "ΚΕΠΑΥ"
                    FinTagBll.Data_finTag.FlagN2 = AccountPeriod
                    FinTagBll.AddfinTag()

                    '305
                    listTagId = GetTagDataRecordId("ΔΛΟΙΠΑ", ThisYear)
                    ' The ΔΛΟΙΠΑ reset passes each found id back with FlagN1 0.
                    For i As Int32 = 0 To listTagId.Count - 1
                        FinTagBll.Data_finTag.ID = listTagId.Item(i)
                        FinTagBll.Data_finTag.FlagN1 = 0
                        FinTagBll.AddfinTag()
                    Next

                    FinTagBll.Data_finTag.ID = 0
                    ' ΔΛΟΙΠΑ adds three keys, ΔΛΟΙΠΑ40 to ΔΛΟΙΠΑ42.
                    FinTagBll.Data_finTag.Amount = Val(SetAmount(GetTotalAmountSum("ΔΛΟΙΠΑ40"))) + Val(SetAmount(GetTotalAmountSum("ΔΛΟΙΠΑ41"))) + Val(SetAmount(GetTotalAmountSum("ΔΛΟΙΠΑ42")))
                    FinTagBll.Data_finTag.FYear = ThisYear
                    FinTagBll.Data_finTag.ElementName = "ΔΛΟΙΠΑ"
                    FinTagBll.AddfinTag()

                    listTagId = GetTagDataRecordId("ΔΛΟΙΠΑ", PrevYear, AccountPeriod)
                    For i As Int32 = 0 To listTagId.Count - 1
                        FinTagBll.Data_finTag.ID = listTagId.Item(i)
                        FinTagBll.Data_finTag.FlagN1 = 1
                        FinTagBll.AddfinTag()
                    Next

                    FinTagBll.Data_finTag.ID = 0
                    ' The previous-year ΔΛΟΙΠΑ total uses the same three keys.
                    FinTagBll.Data_finTag.Amount = Val(SetAmount(GetTotalAmountSumPrev("ΔΛΟΙΠΑ40"))) + Val(SetAmount(GetTotalAmountSumPrev("ΔΛΟΙΠΑ41"))) + Val(SetAmount(GetTotalAmountSumPrev("ΔΛΟΙΠΑ42")))
                    FinTagBll.Data_finTag.FYear = PrevYear
                    FinTagBll.Data_finTag.ElementName = "ΔΛΟΙΠΑ"
                    FinTagBll.Data_finTag.FlagN2 = AccountPeriod
                    FinTagBll.AddfinTag()


                    '306
                    listTagId = GetTagDataRecordId("ΚΕΑΔΕΚ", ThisYear)
                    ' ΚΕΑΔΕΚ current-year ids are reset before the new record.
                    For i As Int32 = 0 To listTagId.Count - 1
                        FinTagBll.Data_finTag.ID = listTagId.Item(i)
                        FinTagBll.Data_finTag.FlagN1 = 0
                        FinTagBll.AddfinTag()
                    Next

                    FinTagBll.Data_finTag.ID = 0
                    ' ΚΕΑΔΕΚ adds five keys, 43 to 47. With terms of 100, 100, 0, 0 and 25, it
                    ' stores 225.
                    FinTagBll.Data_finTag.Amount = Val(SetAmount(GetTotalAmountSum("ΚΕΑΔΕΚ43"))) + Val(SetAmount(GetTotalAmountSum("ΚΕΑΔΕΚ44"))) + Val(SetAmount(GetTotalAmountSum("ΚΕΑΔΕΚ45"))) + Val(SetAmount(GetTotalAmountSum("ΚΕΑΔΕΚ46"))) + Val(SetAmount(GetTotalAmountSum("ΚΕΑΔΕΚ47")))
                    FinTagBll.Data_finTag.FYear = ThisYear
                    FinTagBll.Data_finTag.ElementName = "ΚΕΑΔΕΚ"
                    FinTagBll.AddfinTag()

                    listTagId = GetTagDataRecordId("ΚΕΑΔΕΚ", PrevYear, AccountPeriod)
                    For i As Int32 = 0 To listTagId.Count - 1
                        FinTagBll.Data_finTag.ID = listTagId.Item(i)
                        FinTagBll.Data_finTag.FlagN1 = 1
                        FinTagBll.AddfinTag()
                    Next

                    FinTagBll.Data_finTag.ID = 0
                    ' The previous-year ΚΕΑΔΕΚ figure repeats keys 43 to 47.
                    FinTagBll.Data_finTag.Amount = Val(SetAmount(GetTotalAmountSumPrev("ΚΕΑΔΕΚ43"))) + Val(SetAmount(GetTotalAmountSumPrev("ΚΕΑΔΕΚ44"))) + Val(SetAmount(GetTotalAmountSumPrev("ΚΕΑΔΕΚ45"))) + Val(SetAmount(GetTotalAmountSumPrev("ΚΕΑΔΕΚ46"))) + Val(SetAmount(GetTotalAmountSumPrev("ΚΕΑΔΕΚ47")))
                    FinTagBll.Data_finTag.FYear = PrevYear
                    FinTagBll.Data_finTag.ElementName = "ΚΕΑΔΕΚ"
                    FinTagBll.Data_finTag.FlagN2 = AccountPeriod
                    FinTagBll.AddfinTag()


                    '307
                    listTagId = GetTagDataRecordId("ΔΚΕΟ", ThisYear)
                    ' ΔΚΕΟ resets in this branch have the same form as the lettered one.
                    For i As Int32 = 0 To listTagId.Count - 1
                        FinTagBll.Data_finTag.ID = listTagId.Item(i)
                        FinTagBll.Data_finTag.FlagN1 = 0
                        FinTagBll.AddfinTag()
                    Next

                    FinTagBll.Data_finTag.ID = 0
                    ' ΔΚΕΟ adds six keys, ΔΚΕΟ48 to ΔΚΕΟ53.
                    FinTagBll.Data_finTag.Amount = Val(SetAmount(GetTotalAmountSum("ΔΚΕΟ48"))) + Val(SetAmount(GetTotalAmountSum("ΔΚΕΟ49"))) + Val(SetAmount(GetTotalAmountSum("ΔΚΕΟ50"))) + Val(SetAmount(GetTotalAmountSum("ΔΚΕΟ51"))) + Val(SetAmount(GetTotalAmountSum("ΔΚΕΟ52"))) + Val(SetAmount(GetTotalAmountSum("ΔΚΕΟ53")))
                    FinTagBll.Data_finTag.FYear = ThisYear
                    FinTagBll.Data_finTag.ElementName = "ΔΚΕΟ"
                    FinTagBll.AddfinTag()

                    listTagId = GetTagDataRecordId("ΔΚΕΟ", PrevYear, AccountPeriod)
                    For i As Int32 = 0 To listTagId.Count - 1
                        FinTagBll.Data_finTag.ID = listTagId.Item(i)
                        FinTagBll.Data_finTag.FlagN1 = 1
                        FinTagBll.AddfinTag()
                    Next

                    FinTagBll.Data_finTag.ID = 0
                    ' The previous-year ΔΚΕΟ sum uses the same six keys.
                    FinTagBll.Data_finTag.Amount = Val(SetAmount(GetTotalAmountSumPrev("ΔΚΕΟ48"))) + Val(SetAmount(GetTotalAmountSumPrev("ΔΚΕΟ49"))) + Val(SetAmount(GetTotalAmountSumPrev("ΔΚΕΟ50"))) + Val(SetAmount(GetTotalAmountSumPrev("ΔΚΕΟ51"))) + Val(SetAmount(GetTotalAmountSumPrev("ΔΚΕΟ52"))) + Val(SetAmount(GetTotalAmountSumPrev("ΔΚΕΟ53")))
                    FinTagBll.Data_finTag.FYear = PrevYear
                    FinTagBll.Data_finTag.ElementName = "ΔΚΕΟ"
                    FinTagBll.Data_finTag.FlagN2 = AccountPeriod
                    FinTagBll.AddfinTag()


                    '308
                    listTagId = GetTagDataRecordId("ΔΛΑΔΕΚ", ThisYear)
                    ' ΔΛΑΔΕΚ current-year ids get FlagN1 0.
                    For i As Int32 = 0 To listTagId.Count - 1
                        FinTagBll.Data_finTag.ID = listTagId.Item(i)
                        FinTagBll.Data_finTag.FlagN1 = 0
                        FinTagBll.AddfinTag()
                    Next

                    FinTagBll.Data_finTag.ID = 0
                    ' ΔΛΑΔΕΚ adds ΔΛΑΔΕΚ54 to ΔΛΑΔΕΚ56. For example, 7, 3 and 0 give 10.
                    FinTagBll.Data_finTag.Amount = Val(SetAmount(GetTotalAmountSum("ΔΛΑΔΕΚ54"))) + Val(SetAmount(GetTotalAmountSum("ΔΛΑΔΕΚ55"))) + Val(SetAmount(GetTotalAmountSum("ΔΛΑΔΕΚ56")))
                    FinTagBll.Data_finTag.FYear = ThisYear
                    FinTagBll.Data_finTag.ElementName = "ΔΛΑΔΕΚ"
                    FinTagBll.AddfinTag()

                    listTagId = GetTagDataRecordId("ΔΛΑΔΕΚ", PrevYear, AccountPeriod)
                    For i As Int32 = 0 To listTagId.Count - 1
                        FinTagBll.Data_finTag.ID = listTagId.Item(i)
                        FinTagBll.Data_finTag.FlagN1 = 1
                        FinTagBll.AddfinTag()
                    Next

                    FinTagBll.Data_finTag.ID = 0
                    ' The previous-year ΔΛΑΔΕΚ total uses the same three keys.
                    FinTagBll.Data_finTag.Amount = Val(SetAmount(GetTotalAmountSumPrev("ΔΛΑΔΕΚ54"))) + Val(SetAmount(GetTotalAmountSumPrev("ΔΛΑΔΕΚ55"))) + Val(SetAmount(GetTotalAmountSumPrev("ΔΛΑΔΕΚ56")))
                    FinTagBll.Data_finTag.FYear = PrevYear
                    FinTagBll.Data_finTag.ElementName = "ΔΛΑΔΕΚ"
                    FinTagBll.Data_finTag.FlagN2 = AccountPeriod
                    FinTagBll.AddfinTag()


                    '309
                    listTagId = GetTagDataRecordId("ΔΚΟΕΠΕ", ThisYear)
                    ' ΔΚΟΕΠΕ resets run the same way even though its amount comes from one key.
                    For i As Int32 = 0 To listTagId.Count - 1
                        FinTagBll.Data_finTag.ID = listTagId.Item(i)
                        FinTagBll.Data_finTag.FlagN1 = 0
                        FinTagBll.AddfinTag()
                    Next

                    FinTagBll.Data_finTag.ID = 0
                    ' ΔΚΟΕΠΕ reads only ΔΚΟΕΠΕ57, so its amount is that value or 0.
                    FinTagBll.Data_finTag.Amount = Val(SetAmount(GetTotalAmountSum("ΔΚΟΕΠΕ57")))
                    FinTagBll.Data_finTag.FYear = ThisYear
                    FinTagBll.Data_finTag.ElementName = "ΔΚΟΕΠΕ"
                    FinTagBll.AddfinTag()

                    listTagId = GetTagDataRecordId("ΔΚΟΕΠΕ", PrevYear, AccountPeriod)
                    For i As Int32 = 0 To listTagId.Count - 1
                        FinTagBll.Data_finTag.ID = listTagId.Item(i)
                        FinTagBll.Data_finTag.FlagN1 = 1
                        FinTagBll.AddfinTag()
                    Next

                    FinTagBll.Data_finTag.ID = 0
                    ' The previous-year ΔΚΟΕΠΕ figure is the single ΔΚΟΕΠΕ57 value for the
                    ' previous year.
                    FinTagBll.Data_finTag.Amount = Val(SetAmount(GetTotalAmountSumPrev("ΔΚΟΕΠΕ57")))
                    FinTagBll.Data_finTag.FYear = PrevYear
                    FinTagBll.Data_finTag.ElementName = "ΔΚΟΕΠΕ"
                    FinTagBll.Data_finTag.FlagN2 = AccountPeriod
                    FinTagBll.AddfinTag()


                    '3010
                    listTagId = GetTagDataRecordId("ΚΑΠΙΟΕ", ThisYear)
                    ' ΚΑΠΙΟΕ current-year resets come next.
                    For i As Int32 = 0 To listTagId.Count - 1
                        FinTagBll.Data_finTag.ID = listTagId.Item(i)
                        FinTagBll.Data_finTag.FlagN1 = 0
                        FinTagBll.AddfinTag()
                    Next

                    FinTagBll.Data_finTag.ID = 0
                    ' ΚΑΠΙΟΕ adds four keys, 58 to 61, continuing from ΔΚΟΕΠΕ57.
                    FinTagBll.Data_finTag.Amount = Val(SetAmount(GetTotalAmountSum("ΚΑΠΙΟΕ58"))) + Val(SetAmount(GetTotalAmountSum("ΚΑΠΙΟΕ59"))) + Val(SetAmount(GetTotalAmountSum("ΚΑΠΙΟΕ60"))) + Val(SetAmount(GetTotalAmountSum("ΚΑΠΙΟΕ61")))
                    FinTagBll.Data_finTag.FYear = ThisYear
                    FinTagBll.Data_finTag.ElementName = "ΚΑΠΙΟΕ"
                    FinTagBll.AddfinTag()

                    listTagId = GetTagDataRecordId("ΚΑΠΙΟΕ", PrevYear, AccountPeriod)
                    For i As Int32 = 0 To listTagId.Count - 1
                        FinTagBll.Data_finTag.ID = listTagId.Item(i)
                        FinTagBll.Data_finTag.FlagN1 = 1
                        FinTagBll.AddfinTag()
                    Next

                    FinTagBll.Data_finTag.ID = 0
                    ' The previous-year ΚΑΠΙΟΕ sum repeats keys 58 to 61.
                    FinTagBll.Data_finTag.Amount = Val(SetAmount(GetTotalAmountSumPrev("ΚΑΠΙΟΕ58"))) + Val(SetAmount(GetTotalAmountSumPrev("ΚΑΠΙΟΕ59"))) + Val(SetAmount(GetTotalAmountSumPrev("ΚΑΠΙΟΕ60"))) + Val(SetAmount(GetTotalAmountSumPrev("ΚΑΠΙΟΕ61")))
                    FinTagBll.Data_finTag.FYear = PrevYear
                    FinTagBll.Data_finTag.ElementName = "ΚΑΠΙΟΕ"
                    FinTagBll.Data_finTag.FlagN2 = AccountPeriod
                    FinTagBll.AddfinTag()


                    '311 ZDP1
                    listTagId = GetTagDataRecordId("ΖΔΠ", ThisYear)
                    ' ΖΔΠ resets work as in the lettered branch and use the same tag name.
                    For i As Int32 = 0 To listTagId.Count - 1
                        FinTagBll.Data_finTag.ID = listTagId.Item(i)
                        FinTagBll.Data_finTag.FlagN1 = 0
                        FinTagBll.AddfinTag()
                    Next

                    FinTagBll.Data_finTag.ID = 0
                    ' ΖΔΠ mixes prefixes. It adds ΖΔΠ62 to ΖΔΠ64 plus ΔΠΟΛΚΑΠ65 and ΔΠΟΣΒΚΑΠ66,
                    ' which are five terms in all, and the running numbers still go from 62 to 66.
                    FinTagBll.Data_finTag.Amount = Val(SetAmount(GetTotalAmountSum("ΖΔΠ62"))) + Val(SetAmount(GetTotalAmountSum("ΖΔΠ63"))) + Val(SetAmount(GetTotalAmountSum("ΖΔΠ64"))) + Val(SetAmount(GetTotalAmountSum("ΔΠΟΛΚΑΠ65"))) + Val(SetAmount(GetTotalAmountSum("ΔΠΟΣΒΚΑΠ66")))
                    FinTagBll.Data_finTag.FYear = ThisYear
                    FinTagBll.Data_finTag.ElementName = "ΖΔΠ"
                    FinTagBll.AddfinTag()

                    listTagId = GetTagDataRecordId("ΖΔΠ", PrevYear, AccountPeriod)
                    For i As Int32 = 0 To listTagId.Count - 1
                        FinTagBll.Data_finTag.ID = listTagId.Item(i)
                        FinTagBll.Data_finTag.FlagN1 = 1
                        FinTagBll.AddfinTag()
                    Next

                    FinTagBll.Data_finTag.ID = 0
                    ' The previous-year ΖΔΠ figure repeats the same five mixed keys in the same
                    ' order.
                    FinTagBll.Data_finTag.Amount = Val(SetAmount(GetTotalAmountSumPrev("ΖΔΠ62"))) + Val(SetAmount(GetTotalAmountSumPrev("ΖΔΠ63"))) + Val(SetAmount(GetTotalAmountSumPrev("ΖΔΠ64"))) + Val(SetAmount(GetTotalAmountSumPrev("ΔΠΟΛΚΑΠ65"))) + Val(SetAmount(GetTotalAmountSumPrev("ΔΠΟΣΒΚΑΠ66")))
                    FinTagBll.Data_finTag.FYear = PrevYear
                    FinTagBll.Data_finTag.ElementName = "ΖΔΠ"
                    FinTagBll.Data_finTag.FlagN2 = AccountPeriod
                    FinTagBll.AddfinTag()


                    '312
                    listTagId = GetTagDataRecordId("ΑΑΝΔΠ", ThisYear)
                    ' ΑΑΝΔΠ current-year ids are reset with FlagN1 0.
                    For i As Int32 = 0 To listTagId.Count - 1
                        FinTagBll.Data_finTag.ID = listTagId.Item(i)
                        FinTagBll.Data_finTag.FlagN1 = 0
                        FinTagBll.AddfinTag()
                    Next

                    FinTagBll.Data_finTag.ID = 0
                    ' ΑΑΝΔΠ adds five keys, 67 to 71. For example, 20, 30, 0, 0 and 50 give 100.
                    FinTagBll.Data_finTag.Amount = Val(SetAmount(GetTotalAmountSum("ΑΑΝΔΠ67"))) + Val(SetAmount(GetTotalAmountSum("ΑΑΝΔΠ68"))) + Val(SetAmount(GetTotalAmountSum("ΑΑΝΔΠ69"))) + Val(SetAmount(GetTotalAmountSum("ΑΑΝΔΠ70"))) + Val(SetAmount(GetTotalAmountSum("ΑΑΝΔΠ71")))
                    FinTagBll.Data_finTag.FYear = ThisYear
                    FinTagBll.Data_finTag.ElementName = "ΑΑΝΔΠ"
                    FinTagBll.AddfinTag()

                    listTagId = GetTagDataRecordId("ΑΑΝΔΠ", PrevYear, AccountPeriod)
                    For i As Int32 = 0 To listTagId.Count - 1
                        FinTagBll.Data_finTag.ID = listTagId.Item(i)
                        FinTagBll.Data_finTag.FlagN1 = 1
                        FinTagBll.AddfinTag()
                    Next

                    FinTagBll.Data_finTag.ID = 0
                    ' The previous-year ΑΑΝΔΠ total uses keys 67 to 71.
                    FinTagBll.Data_finTag.Amount = Val(SetAmount(GetTotalAmountSumPrev("ΑΑΝΔΠ67"))) + Val(SetAmount(GetTotalAmountSumPrev("ΑΑΝΔΠ68"))) + Val(SetAmount(GetTotalAmountSumPrev("ΑΑΝΔΠ69"))) + Val(SetAmount(GetTotalAmountSumPrev("ΑΑΝΔΠ70"))) + Val(SetAmount(GetTotalAmountSumPrev("ΑΑΝΔΠ71")))
                    FinTagBll.Data_finTag.FYear = PrevYear
                    FinTagBll.Data_finTag.ElementName = "ΑΑΝΔΠ"
                    FinTagBll.Data_finTag.FlagN2 = AccountPeriod
                    FinTagBll.AddfinTag()


                    '313
                    listTagId = GetTagDataRecordId("ΦΔΠ", ThisYear)
                    ' ΦΔΠ resets in this branch follow the usual order.
                    For i As Int32 = 0 To listTagId.Count - 1
                        FinTagBll.Data_finTag.ID = listTagId.Item(i)
                        FinTagBll.Data_finTag.FlagN1 = 0
                        FinTagBll.AddfinTag()
                    Next

                    FinTagBll.Data_finTag.ID = 0
                    ' The older ΦΔΠ adds three keys of its own, ΦΔΠ72 to ΦΔΠ74.
                    FinTagBll.Data_finTag.Amount = Val(SetAmount(GetTotalAmountSum("ΦΔΠ72"))) + Val(SetAmount(GetTotalAmountSum("ΦΔΠ73"))) + Val(SetAmount(GetTotalAmountSum("ΦΔΠ74")))
                    FinTagBll.Data_finTag.FYear = ThisYear
                    FinTagBll.Data_finTag.ElementName = "ΦΔΠ"
                    FinTagBll.AddfinTag()

                    listTagId = GetTagDataRecordId("ΦΔΠ", PrevYear, AccountPeriod)
                    For i As Int32 = 0 To listTagId.Count - 1
                        FinTagBll.Data_finTag.ID = listTagId.Item(i)
                        FinTagBll.Data_finTag.FlagN1 = 1
                        FinTagBll.AddfinTag()
                    Next

                    FinTagBll.Data_finTag.ID = 0
                    ' The previous-year ΦΔΠ figure repeats keys 72 to 74.
                    FinTagBll.Data_finTag.Amount = Val(SetAmount(GetTotalAmountSumPrev("ΦΔΠ72"))) + Val(SetAmount(GetTotalAmountSumPrev("ΦΔΠ73"))) + Val(SetAmount(GetTotalAmountSumPrev("ΦΔΠ74")))
                    FinTagBll.Data_finTag.FYear = PrevYear
                    FinTagBll.Data_finTag.ElementName = "ΦΔΠ"
                    FinTagBll.Data_finTag.FlagN2 = AccountPeriod
                    FinTagBll.AddfinTag()


                    '314
                    listTagId = GetTagDataRecordId("ΕΜΦΕ", ThisYear)
                    ' ΕΜΦΕ current-year resets come next.
                    For i As Int32 = 0 To listTagId.Count - 1
                        FinTagBll.Data_finTag.ID = listTagId.Item(i)
                        FinTagBll.Data_finTag.FlagN1 = 0
                        FinTagBll.AddfinTag()
                    Next

                    FinTagBll.Data_finTag.ID = 0
                    ' ΕΜΦΕ reads the single key ΕΜΦΕ75.
                    FinTagBll.Data_finTag.Amount = Val(SetAmount(GetTotalAmountSum("ΕΜΦΕ75")))
                    FinTagBll.Data_finTag.FYear = ThisYear
                    FinTagBll.Data_finTag.ElementName = "ΕΜΦΕ"
                    FinTagBll.AddfinTag()

                    listTagId = GetTagDataRecordId("ΕΜΦΕ", PrevYear, AccountPeriod)
                    For i As Int32 = 0 To listTagId.Count - 1
                        FinTagBll.Data_finTag.ID = listTagId.Item(i)
                        FinTagBll.Data_finTag.FlagN1 = 1
                        FinTagBll.AddfinTag()
                    Next

                    FinTagBll.Data_finTag.ID = 0
                    ' The previous-year ΕΜΦΕ figure is the single ΕΜΦΕ75 value for the previous
                    ' year.
                    FinTagBll.Data_finTag.Amount = Val(SetAmount(GetTotalAmountSumPrev("ΕΜΦΕ75")))
                    FinTagBll.Data_finTag.FYear = PrevYear
                    FinTagBll.Data_finTag.ElementName = "ΕΜΦΕ"
                    FinTagBll.Data_finTag.FlagN2 = AccountPeriod
                    FinTagBll.AddfinTag()


                    '315
                    listTagId = GetTagDataRecordId("ΔΞΠ", ThisYear)
                    ' The ΔΞΠ reset passes each found id back with FlagN1 0.
                    For i As Int32 = 0 To listTagId.Count - 1
                        FinTagBll.Data_finTag.ID = listTagId.Item(i)
                        FinTagBll.Data_finTag.FlagN1 = 0
                        FinTagBll.AddfinTag()
                    Next

                    FinTagBll.Data_finTag.ID = 0
                    ' ΔΞΠ adds five keys here, and one of them, ΔΞΠΔΞΠΑΜΚ, has no numeric suffix.
                    ' The numbered ones carry 76 to 79, so the running sequence still skips no
                    ' number. With terms of 10, 5, 0, 0 and 5, it stores 20.
                    FinTagBll.Data_finTag.Amount = Val(SetAmount(GetTotalAmountSum("ΔΞΠΔΞΠ76"))) + Val(SetAmount(GetTotalAmountSum("ΔΞΠΔΞΠΑΜΚ"))) + Val(SetAmount(GetTotalAmountSum("ΔΞΠΔΜΧΕΔΑΧΕΚΦ77"))) + Val(SetAmount(GetTotalAmountSum("ΔΞΠΔΟΕΚΚΠΚΕ78"))) + Val(SetAmount(GetTotalAmountSum("ΔΞΠΑΜΧΕΜΑΚ79")))
                    FinTagBll.Data_finTag.FYear = ThisYear
                    FinTagBll.Data_finTag.ElementName = "ΔΞΠ"
                    FinTagBll.AddfinTag()

                    listTagId = GetTagDataRecordId("ΔΞΠ", PrevYear, AccountPeriod)
                    For i As Int32 = 0 To listTagId.Count - 1
                        FinTagBll.Data_finTag.ID = listTagId.Item(i)
                        FinTagBll.Data_finTag.FlagN1 = 1
                        FinTagBll.AddfinTag()
                    Next

                    FinTagBll.Data_finTag.ID = 0
                    ' The previous-year ΔΞΠ sum repeats all five keys, including the one without a
                    ' suffix.
                    FinTagBll.Data_finTag.Amount = Val(SetAmount(GetTotalAmountSumPrev("ΔΞΠΔΞΠ76"))) + Val(SetAmount(GetTotalAmountSumPrev("ΔΞΠΔΞΠΑΜΚ"))) + Val(SetAmount(GetTotalAmountSumPrev("ΔΞΠΔΜΧΕΔΑΧΕΚΦ77"))) + Val(SetAmount(GetTotalAmountSumPrev("ΔΞΠΔΟΕΚΚΠΚΕ78"))) + Val(SetAmount(GetTotalAmountSumPrev("ΔΞΠΑΜΧΕΜΑΚ79")))
                    FinTagBll.Data_finTag.FYear = PrevYear
                    FinTagBll.Data_finTag.ElementName = "ΔΞΠ"
                    FinTagBll.Data_finTag.FlagN2 = AccountPeriod
                    FinTagBll.AddfinTag()


                    '316
                    listTagId = GetTagDataRecordId("ΑΣΠ", ThisYear)
                    ' ΑΣΠ current-year ids are reset before the new figure.
                    For i As Int32 = 0 To listTagId.Count - 1
                        FinTagBll.Data_finTag.ID = listTagId.Item(i)
                        FinTagBll.Data_finTag.FlagN1 = 0
                        FinTagBll.AddfinTag()
                    Next

                    FinTagBll.Data_finTag.ID = 0
                    ' ΑΣΠ adds five keys, ΑΣΠ80 to ΑΣΠ84.
                    FinTagBll.Data_finTag.Amount = Val(SetAmount(GetTotalAmountSum("ΑΣΠ80"))) + Val(SetAmount(GetTotalAmountSum("ΑΣΠ81"))) + Val(SetAmount(GetTotalAmountSum("ΑΣΠ82"))) + Val(SetAmount(GetTotalAmountSum("ΑΣΠ83"))) + Val(SetAmount(GetTotalAmountSum("ΑΣΠ84")))
                    FinTagBll.Data_finTag.FYear = ThisYear
                    FinTagBll.Data_finTag.ElementName = "ΑΣΠ"
                    FinTagBll.AddfinTag()

                    listTagId = GetTagDataRecordId("ΑΣΠ", PrevYear, AccountPeriod)
                    For i As Int32 = 0 To listTagId.Count - 1
                        FinTagBll.Data_finTag.ID = listTagId.Item(i)
                        FinTagBll.Data_finTag.FlagN1 = 1
                        FinTagBll.AddfinTag()
                    Next

                    FinTagBll.Data_finTag.ID = 0
                    ' The previous-year ΑΣΠ total uses keys 80 to 84.
                    FinTagBll.Data_finTag.Amount = Val(SetAmount(GetTotalAmountSumPrev("ΑΣΠ80"))) + Val(SetAmount(GetTotalAmountSumPrev("ΑΣΠ81"))) + Val(SetAmount(GetTotalAmountSumPrev("ΑΣΠ82"))) + Val(SetAmount(GetTotalAmountSumPrev("ΑΣΠ83"))) + Val(SetAmount(GetTotalAmountSumPrev("ΑΣΠ84")))
                    FinTagBll.Data_finTag.FYear = PrevYear
                    FinTagBll.Data_finTag.ElementName = "ΑΣΠ"
                    FinTagBll.Data_finTag.FlagN2 = AccountPeriod
                    FinTagBll.AddfinTag()

                    '317
                    listTagId = GetTagDataRecordId("ΣΠΑ", ThisYear)
                    ' ΣΠΑ closes the older group with the same four steps.
                    For i As Int32 = 0 To listTagId.Count - 1
                        FinTagBll.Data_finTag.ID = listTagId.Item(i)
                        FinTagBll.Data_finTag.FlagN1 = 0
                        FinTagBll.AddfinTag()
                    Next

                    FinTagBll.Data_finTag.ID = 0
                    ' ΣΠΑ adds three keys, 85 to 87, one more than the c17 version. For example,
                    ' 100, 200 and 300 give 600.
                    FinTagBll.Data_finTag.Amount = Val(SetAmount(GetTotalAmountSum("ΣΠΑ85"))) + Val(SetAmount(GetTotalAmountSum("ΣΠΑ86"))) + Val(SetAmount(GetTotalAmountSum("ΣΠΑ87")))
                    FinTagBll.Data_finTag.FYear = ThisYear
                    FinTagBll.Data_finTag.ElementName = "ΣΠΑ"
                    FinTagBll.AddfinTag()

                    listTagId = GetTagDataRecordId("ΣΠΑ", PrevYear, AccountPeriod)
                    For i As Int32 = 0 To listTagId.Count - 1
                        FinTagBll.Data_finTag.ID = listTagId.Item(i)
                        FinTagBll.Data_finTag.FlagN1 = 1
                        FinTagBll.AddfinTag()
                    Next

                    FinTagBll.Data_finTag.ID = 0
                    ' The previous-year ΣΠΑ figure repeats keys 85 to 87, and FlagN2 keeps
                    ' AccountPeriod for the next group.
                    FinTagBll.Data_finTag.Amount = Val(SetAmount(GetTotalAmountSumPrev("ΣΠΑ85"))) + Val(SetAmount(GetTotalAmountSumPrev("ΣΠΑ86"))) + Val(SetAmount(GetTotalAmountSumPrev("ΣΠΑ87")))
                    FinTagBll.Data_finTag.FYear = PrevYear
                    FinTagBll.Data_finTag.ElementName = "ΣΠΑ"
                    FinTagBll.Data_finTag.FlagN2 = AccountPeriod
                    FinTagBll.AddfinTag()

                End If

                ' This test repeats the 2015 threshold for the last group. ThisYear 2014 again
                ' falls to the Else branch here, so it uses lettered keys only in the ΕΔΟ to ΕΞΟ7
                ' group.
                If ThisYear >= 2015 Then

                    '401A
                    Dim listTagId = GetTagDataRecordId("ΜΚΟΒΚΠΚΕΕΕ", ThisYear)
                    ' The last group has five tags in both layouts. Each goes through the same
                    ' reset and add order as the earlier tags.
                    For i As Int32 = 0 To listTagId.Count - 1
                        FinTagBll.Data_finTag.ID = listTagId.Item(i)
                        FinTagBll.Data_finTag.FlagN1 = 0
                        FinTagBll.AddfinTag()
                    Next

                    FinTagBll.Data_finTag.ID = 0
                    ' In this layout ΜΚΟΒΚΠΚΕΕΕ adds three d1 keys with numbered letters, a1 to
                    ' a3, rather than single letters. For example, 40, 10 and 0 give 50.
                    FinTagBll.Data_finTag.Amount = Val(SetAmount(GetTotalAmountSum("d1.a1"))) + Val(SetAmount(GetTotalAmountSum("d1.a2"))) + Val(SetAmount(GetTotalAmountSum("d1.a3")))
                    FinTagBll.Data_finTag.FYear = ThisYear
                    FinTagBll.Data_finTag.ElementName = "ΜΚΟΒΚΠΚΕΕΕ"
                    FinTagBll.AddfinTag()

                    listTagId = GetTagDataRecordId("ΜΚΟΒΚΠΚΕΕΕ", PrevYear, AccountPeriod)
                    For i As Int32 = 0 To listTagId.Count - 1
                        FinTagBll.Data_finTag.ID = listTagId.Item(i)
                        FinTagBll.Data_finTag.FlagN1 = 1
                        FinTagBll.AddfinTag()
                    Next

                    FinTagBll.Data_finTag.ID = 0
                    ' The previous-year ΜΚΟΒΚΠΚΕΕΕ figure uses the same three d1.a keys.
                    FinTagBll.Data_finTag.Amount = Val(SetAmount(GetTotalAmountSumPrev("d1.a1"))) + Val(SetAmount(GetTotalAmountSumPrev("d1.a2"))) + Val(SetAmount(GetTotalAmountSumPrev("d1.a3")))
                    FinTagBll.Data_finTag.FYear = PrevYear
                    FinTagBll.Data_finTag.ElementName = "ΜΚΟΒΚΠΚΕΕΕ"
                    FinTagBll.Data_finTag.FlagN2 = AccountPeriod
                    FinTagBll.AddfinTag()


                    '401Β
                    listTagId = GetTagDataRecordId("ΕΚΚΠΥΚΕ", ThisYear)
                    ' ΕΚΚΠΥΚΕ current-year resets come next.
                    For i As Int32 = 0 To listTagId.Count - 1
                        FinTagBll.Data_finTag.ID = listTagId.Item(i)
                        FinTagBll.Data_finTag.FlagN1 = 0
                        FinTagBll.AddfinTag()
                    Next

                    FinTagBll.Data_finTag.ID = 0
                    ' ΕΚΚΠΥΚΕ adds d1.b1 to d1.b3. It shares the d1 prefix with the tag above but
                    ' uses a different letter group.
                    FinTagBll.Data_finTag.Amount = Val(SetAmount(GetTotalAmountSum("d1.b1"))) + Val(SetAmount(GetTotalAmountSum("d1.b2"))) + Val(SetAmount(GetTotalAmountSum("d1.b3")))
                    FinTagBll.Data_finTag.FYear = ThisYear
                    FinTagBll.Data_finTag.ElementName = "ΕΚΚΠΥΚΕ"
                    FinTagBll.AddfinTag()

                    listTagId = GetTagDataRecordId("ΕΚΚΠΥΚΕ", PrevYear, AccountPeriod)
                    For i As Int32 = 0 To listTagId.Count - 1
                        FinTagBll.Data_finTag.ID = listTagId.Item(i)
                        FinTagBll.Data_finTag.FlagN1 = 1
                        FinTagBll.AddfinTag()
                    Next

                    FinTagBll.Data_finTag.ID = 0
                    ' The previous-year ΕΚΚΠΥΚΕ total repeats the three d1.b keys.
                    FinTagBll.Data_finTag.Amount = Val(SetAmount(GetTotalAmountSumPrev("d1.b1"))) + Val(SetAmount(GetTotalAmountSumPrev("d1.b2"))) + Val(SetAmount(GetTotalAmountSumPrev("d1.b3")))
                    FinTagBll.Data_finTag.FYear = PrevYear
                    FinTagBll.Data_finTag.ElementName = "ΕΚΚΠΥΚΕ"
                    FinTagBll.Data_finTag.FlagN2 = AccountPeriod
                    FinTagBll.AddfinTag()

                    '401C
                    listTagId = GetTagDataRecordId("ΜΚΑΚΚΒΠΚΕΕΕ", ThisYear)
                    ' The ΜΚΑΚΚΒΠΚΕΕΕ reset passes found ids back with FlagN1 0.
                    For i As Int32 = 0 To listTagId.Count - 1
                        FinTagBll.Data_finTag.ID = listTagId.Item(i)
                        FinTagBll.Data_finTag.FlagN1 = 0
                        FinTagBll.AddfinTag()
                    Next

                    FinTagBll.Data_finTag.ID = 0
                    ' ΜΚΑΚΚΒΠΚΕΕΕ adds only two keys, d1.c1 and d1.c2. For example, 75 and 25 give
                    ' 100.
                    FinTagBll.Data_finTag.Amount = Val(SetAmount(GetTotalAmountSum("d1.c1"))) + Val(SetAmount(GetTotalAmountSum("d1.c2")))
                    FinTagBll.Data_finTag.FYear = ThisYear
                    FinTagBll.Data_finTag.ElementName = "ΜΚΑΚΚΒΠΚΕΕΕ"
                    FinTagBll.AddfinTag()

                    listTagId = GetTagDataRecordId("ΜΚΑΚΚΒΠΚΕΕΕ", PrevYear, AccountPeriod)
                    For i As Int32 = 0 To listTagId.Count - 1
                        FinTagBll.Data_finTag.ID = listTagId.Item(i)
                        FinTagBll.Data_finTag.FlagN1 = 1
                        FinTagBll.AddfinTag()
                    Next

                    FinTagBll.Data_finTag.ID = 0
                    ' The previous-year ΜΚΑΚΚΒΠΚΕΕΕ figure uses the same two d1.c keys.
                    FinTagBll.Data_finTag.Amount = Val(SetAmount(GetTotalAmountSumPrev("d1.c1"))) + Val(SetAmount(GetTotalAmountSumPrev("d1.c2")))
                    FinTagBll.Data_finTag.FYear = PrevYear
                    FinTagBll.Data_finTag.ElementName = "ΜΚΑΚΚΒΠΚΕΕΕ"
                    FinTagBll.Data_finTag.FlagN2 = AccountPeriod
                    FinTagBll.AddfinTag()


                    '402
                    listTagId = GetTagDataRecordId("ΜΚΟΒΙΤΚΕΕΕ", ThisYear)
                    ' ΜΚΟΒΙΤΚΕΕΕ current-year ids are reset before the new total.
                    For i As Int32 = 0 To listTagId.Count - 1
                        FinTagBll.Data_finTag.ID = listTagId.Item(i)
                        FinTagBll.Data_finTag.FlagN1 = 0
                        FinTagBll.AddfinTag()
                    Next

                    FinTagBll.Data_finTag.ID = 0
                    ' ΜΚΟΒΙΤΚΕΕΕ adds three d2 keys, a1 to a3.
                    FinTagBll.Data_finTag.Amount = Val(SetAmount(GetTotalAmountSum("d2.a1"))) + Val(SetAmount(GetTotalAmountSum("d2.a2"))) + Val(SetAmount(GetTotalAmountSum("d2.a3")))
                    FinTagBll.Data_finTag.FYear = ThisYear
                    FinTagBll.Data_finTag.ElementName = "ΜΚΟΒΙΤΚΕΕΕ"
                    FinTagBll.AddfinTag()

                    listTagId = GetTagDataRecordId("ΜΚΟΒΙΤΚΕΕΕ", PrevYear, AccountPeriod)
                    For i As Int32 = 0 To listTagId.Count - 1
                        FinTagBll.Data_finTag.ID = listTagId.Item(i)
                        FinTagBll.Data_finTag.FlagN1 = 1
                        FinTagBll.AddfinTag()
                    Next

                    FinTagBll.Data_finTag.ID = 0
                    ' The previous-year ΜΚΟΒΙΤΚΕΕΕ sum uses the same d2 keys.
                    FinTagBll.Data_finTag.Amount = Val(SetAmount(GetTotalAmountSumPrev("d2.a1"))) + Val(SetAmount(GetTotalAmountSumPrev("d2.a2"))) + Val(SetAmount(GetTotalAmountSumPrev("d2.a3")))
                    FinTagBll.Data_finTag.FYear = PrevYear
                    FinTagBll.Data_finTag.ElementName = "ΜΚΟΒΙΤΚΕΕΕ"
                    FinTagBll.Data_finTag.FlagN2 = AccountPeriod
                    FinTagBll.AddfinTag()


                    '403
                    listTagId = GetTagDataRecordId("ΜΚΟΒΚΕΤΠΚΕΕΕ", ThisYear)
                    ' ΜΚΟΒΚΕΤΠΚΕΕΕ is the last tag written in this branch.
                    For i As Int32 = 0 To listTagId.Count - 1
                        FinTagBll.Data_finTag.ID = listTagId.Item(i)
                        FinTagBll.Data_finTag.FlagN1 = 0
                        FinTagBll.AddfinTag()
                    Next

                    FinTagBll.Data_finTag.ID = 0
                    ' ΜΚΟΒΚΕΤΠΚΕΕΕ adds d3.a1 to d3.a3. For example, 0, 0 and 90 give 90.
                    FinTagBll.Data_finTag.Amount = Val(SetAmount(GetTotalAmountSum("d3.a1"))) + Val(SetAmount(GetTotalAmountSum("d3.a2"))) + Val(SetAmount(GetTotalAmountSum("d3.a3")))
                    FinTagBll.Data_finTag.FYear = ThisYear
                    FinTagBll.Data_finTag.ElementName = "ΜΚΟΒΚΕΤΠΚΕΕΕ"
                    FinTagBll.AddfinTag()

                    listTagId = GetTagDataRecordId("ΜΚΟΒΚΕΤΠΚΕΕΕ", PrevYear, AccountPeriod)
                    For i As Int32 = 0 To listTagId.Count - 1
                        FinTagBll.Data_finTag.ID = listTagId.Item(i)
                        FinTagBll.Data_finTag.FlagN1 = 1
                        FinTagBll.AddfinTag()
                    Next

                    FinTagBll.Data_finTag.ID = 0
                    ' The previous-year ΜΚΟΒΚΕΤΠΚΕΕΕ figure is the last AddfinTag call before
                    ' Insert when ThisYear is 2015 or later.
                    FinTagBll.Data_finTag.Amount = Val(SetAmount(GetTotalAmountSumPrev("d3.a1"))) + Val(SetAmount(GetTotalAmountSumPrev("d3.a2"))) + Val(SetAmount(GetTotalAmountSumPrev("d3.a3")))
                    FinTagBll.Data_finTag.FYear = PrevYear
                    FinTagBll.Data_finTag.ElementName = "ΜΚΟΒΚΕΤΠΚΕΕΕ"
                    FinTagBll.Data_finTag.FlagN2 = AccountPeriod
                    FinTagBll.AddfinTag()

                Else
                    '401A
                    Dim listTagId = GetTagDataRecordId("ΜΚΟΒΚΠΚΕΕΕ", ThisYear)
                    ' The older layout writes the same five tag names with numbered keys that
                    ' continue from ΣΠΑ87.
                    For i As Int32 = 0 To listTagId.Count - 1
                        FinTagBll.Data_finTag.ID = listTagId.Item(i)
                        FinTagBll.Data_finTag.FlagN1 = 0
                        FinTagBll.AddfinTag()
                    Next

                    FinTagBll.Data_finTag.ID = 0
                    ' ΜΚΟΒΚΠΚΕΕΕ adds keys 88 to 90, the same three-term count as its d1.a
                    ' version.
                    FinTagBll.Data_finTag.Amount = Val(SetAmount(GetTotalAmountSum("ΜΚΟΒΚΠΚΕΕΕ88"))) + Val(SetAmount(GetTotalAmountSum("ΜΚΟΒΚΠΚΕΕΕ89"))) + Val(SetAmount(GetTotalAmountSum("ΜΚΟΒΚΠΚΕΕΕ90")))
                    FinTagBll.Data_finTag.FYear = ThisYear
                    FinTagBll.Data_finTag.ElementName = "ΜΚΟΒΚΠΚΕΕΕ"
                    FinTagBll.AddfinTag()

                    listTagId = GetTagDataRecordId("ΜΚΟΒΚΠΚΕΕΕ", PrevYear, AccountPeriod)
                    For i As Int32 = 0 To listTagId.Count - 1
                        FinTagBll.Data_finTag.ID = listTagId.Item(i)
                        FinTagBll.Data_finTag.FlagN1 = 1
                        FinTagBll.AddfinTag()
                    Next

                    FinTagBll.Data_finTag.ID = 0
                    ' The previous-year ΜΚΟΒΚΠΚΕΕΕ total repeats keys 88 to 90.
                    FinTagBll.Data_finTag.Amount = Val(SetAmount(GetTotalAmountSumPrev("ΜΚΟΒΚΠΚΕΕΕ88"))) + Val(SetAmount(GetTotalAmountSumPrev("ΜΚΟΒΚΠΚΕΕΕ89"))) + Val(SetAmount(GetTotalAmountSumPrev("ΜΚΟΒΚΠΚΕΕΕ90")))
                    FinTagBll.Data_finTag.FYear = PrevYear
                    FinTagBll.Data_finTag.ElementName = "ΜΚΟΒΚΠΚΕΕΕ"
                    FinTagBll.Data_finTag.FlagN2 = AccountPeriod
                    FinTagBll.AddfinTag()

                    '401Β
                    listTagId = GetTagDataRecordId("ΕΚΚΠΥΚΕ", ThisYear)
                    ' ΕΚΚΠΥΚΕ current-year resets come next.
                    For i As Int32 = 0 To listTagId.Count - 1
                        FinTagBll.Data_finTag.ID = listTagId.Item(i)
                        FinTagBll.Data_finTag.FlagN1 = 0
                        FinTagBll.AddfinTag()
                    Next

                    FinTagBll.Data_finTag.ID = 0
                    ' ΕΚΚΠΥΚΕ adds keys 91 to 93. For example, 15, 15 and 20 give 50.
                    FinTagBll.Data_finTag.Amount = Val(SetAmount(GetTotalAmountSum("ΕΚΚΠΥΚΕ91"))) + Val(SetAmount(GetTotalAmountSum("ΕΚΚΠΥΚΕ92"))) + Val(SetAmount(GetTotalAmountSum("ΕΚΚΠΥΚΕ93")))
                    FinTagBll.Data_finTag.FYear = ThisYear
                    FinTagBll.Data_finTag.ElementName = "ΕΚΚΠΥΚΕ"
                    FinTagBll.AddfinTag()

                    listTagId = GetTagDataRecordId("ΕΚΚΠΥΚΕ", PrevYear, AccountPeriod)
                    For i As Int32 = 0 To listTagId.Count - 1
                        FinTagBll.Data_finTag.ID = listTagId.Item(i)
                        FinTagBll.Data_finTag.FlagN1 = 1
                        FinTagBll.AddfinTag()
                    Next

                    FinTagBll.Data_finTag.ID = 0
                    ' The previous-year ΕΚΚΠΥΚΕ figure uses keys 91 to 93.
                    FinTagBll.Data_finTag.Amount = Val(SetAmount(GetTotalAmountSumPrev("ΕΚΚΠΥΚΕ91"))) + Val(SetAmount(GetTotalAmountSumPrev("ΕΚΚΠΥΚΕ92"))) + Val(SetAmount(GetTotalAmountSumPrev("ΕΚΚΠΥΚΕ93")))
                    FinTagBll.Data_finTag.FYear = PrevYear
                    FinTagBll.Data_finTag.ElementName = "ΕΚΚΠΥΚΕ"
                    FinTagBll.Data_finTag.FlagN2 = AccountPeriod
                    FinTagBll.AddfinTag()

                    '401C
                    listTagId = GetTagDataRecordId("ΜΚΑΚΚΒΠΚΕΕΕ", ThisYear)
                    ' The ΜΚΑΚΚΒΠΚΕΕΕ reset follows the same FlagN1 0 rule.
                    For i As Int32 = 0 To listTagId.Count - 1
                        FinTagBll.Data_finTag.ID = listTagId.Item(i)
                        FinTagBll.Data_finTag.FlagN1 = 0
                        FinTagBll.AddfinTag()
                    Next

                    FinTagBll.Data_finTag.ID = 0
                    ' ΜΚΑΚΚΒΠΚΕΕΕ adds two keys, 94 and 95, matching the two d1.c keys in the
                    ' newer layout.
                    FinTagBll.Data_finTag.Amount = Val(SetAmount(GetTotalAmountSum("ΜΚΑΚΚΒΠΚΕΕΕ94"))) + Val(SetAmount(GetTotalAmountSum("ΜΚΑΚΚΒΠΚΕΕΕ95")))
                    FinTagBll.Data_finTag.FYear = ThisYear
                    FinTagBll.Data_finTag.ElementName = "ΜΚΑΚΚΒΠΚΕΕΕ"
                    FinTagBll.AddfinTag()

                    listTagId = GetTagDataRecordId("ΜΚΑΚΚΒΠΚΕΕΕ", PrevYear, AccountPeriod)
                    For i As Int32 = 0 To listTagId.Count - 1
                        FinTagBll.Data_finTag.ID = listTagId.Item(i)
                        FinTagBll.Data_finTag.FlagN1 = 1
                        FinTagBll.AddfinTag()
                    Next

                    FinTagBll.Data_finTag.ID = 0
                    ' The previous-year ΜΚΑΚΚΒΠΚΕΕΕ sum uses keys 94 and 95.
                    FinTagBll.Data_finTag.Amount = Val(SetAmount(GetTotalAmountSumPrev("ΜΚΑΚΚΒΠΚΕΕΕ94"))) + Val(SetAmount(GetTotalAmountSumPrev("ΜΚΑΚΚΒΠΚΕΕΕ95")))
                    FinTagBll.Data_finTag.FYear = PrevYear
                    FinTagBll.Data_finTag.ElementName = "ΜΚΑΚΚΒΠΚΕΕΕ"
                    FinTagBll.Data_finTag.FlagN2 = AccountPeriod
                    FinTagBll.AddfinTag()


                    '402
                    listTagId = GetTagDataRecordId("ΜΚΟΒΙΤΚΕΕΕ", ThisYear)
                    ' ΜΚΟΒΙΤΚΕΕΕ current-year ids are reset next.
                    For i As Int32 = 0 To listTagId.Count - 1
                        FinTagBll.Data_finTag.ID = listTagId.Item(i)
                        FinTagBll.Data_finTag.FlagN1 = 0
                        FinTagBll.AddfinTag()
                    Next

                    FinTagBll.Data_finTag.ID = 0
                    ' ΜΚΟΒΙΤΚΕΕΕ adds keys 96 to 98.
                    FinTagBll.Data_finTag.Amount = Val(SetAmount(GetTotalAmountSum("ΜΚΟΒΙΤΚΕΕΕ96"))) + Val(SetAmount(GetTotalAmountSum("ΜΚΟΒΙΤΚΕΕΕ97"))) + Val(SetAmount(GetTotalAmountSum("ΜΚΟΒΙΤΚΕΕΕ98")))
                    FinTagBll.Data_finTag.FYear = ThisYear
                    FinTagBll.Data_finTag.ElementName = "ΜΚΟΒΙΤΚΕΕΕ"
                    FinTagBll.AddfinTag()

                    listTagId = GetTagDataRecordId("ΜΚΟΒΙΤΚΕΕΕ", PrevYear, AccountPeriod)
                    For i As Int32 = 0 To listTagId.Count - 1
                        FinTagBll.Data_finTag.ID = listTagId.Item(i)
                        FinTagBll.Data_finTag.FlagN1 = 1
                        FinTagBll.AddfinTag()
                    Next

                    FinTagBll.Data_finTag.ID = 0
                    ' The previous-year ΜΚΟΒΙΤΚΕΕΕ total repeats keys 96 to 98.
                    FinTagBll.Data_finTag.Amount = Val(SetAmount(GetTotalAmountSumPrev("ΜΚΟΒΙΤΚΕΕΕ96"))) + Val(SetAmount(GetTotalAmountSumPrev("ΜΚΟΒΙΤΚΕΕΕ97"))) + Val(SetAmount(GetTotalAmountSumPrev("ΜΚΟΒΙΤΚΕΕΕ98")))
                    FinTagBll.Data_finTag.FYear = PrevYear
                    FinTagBll.Data_finTag.ElementName = "ΜΚΟΒΙΤΚΕΕΕ"
                    FinTagBll.Data_finTag.FlagN2 = AccountPeriod
                    FinTagBll.AddfinTag()


                    '403
                    listTagId = GetTagDataRecordId("ΜΚΟΒΚΕΤΠΚΕΕΕ", ThisYear)
                    ' ΜΚΟΒΚΕΤΠΚΕΕΕ is the final tag in this branch.
                    For i As Int32 = 0 To listTagId.Count - 1
                        FinTagBll.Data_finTag.ID = listTagId.Item(i)
                        FinTagBll.Data_finTag.FlagN1 = 0
                        FinTagBll.AddfinTag()
                    Next

                    FinTagBll.Data_finTag.ID = 0
                    ' ΜΚΟΒΚΕΤΠΚΕΕΕ adds keys 99 to 101, which close the running numbers that start
                    ' at EDO2. For example, 1, 2 and 3 give 6.
                    FinTagBll.Data_finTag.Amount = Val(SetAmount(GetTotalAmountSum("ΜΚΟΒΚΕΤΠΚΕΕΕ99"))) + Val(SetAmount(GetTotalAmountSum("ΜΚΟΒΚΕΤΠΚΕΕΕ100"))) + Val(SetAmount(GetTotalAmountSum("ΜΚΟΒΚΕΤΠΚΕΕΕ101")))
                    FinTagBll.Data_finTag.FYear = ThisYear
                    FinTagBll.Data_finTag.ElementName = "ΜΚΟΒΚΕΤΠΚΕΕΕ"
                    FinTagBll.AddfinTag()

                    listTagId = GetTagDataRecordId("ΜΚΟΒΚΕΤΠΚΕΕΕ", PrevYear, AccountPeriod)
                    For i As Int32 = 0 To listTagId.Count - 1
                        FinTagBll.Data_finTag.ID = listTagId.Item(i)
                        FinTagBll.Data_finTag.FlagN1 = 1
                        FinTagBll.AddfinTag()
                    Next

                    FinTagBll.Data_finTag.ID = 0
                    ' The previous-year ΜΚΟΒΚΕΤΠΚΕΕΕ sum is the last amount built before Insert
                    ' when ThisYear is before 2015.
                    FinTagBll.Data_finTag.Amount = Val(SetAmount(GetTotalAmountSumPrev("ΜΚΟΒΚΕΤΠΚΕΕΕ99"))) + Val(SetAmount(GetTotalAmountSumPrev("ΜΚΟΒΚΕΤΠΚΕΕΕ100"))) + Val(SetAmount(GetTotalAmountSumPrev("ΜΚΟΒΚΕΤΠΚΕΕΕ101")))
                    FinTagBll.Data_finTag.FYear = PrevYear
                    FinTagBll.Data_finTag.ElementName = "ΜΚΟΒΚΕΤΠΚΕΕΕ"
                    FinTagBll.Data_finTag.FlagN2 = AccountPeriod
                    FinTagBll.AddfinTag()

                End If


                ' A new BrasatiaException object from getNewObject is created once, after every
                ' reset and add above, and is passed to Insert.
                Dim SetDif As BrasatiaException.BrasatiaException = BrasatiaException.BrasatiaException.getNewObject()

                Dim flg As Boolean
                ' Insert runs once for the company id in _LocalTmpCompId, and no AddfinTag call
                ' above passes that id, so every record built in this method is saved together
                ' here. If any step above throws, control never reaches this call.
                flg = FinTagBll.Insert(SetDif, _LocalTmpCompId)
            End If
        End If

    End Sub


#End Region
End Class
