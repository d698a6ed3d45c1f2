Imports W23ACUtility.Converts
Partial Public Class ImportNewPdf

    ''' <summary>
    ''' Computes one financial-tag record per tag and year and hands the set to the business layer
    ''' in a single Insert call for the active company. Every tag follows the same sequence on the
    ''' one Data_finTag object owned by bllFinancialTag. First, GetTagDataRecordId returns the IDs
    ''' already held for the tag and year, and each ID is re-added with FlagN1 set to c_L2. Then ID
    ''' is reset to 0, and a new record with Amount, FYear and ElementName is added.
    ''' TotalCurrentAssets is read from rows of the tag-data table. The other tags are sums of
    ''' GetFieldValue lookups and are built only from 2006 onwards.
    ''' </summary>
    Private Sub XBRLInsert(ByVal value As String)
        ' Every record in this method goes through this one instance and its single Data_finTag
        ' object. A property that is not reassigned before an AddfinTag call keeps the value the
        ' previous call left in it. The order of assignments and AddfinTag calls therefore decides
        ' what each record holds.
        Dim bllFinancialTag As New W23ACBLL.FinancialTag_BLL
        ' If ds is Nothing, or if it has no TblNm_TagData table, the method ends without calling
        ' AddfinTag or Insert, so nothing is stored.
        If Not ds Is Nothing Then
            ' DataTableCollection returns Nothing for a table name it does not hold, rather than
            ' throwing, which is why this test is enough to guard the Select below.
            If Not ds.Tables(TblNm_TagData) Is Nothing Then
                ''***************XBRL Data saving
                ''1-TotalCurrentAssets
                Dim lsTagRecordId As ArrayList
                ' Only rows whose ElementName is TotalCurrentAssets are taken, ordered by that
                ' column. If no row matches, the array is empty and the loop body never runs. If
                ' several rows match, each one produces its own pair of current-year and
                ' previous-year records in turn.
                Dim arrRows() As DataRow = ds.Tables(TblNm_TagData).Select("ElementName='TotalCurrentAssets'", "elementName")
                Dim ro As DataRow
                For Each ro In arrRows
                    ' The filter matches on ElementName, but the lookup and the stored tag name
                    ' both use the alias column of the row. Current-year lookups pass 0 as the
                    ' third argument, while previous-year lookups pass FinancialYrPrvFlg.
                    lsTagRecordId = GetTagDataRecordId(CStr(NullToValue(ro(c_ElementAlias), "")), FinancialYr, 0)
                    ' An empty list gives For 0 To -1, so nothing is re-added. Each returned ID is
                    ' written back with FlagN1 set to c_L2 before the new figure is added.
                    For j As Integer = 0 To lsTagRecordId.Count - 1
                        bllFinancialTag.Data_finTag.ID = lsTagRecordId.Item(j)
                        bllFinancialTag.Data_finTag.FlagN1 = CDbl(c_L2)
                        bllFinancialTag.AddfinTag()
                    Next
                    ' The ID must go back to 0 before the new record is added. Without this reset,
                    ' the record would still carry the last existing ID taken in the loop above.
                    bllFinancialTag.Data_finTag.ID = 0
                    ' Val reads only the leading numeric part of its text. For example,
                    ' Val("12abc") gives 12, and text that does not start with a number gives 0. A
                    ' cell that cannot be parsed is therefore stored as 0 rather than raising an
                    ' error.
                    bllFinancialTag.Data_finTag.Amount = Val(GetFieldValue(VrE(ro.Item(c_Closing_Balance))))
                    bllFinancialTag.Data_finTag.FYear = FinancialYr
                    bllFinancialTag.Data_finTag.ElementName = CStr(NullToValue(ro(c_ElementAlias), ""))
                    bllFinancialTag.AddfinTag()

                    ' This is the second half of the pair for the same row and alias. The previous
                    ' year is looked up with FinancialYrPrvFlg, the same flag that is later
                    ' written into FlagN2.
                    lsTagRecordId = GetTagDataRecordId(CStr(NullToValue(ro(c_ElementAlias), "")), FinancialYrPrv, FinancialYrPrvFlg)
                    For j As Integer = 0 To lsTagRecordId.Count - 1
                        bllFinancialTag.Data_finTag.ID = lsTagRecordId.Item(j)
                        bllFinancialTag.Data_finTag.FlagN1 = CDbl(c_L2)
                        bllFinancialTag.AddfinTag()
                    Next
                    bllFinancialTag.Data_finTag.ID = 0
                    ' The previous-year amount comes from the preceding-year balance column of the
                    ' same row. The current-year amount used the closing-balance column.
                    bllFinancialTag.Data_finTag.Amount = Val(GetFieldValue(VrE(ro.Item(c_Preceding_year_Closing_Balance))))
                    bllFinancialTag.Data_finTag.FYear = FinancialYrPrv
                    bllFinancialTag.Data_finTag.ElementName = CStr(NullToValue(ro(c_ElementAlias), ""))
                    ' FlagN2 is assigned only before previous-year records. From here on it keeps
                    ' FinancialYrPrvFlg for every later AddfinTag call unless it is changed again.
                    bllFinancialTag.Data_finTag.FlagN2 = FinancialYrPrvFlg
                    bllFinancialTag.AddfinTag()
                Next
                ' This test reads as FinancialYr >= 2006. For 2005, only the TotalCurrentAssets
                ' records above are added. For 2006, every computed tag below is added as well,
                ' and Insert still runs in both cases.
                If Not FinancialYr < 2006 Then
                    ''*********************************************** IND AS ONLY
                    '' -----------------------------------------------------------------
                    ' ''1-TotalEquity 
                    lsTagRecordId = GetTagDataRecordId("TotalEquity", FinancialYr, 0)
                    ' From here, each computed tag repeats the row pattern with a fixed tag name.
                    ' It re-adds the IDs already held for the year, resets ID, and adds one record
                    ' whose Amount is a sum of GetFieldValue lookups.
                    For j As Integer = 0 To lsTagRecordId.Count - 1
                        bllFinancialTag.Data_finTag.ID = lsTagRecordId.Item(j)
                        bllFinancialTag.Data_finTag.FlagN1 = CDbl(c_L2)
                        bllFinancialTag.AddfinTag()
                    Next
                    bllFinancialTag.Data_finTag.ID = 0
                    ' '' ''1-TotalEquity 
                    bllFinancialTag.Data_finTag.Amount = Val(GetFieldValue("1131231")) + Val(GetFieldValue("1131345")) + Val(GetFieldValue("1131350"))
                    ' Each term is converted by Val on its own. One unreadable field adds 0 while
                    ' the other terms still count. For example, fields reading 100, x and 50 give
                    ' an Amount of 150.
                    bllFinancialTag.Data_finTag.FYear = FinancialYr
                    bllFinancialTag.Data_finTag.ElementName = "TotalEquity"
                    bllFinancialTag.AddfinTag()

                    ' The previous-year TotalEquity record goes through the same steps, with
                    ' FinancialYrPrvFlg in the lookup and in FlagN2.
                    lsTagRecordId = GetTagDataRecordId("TotalEquity", FinancialYrPrv, FinancialYrPrvFlg)
                    For j As Integer = 0 To lsTagRecordId.Count - 1
                        bllFinancialTag.Data_finTag.ID = lsTagRecordId.Item(j)
                        bllFinancialTag.Data_finTag.FlagN1 = CDbl(c_L2)
                        bllFinancialTag.AddfinTag()
                    Next
                    bllFinancialTag.Data_finTag.ID = 0
                    ' The previous-year sum uses its own keys, three of them here as for the
                    ' current year. Each year's total is therefore set only by the keys listed
                    ' in its own statement.
                    bllFinancialTag.Data_finTag.Amount = Val(GetFieldValue("2131404")) + Val(GetFieldValue("2131427")) + Val(GetFieldValue("2131432"))
                    ' The colon lets two assignments share one line. Both must still come before
                    ' AddfinTag, or the record would carry the year and name of the previous tag.
                    bllFinancialTag.Data_finTag.FYear = FinancialYrPrv : bllFinancialTag.Data_finTag.ElementName = "TotalEquity"
                    bllFinancialTag.Data_finTag.FlagN2 = FinancialYrPrvFlg
                    bllFinancialTag.AddfinTag()


                    '1-TotalEquityLiabilities 
                    lsTagRecordId = GetTagDataRecordId("TotalEquityLiabilities", FinancialYr, 0)
                    ' TotalEquityLiabilities is computed independently rather than from the
                    ' TotalEquity record added above. Its current-year sum repeats the three
                    ' TotalEquity keys and adds two more.
                    For j As Integer = 0 To lsTagRecordId.Count - 1
                        bllFinancialTag.Data_finTag.ID = lsTagRecordId.Item(j)
                        bllFinancialTag.Data_finTag.FlagN1 = CDbl(c_L2)
                        bllFinancialTag.AddfinTag()
                    Next
                    bllFinancialTag.Data_finTag.ID = 0
                    '1-Equity And Liabilities
                    bllFinancialTag.Data_finTag.Amount = Val(GetFieldValue("1131231")) + Val(GetFieldValue("1131345")) + Val(GetFieldValue("1131350")) + Val(GetFieldValue("1171432")) + Val(GetFieldValue("1171445"))
                    ' The year and name are set after Amount but before AddfinTag. Only their
                    ' values at the moment of the call matter.
                    bllFinancialTag.Data_finTag.FYear = FinancialYr
                    bllFinancialTag.Data_finTag.ElementName = "TotalEquityLiabilities"
                    bllFinancialTag.AddfinTag()

                    ' The previous-year total repeats the three previous-year TotalEquity keys and
                    ' adds two further keys.
                    lsTagRecordId = GetTagDataRecordId("TotalEquityLiabilities", FinancialYrPrv, FinancialYrPrvFlg)
                    For j As Integer = 0 To lsTagRecordId.Count - 1
                        bllFinancialTag.Data_finTag.ID = lsTagRecordId.Item(j)
                        bllFinancialTag.Data_finTag.FlagN1 = CDbl(c_L2)
                        bllFinancialTag.AddfinTag()
                    Next
                    bllFinancialTag.Data_finTag.ID = 0
                    '1-Equity And Liabilities
                    bllFinancialTag.Data_finTag.Amount = Val(GetFieldValue("2131404")) + Val(GetFieldValue("2131427")) + Val(GetFieldValue("2131432")) + Val(GetFieldValue("2171443")) + Val(GetFieldValue("2171485"))
                    bllFinancialTag.Data_finTag.FYear = FinancialYrPrv : bllFinancialTag.Data_finTag.ElementName = "TotalEquityLiabilities"
                    bllFinancialTag.Data_finTag.FlagN2 = FinancialYrPrvFlg
                    ' This is the last record of the equity group. The profit-and-loss tags follow
                    ' in the same current-year, then previous-year order.
                    bllFinancialTag.AddfinTag()


                    '1- NetProfitLossForPeriod Begin
                    lsTagRecordId = GetTagDataRecordId("NetProfitLossForPeriod", FinancialYr, 0)
                    ' NetProfitLossForPeriod sums five dotted keys for each year. The keys are
                    ' passed to GetFieldValue exactly as written.
                    For j As Integer = 0 To lsTagRecordId.Count - 1
                        bllFinancialTag.Data_finTag.ID = lsTagRecordId.Item(j)
                        bllFinancialTag.Data_finTag.FlagN1 = CDbl(c_L2)
                        bllFinancialTag.AddfinTag()
                    Next
                    bllFinancialTag.Data_finTag.ID = 0

                    '1- NetProfitLossForPeriods
                    bllFinancialTag.Data_finTag.Amount = Val(GetFieldValue("2.223.4341")) + Val(GetFieldValue("2.223.4505")) + _
                    Val(GetFieldValue("2.225.4563")) + Val(GetFieldValue("2.225.4627")) + Val(GetFieldValue("2.225.4649"))
                    ' The current-year record for this tag is added here, after the IDs already
                    ' held for FinancialYr have been re-added.
                    bllFinancialTag.Data_finTag.FYear = FinancialYr : bllFinancialTag.Data_finTag.ElementName = "NetProfitLossForPeriod"
                    bllFinancialTag.AddfinTag()

                    ' The previous-year lookup uses FinancialYrPrvFlg. The five keys in the sum
                    ' below differ from the current-year keys.
                    lsTagRecordId = GetTagDataRecordId("NetProfitLossForPeriod", FinancialYrPrv, FinancialYrPrvFlg)
                    For j As Integer = 0 To lsTagRecordId.Count - 1
                        bllFinancialTag.Data_finTag.ID = lsTagRecordId.Item(j)
                        bllFinancialTag.Data_finTag.FlagN1 = CDbl(c_L2)
                        bllFinancialTag.AddfinTag()
                    Next
                    '' ''Part of NetProfitLossForPeriod End 
                    bllFinancialTag.Data_finTag.ID = 0
                    '1- NetProfitLossForPeriods
                    bllFinancialTag.Data_finTag.Amount = Val(GetFieldValue("2.222.4345")) + Val(GetFieldValue("2.222.4509")) + _
                   Val(GetFieldValue("2.224.4564")) + Val(GetFieldValue("2.224.4625")) + Val(GetFieldValue("2.224.4650"))
                    ' FlagN2 is assigned again on the next line, so this record takes
                    ' FinancialYrPrvFlg whatever value was set earlier.
                    bllFinancialTag.Data_finTag.FYear = FinancialYrPrv : bllFinancialTag.Data_finTag.ElementName = "NetProfitLossForPeriod"
                    bllFinancialTag.Data_finTag.FlagN2 = FinancialYrPrvFlg
                    bllFinancialTag.AddfinTag()

                    ' ProfitLossFromOperations gets only a current-year record. No previous-year
                    ' lookup or record follows for this tag.
                    lsTagRecordId = GetTagDataRecordId("ProfitLossFromOperations", FinancialYr, 0)
                    For j As Integer = 0 To lsTagRecordId.Count - 1
                        bllFinancialTag.Data_finTag.ID = lsTagRecordId.Item(j)
                        bllFinancialTag.Data_finTag.FlagN1 = CDbl(c_L2)
                        bllFinancialTag.AddfinTag()
                    Next
                    bllFinancialTag.Data_finTag.ID = 0


                    '' ProfitLossFromOperations
                    bllFinancialTag.Data_finTag.Amount = Val(GetFieldValue("241004001")) + Val(GetFieldValue("241204201"))
                    ' The two keys summed above have no dots, unlike the keys of the neighbouring
                    ' tags.
                    bllFinancialTag.Data_finTag.FYear = FinancialYr : bllFinancialTag.Data_finTag.ElementName = "ProfitLossFromOperations"
                    bllFinancialTag.AddfinTag()


                    'TaxExpense Begin
                    lsTagRecordId = GetTagDataRecordId("TaxExpense", FinancialYr, 0)
                    ' TaxExpense sums two keys for each year, and the two years use different key
                    ' pairs.
                    For j As Integer = 0 To lsTagRecordId.Count - 1
                        bllFinancialTag.Data_finTag.ID = lsTagRecordId.Item(j)
                        bllFinancialTag.Data_finTag.FlagN1 = CDbl(c_L2)
                        bllFinancialTag.AddfinTag()
                    Next
                    bllFinancialTag.Data_finTag.ID = 0

                    '' Tax Expence
                    bllFinancialTag.Data_finTag.Amount = Val(GetFieldValue("2.231.4460")) + Val(GetFieldValue("2.233.4480"))
                    ' The current-year tax record is added here. The previous-year IDs are
                    ' re-added only afterwards, in the loop that follows.
                    bllFinancialTag.Data_finTag.FYear = FinancialYr : bllFinancialTag.Data_finTag.ElementName = "TaxExpense"
                    bllFinancialTag.AddfinTag()
                    ''TaxExpense
                    lsTagRecordId = GetTagDataRecordId("TaxExpense", FinancialYrPrv, FinancialYrPrvFlg)
                    ' Previous-year tax records go through the same re-add-then-insert order,
                    ' keyed on FinancialYrPrv and FinancialYrPrvFlg.
                    For j As Integer = 0 To lsTagRecordId.Count - 1
                        bllFinancialTag.Data_finTag.ID = lsTagRecordId.Item(j)
                        bllFinancialTag.Data_finTag.FlagN1 = CDbl(c_L2)
                        bllFinancialTag.AddfinTag()
                    Next
                    ' ''Part TaxExpence End 
                    bllFinancialTag.Data_finTag.ID = 0
                    ' The previous-year tax amount is the sum of its own two keys, read from the
                    ' fields in the same way as the current-year pair.
                    bllFinancialTag.Data_finTag.Amount = Val(GetFieldValue("2.231.4456")) + Val(GetFieldValue("2.233.4482"))
                    bllFinancialTag.Data_finTag.FYear = FinancialYrPrv : bllFinancialTag.Data_finTag.ElementName = "TaxExpense"
                    bllFinancialTag.Data_finTag.FlagN2 = FinancialYrPrvFlg
                    bllFinancialTag.AddfinTag()

                    'TotalOtherComprehensiveIncome
                    lsTagRecordId = GetTagDataRecordId("TotalOtherComprehensiveIncome", FinancialYr, 0)
                    ' TotalOtherComprehensiveIncome sums two keys for each year, following the
                    ' same lookup and re-add steps.
                    For j As Integer = 0 To lsTagRecordId.Count - 1
                        bllFinancialTag.Data_finTag.ID = lsTagRecordId.Item(j)
                        bllFinancialTag.Data_finTag.FlagN1 = CDbl(c_L2)
                        bllFinancialTag.AddfinTag()
                    Next
                    bllFinancialTag.Data_finTag.ID = 0
                    ' If both fields are unreadable, the record is still added, with an Amount of
                    ' 0.
                    bllFinancialTag.Data_finTag.Amount = Val(GetFieldValue("2221185")) + Val(GetFieldValue("2421598"))
                    bllFinancialTag.Data_finTag.FYear = FinancialYr
                    bllFinancialTag.Data_finTag.ElementName = "TotalOtherComprehensiveIncome"
                    bllFinancialTag.AddfinTag()

                    lsTagRecordId = GetTagDataRecordId("TotalOtherComprehensiveIncome", FinancialYrPrv, FinancialYrPrvFlg)
                    For j As Integer = 0 To lsTagRecordId.Count - 1
                        bllFinancialTag.Data_finTag.ID = lsTagRecordId.Item(j)
                        bllFinancialTag.Data_finTag.FlagN1 = CDbl(c_L2)
                        bllFinancialTag.AddfinTag()
                    Next
                    ' ''Part TotalOtherComprehensiveIncome End
                    bllFinancialTag.Data_finTag.ID = 0
                    ' This previous-year sum has its own pair of keys, and neither of them appears
                    ' in the current-year sum.
                    bllFinancialTag.Data_finTag.Amount = Val(GetFieldValue("2222185")) + Val(GetFieldValue("2422033"))
                    bllFinancialTag.Data_finTag.FYear = FinancialYrPrv
                    bllFinancialTag.Data_finTag.ElementName = "TotalOtherComprehensiveIncome"
                    bllFinancialTag.Data_finTag.FlagN2 = FinancialYrPrvFlg
                    bllFinancialTag.AddfinTag()
                    '' NetCashUsedInInvestingActivities
                    lsTagRecordId = GetTagDataRecordId("NetCashUsedInInvestingActivities", FinancialYr, 0)
                    ' NetCashUsedInInvestingActivities, like ProfitLossFromOperations, is written
                    ' for the current year only, from four keys.
                    For j As Integer = 0 To lsTagRecordId.Count - 1
                        bllFinancialTag.Data_finTag.ID = lsTagRecordId.Item(j)
                        bllFinancialTag.Data_finTag.FlagN1 = CDbl(c_L2)
                        bllFinancialTag.AddfinTag()
                    Next
                    bllFinancialTag.Data_finTag.ID = 0

                    '' NetCashUsedInInvestingActivities
                    bllFinancialTag.Data_finTag.Amount = Val(GetFieldValue("11710163")) + Val(GetFieldValue("11710290")) + _
                                                                Val(GetFieldValue("11710418")) + Val(GetFieldValue("11710546"))
                    bllFinancialTag.Data_finTag.FYear = FinancialYr : bllFinancialTag.Data_finTag.ElementName = "NetCashUsedInInvestingActivities"
                    ' No previous-year record is added for this tag, so only IDs held for
                    ' FinancialYr are re-added before it.
                    bllFinancialTag.AddfinTag()


                    '4-Depreciation begin
                    lsTagRecordId = GetTagDataRecordId("Depreciation", FinancialYr, 0)
                    ' Depreciation sums three keys for each year, and each year has its own set of
                    ' keys.
                    For j As Integer = 0 To lsTagRecordId.Count - 1
                        bllFinancialTag.Data_finTag.ID = lsTagRecordId.Item(j)
                        bllFinancialTag.Data_finTag.FlagN1 = CDbl(c_L2)
                        bllFinancialTag.AddfinTag()
                    Next
                    bllFinancialTag.Data_finTag.ID = 0

                    '1-Depreciation 
                    bllFinancialTag.Data_finTag.Amount = Val(GetFieldValue("171551")) + Val(GetFieldValue("171553")) + Val(GetFieldValue("301639"))
                    ' The current-year depreciation record is added here, once its existing IDs
                    ' for FinancialYr have been re-added.
                    bllFinancialTag.Data_finTag.FYear = FinancialYr : bllFinancialTag.Data_finTag.ElementName = "Depreciation"
                    bllFinancialTag.AddfinTag()

                    lsTagRecordId = GetTagDataRecordId("Depreciation", FinancialYrPrv, FinancialYrPrvFlg)
                    ' The previous-year Depreciation IDs are fetched with FinancialYrPrvFlg and
                    ' re-added before the new previous-year figure is written.
                    For j As Integer = 0 To lsTagRecordId.Count - 1
                        bllFinancialTag.Data_finTag.ID = lsTagRecordId.Item(j)
                        bllFinancialTag.Data_finTag.FlagN1 = CDbl(c_L2)
                        bllFinancialTag.AddfinTag()
                    Next
                    '' ''Part Depreciation End 
                    bllFinancialTag.Data_finTag.ID = 0

                    '1-Depreciation
                    bllFinancialTag.Data_finTag.Amount = Val(GetFieldValue("171661")) + Val(GetFieldValue("171667")) + Val(GetFieldValue("301702"))
                    ' FlagN2 is set on the next line, so the previous-year record carries
                    ' FinancialYrPrvFlg.
                    bllFinancialTag.Data_finTag.FYear = FinancialYrPrv : bllFinancialTag.Data_finTag.ElementName = "Depreciation"
                    bllFinancialTag.Data_finTag.FlagN2 = FinancialYrPrvFlg
                    bllFinancialTag.AddfinTag()

                    '4-Depreciation end

                    '1-NetIncreaseDecreaseInCashAndCashEquivalents
                    lsTagRecordId = GetTagDataRecordId("NetIncreaseDecreaseInCashAndCashEquivalents", FinancialYr, 0)
                    ' NetIncreaseDecreaseInCashAndCashEquivalents sums three keys for each year,
                    ' and each year has its own set of keys.
                    For j As Integer = 0 To lsTagRecordId.Count - 1
                        bllFinancialTag.Data_finTag.ID = lsTagRecordId.Item(j)
                        bllFinancialTag.Data_finTag.FlagN1 = CDbl(c_L2)
                        bllFinancialTag.AddfinTag()
                    Next
                    bllFinancialTag.Data_finTag.ID = 0

                    '1-NetIncreaseDecreaseInCashAndCashEquivalents FinancialYr
                    bllFinancialTag.Data_finTag.Amount = Val(GetFieldValue("151264")) + Val(GetFieldValue("181331")) + Val(GetFieldValue("131244"))
                    ' The three current-year keys are added together above, and the result is
                    ' stored for FinancialYr.
                    bllFinancialTag.Data_finTag.FYear = FinancialYr : bllFinancialTag.Data_finTag.ElementName = "NetIncreaseDecreaseInCashAndCashEquivalents"
                    bllFinancialTag.AddfinTag()
                    '1-NetIncreaseDecreaseInCashAndCashEquivalents FinancialYrPrv
                    lsTagRecordId = GetTagDataRecordId("NetIncreaseDecreaseInCashAndCashEquivalents", FinancialYrPrv, FinancialYrPrvFlg)
                    ' The previous-year lookup and re-add steps match those of the other tags.
                    For j As Integer = 0 To lsTagRecordId.Count - 1
                        bllFinancialTag.Data_finTag.ID = lsTagRecordId.Item(j)
                        bllFinancialTag.Data_finTag.FlagN1 = CDbl(c_L2)
                        bllFinancialTag.AddfinTag()
                    Next
                    bllFinancialTag.Data_finTag.ID = 0


                    '1-NetIncreaseDecreaseInCashAndCashEquivalents FinancialYrPrv
                    bllFinancialTag.Data_finTag.Amount = Val(GetFieldValue("151297")) + Val(GetFieldValue("181332")) + Val(GetFieldValue("131304"))
                    ' The three previous-year keys give the Amount for FinancialYrPrv.
                    bllFinancialTag.Data_finTag.FYear = FinancialYrPrv : bllFinancialTag.Data_finTag.ElementName = "NetIncreaseDecreaseInCashAndCashEquivalents"
                    bllFinancialTag.Data_finTag.FlagN2 = FinancialYrPrvFlg
                    bllFinancialTag.AddfinTag()

                    '4-CostOfMaterialsConsumedAndSales
                    lsTagRecordId = GetTagDataRecordId("CostOfMaterialsConsumedAndSales", FinancialYr, 0)
                    ' CostOfMaterialsConsumedAndSales sums five dotted keys for each year.
                    For j As Integer = 0 To lsTagRecordId.Count - 1
                        bllFinancialTag.Data_finTag.ID = lsTagRecordId.Item(j)
                        bllFinancialTag.Data_finTag.FlagN1 = CDbl(c_L2)
                        bllFinancialTag.AddfinTag()
                    Next
                    bllFinancialTag.Data_finTag.ID = 0


                    '4-CostOfMaterialsConsumedAndSales
                    bllFinancialTag.Data_finTag.Amount = Val(GetFieldValue("2.231.4383")) + Val(GetFieldValue("2.231.4384")) + _
                                                         Val(GetFieldValue("2.231.4385")) + Val(GetFieldValue("2.231.4453")) + _
                                                         Val(GetFieldValue("2.231.4455"))
                    ' The current-year record is added after the existing FinancialYr IDs have
                    ' been re-added.
                    bllFinancialTag.Data_finTag.FYear = FinancialYr : bllFinancialTag.Data_finTag.ElementName = "CostOfMaterialsConsumedAndSales"
                    bllFinancialTag.AddfinTag()

                    lsTagRecordId = GetTagDataRecordId("CostOfMaterialsConsumedAndSales", FinancialYrPrv, FinancialYrPrvFlg)
                    ' The previous-year IDs are re-added before the five previous-year keys are
                    ' summed below.
                    For j As Integer = 0 To lsTagRecordId.Count - 1
                        bllFinancialTag.Data_finTag.ID = lsTagRecordId.Item(j)
                        bllFinancialTag.Data_finTag.FlagN1 = CDbl(c_L2)
                        bllFinancialTag.AddfinTag()
                    Next
                    '' ''Part of CostOfMaterialsConsumedAndSales End 
                    bllFinancialTag.Data_finTag.ID = 0

                    '4- CostOfMaterialsConsumedAndSales
                    bllFinancialTag.Data_finTag.Amount = Val(GetFieldValue("2.231.4363")) + Val(GetFieldValue("2.231.4364")) + _
                                                        Val(GetFieldValue("2.231.4365")) + Val(GetFieldValue("2.231.4425")) + _
                                                        +Val(GetFieldValue("2.231.4454"))
                    ' In the sum above, the last term follows both the continued + and a unary +.
                    ' The unary + leaves its value unchanged, so exactly five terms are added.
                    bllFinancialTag.Data_finTag.FYear = FinancialYrPrv : bllFinancialTag.Data_finTag.ElementName = "CostOfMaterialsConsumedAndSales"
                    bllFinancialTag.Data_finTag.FlagN2 = FinancialYrPrvFlg
                    bllFinancialTag.AddfinTag()


                    '4-OtherIncome
                    lsTagRecordId = GetTagDataRecordId("OtherIncome", FinancialYr, 0)
                    ' OtherIncome sums three keys for each year.
                    For j As Integer = 0 To lsTagRecordId.Count - 1
                        bllFinancialTag.Data_finTag.ID = lsTagRecordId.Item(j)
                        bllFinancialTag.Data_finTag.FlagN1 = CDbl(c_L2)
                        bllFinancialTag.AddfinTag()
                    Next
                    bllFinancialTag.Data_finTag.ID = 0

                    ' The first two keys have a different dotted layout from the third. All three
                    ' go through GetFieldValue and Val in the same way.
                    bllFinancialTag.Data_finTag.Amount = Val(GetFieldValue("12.322.4707")) + Val(GetFieldValue("12.322.4712")) + Val(GetFieldValue("222.249.4341"))
                    bllFinancialTag.Data_finTag.FYear = FinancialYr : bllFinancialTag.Data_finTag.ElementName = "OtherIncome"
                    bllFinancialTag.AddfinTag()

                    '4-OtherIncome
                    lsTagRecordId = GetTagDataRecordId("OtherIncome", FinancialYrPrv, FinancialYrPrvFlg)
                    ' The previous-year OtherIncome IDs are looked up with FinancialYrPrvFlg
                    ' before the new record is added.
                    For j As Integer = 0 To lsTagRecordId.Count - 1
                        bllFinancialTag.Data_finTag.ID = lsTagRecordId.Item(j)
                        bllFinancialTag.Data_finTag.FlagN1 = CDbl(c_L2)
                        bllFinancialTag.AddfinTag()
                    Next
                    '' ''Part of OtherIncome End 
                    bllFinancialTag.Data_finTag.ID = 0
                    ' The previous-year amount is built from the three keys listed here, converted
                    ' term by term with Val.
                    bllFinancialTag.Data_finTag.Amount = Val(GetFieldValue("12.322.4707")) + Val(GetFieldValue("12.322.4712")) + Val(GetFieldValue("222.249.4345"))
                    bllFinancialTag.Data_finTag.FYear = FinancialYrPrv : bllFinancialTag.Data_finTag.ElementName = "OtherIncome"
                    bllFinancialTag.Data_finTag.FlagN2 = FinancialYrPrvFlg
                    bllFinancialTag.AddfinTag()

                    '4-OtherExpenses
                    lsTagRecordId = GetTagDataRecordId("OtherExpenses", FinancialYr, 0)
                    ' OtherExpenses sums ten keys for each year. A field that cannot be read adds
                    ' 0 to the total.
                    For j As Integer = 0 To lsTagRecordId.Count - 1
                        bllFinancialTag.Data_finTag.ID = lsTagRecordId.Item(j)
                        bllFinancialTag.Data_finTag.FlagN1 = CDbl(c_L2)
                        bllFinancialTag.AddfinTag()
                    Next
                    bllFinancialTag.Data_finTag.ID = 0

                    '4- OtherExpenses
                    bllFinancialTag.Data_finTag.Amount = Val(GetFieldValue("2.231.4366")) + Val(GetFieldValue("2.231.4367")) + Val(GetFieldValue("2.231.4391")) + Val(GetFieldValue("2.231.4392")) + _
                                                         Val(GetFieldValue("2.231.4398")) + Val(GetFieldValue("2.231.4399")) + Val(GetFieldValue("2.231.4400")) + Val(GetFieldValue("2.231.4401")) + _
                                                         Val(GetFieldValue("2.231.4457")) + Val(GetFieldValue("2.231.4459"))
                    ' The current-year OtherExpenses record is added here.
                    bllFinancialTag.Data_finTag.FYear = FinancialYr : bllFinancialTag.Data_finTag.ElementName = "OtherExpenses"
                    bllFinancialTag.AddfinTag()

                    '4-OtherExpenses
                    lsTagRecordId = GetTagDataRecordId("OtherExpenses", FinancialYrPrv, FinancialYrPrvFlg)
                    ' The previous-year OtherExpenses IDs are re-added before the new record, as
                    ' for every other tag.
                    For j As Integer = 0 To lsTagRecordId.Count - 1
                        bllFinancialTag.Data_finTag.ID = lsTagRecordId.Item(j)
                        bllFinancialTag.Data_finTag.FlagN1 = CDbl(c_L2)
                        bllFinancialTag.AddfinTag()
                    Next
                    bllFinancialTag.Data_finTag.ID = 0

                    '4- OtherExpenses
                    bllFinancialTag.Data_finTag.Amount = Val(GetFieldValue("2.231.4366")) + Val(GetFieldValue("2.231.4367")) + Val(GetFieldValue("2.231.4391")) + Val(GetFieldValue("2.231.4392")) + _
                                                         Val(GetFieldValue("2.231.4398")) + Val(GetFieldValue("2.231.4399")) + Val(GetFieldValue("2.231.4400")) + Val(GetFieldValue("2.231.4401")) + _
                                                         Val(GetFieldValue("2.231.4457")) + Val(GetFieldValue("2.231.4459"))
                    ' This is the last AddfinTag call of the method. The figures added so far are
                    ' stored by the single Insert below.
                    bllFinancialTag.Data_finTag.FYear = FinancialYrPrv : bllFinancialTag.Data_finTag.ElementName = "OtherExpenses"
                    bllFinancialTag.Data_finTag.FlagN2 = FinancialYrPrvFlg
                    bllFinancialTag.AddfinTag()
                End If
                ' End Ind AS Tag Data

                objException = BrasatiaException.BrasatiaException.getNewObject()
                ' Insert runs once, after every AddfinTag call, with a freshly obtained exception
                ' object and _LocalTmpCompId as the company. It is reached whenever the tag-data
                ' table exists, including for years before 2006.
                Dim blnInsert As Boolean = bllFinancialTag.Insert(objException, _LocalTmpCompId)
            End If
        End If
        ''''''''''''''''''''Completed XBRL Data insert
    End Sub

End Class
