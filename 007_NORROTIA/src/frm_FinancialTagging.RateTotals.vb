Imports AdvancedDataGridView
Imports W23ACBLL
Imports W23ACEntity
Imports Brasatia.Web.WebUtil23AC

Partial Public Class frm_FinancialTagging
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Recomputes derived rate totals on the tagging tree grid and saves any that have changed.
    ''' There are seven blocks, one per tag field. Each block checks that the field holds a name
    ''' longer than its own key and finds that element's row. It then sums figures from related rows
    ''' column by column and compares the sums with the figures the row already shows. Only when
    ''' some figure differs does a block write the sums into the row and pass current-year,
    ''' prior-year, page-link and child-link records to the one FinancialTag_BLL object made at the
    ''' start. A single Insert at the end commits what was gathered, then either rebinds the grid or
    ''' shows the database error.
    ''' </summary>
    Private firstFinancialYear As Integer
    ''' <summary>
    ''' Year put on the second record of every changed element, while firstFinancialYear goes on the
    ''' first record. Both fields are only read here, so they must be set before SaveStringArray
    ''' runs, or every record carries the Integer default of 0.
    ''' </summary>
    Private secondFinancialYear As Integer
    ''' <summary>
    ''' Copied into FlagN2 of each second-year record. No first-year record in this method sets
    ''' FlagN2.
    ''' </summary>
    Private secondYearFlag As Integer

    ''' <summary>SaveStringArray
    ''' </summary>
    Private Sub SaveStringArray()

        ' All seven blocks share this one business object, so every record they describe goes
        ' through the same final Insert call. Each record is described by setting properties on
        ' Data_finTag and then calling AddfinTag.
        Dim stringTagBll As New FinancialTag_BLL
        ' Holds the element row of whichever block is running. Each block reassigns it before use.
        Dim child1 As AdvancedDataGridView.TreeGridNode
        Dim pageGridId As Integer
        Dim childId As Integer
        ' Any block that finds a stale figure sets this to True. It alone decides whether Insert
        ' runs and whether the grid is rebound at the end.
        Dim updateActionPerformed As Boolean
        updateActionPerformed = False

        ' Both ids start at zero, so the greater-than-zero tests further down skip the link
        ' records unless GetAttributeAndChildIdByBottomId gives them positive values. They are
        ' only assigned here and through that call, so a later block sees whatever the previous
        ' call left in them.
        pageGridId = 0
        childId = 0

        ' Reused by every block for the element name taken from its tag field.
        Dim accountName As String

        ' The tag field's Value names the element this block works on. Trim is called on it
        ' directly, so it must hold a string.
        accountName = oXBRLTag_webTaxRatesCarriedForward.Value
        ' A name no longer than the literal key counts as unset, and the whole block is skipped.
        ' The key here has 25 characters, so a trimmed value of 25 characters or fewer leads to no
        ' lookup and no write.
        If accountName.Trim().Length > "WebTaxRatesCarriedForward".Length Then
            ' setting attributeId and childId which filled in GUI
            GetAttributeAndChildIdByBottomId(accountName, pageGridId, childId)

            ' The element row itself. Its cells 43 to 46 hold the stored figures compared below,
            ' and cells 47 to 50 supply the two yearly records. If the name is not found, the
            ' block ends without changing anything.
            child1 = GetChildNodeByName(accountName)
            If child1 IsNot Nothing Then
                ' Each total starts at 0.0, so a related row missing from the grid adds nothing.
                ' If neither row of a pair is found, the total stays 0.0, and a stored nonzero
                ' figure is then replaced by 0.0.
                Dim RateUK As Double = 0.0
                Dim RateUS As Double = 0.0
                Dim RateAU As Double = 0.0
                Dim RateEU As Double = 0.0

                Dim RateUK1 As TreeGridNode = GetChildNodeByName("RateIncludesUnitedKingdomBrasatiaType")
                ' Every total pairs a base row with its after-adjustments row, and each rate reads
                ' its own column on both rows: 39 for RateUK, 40 for RateUS, 41 for RateAU and 42
                ' for RateEU.
                Dim RateUK2 As TreeGridNode = GetChildNodeByName("RateIncludesUnitedKingdomBrasatiaTypeAfterAdjustments")
                Dim RateUS1 As TreeGridNode = GetChildNodeByName("RateIncludesUnitedStatesBrasatiaType")
                Dim RateUS2 As TreeGridNode = GetChildNodeByName("RateIncludesUnitedStatesBrasatiaTypeAfterAdjustments")
                Dim RateAU1 As TreeGridNode = GetChildNodeByName("RateIncludesAustralianBrasatiaType")
                Dim RateAU2 As TreeGridNode = GetChildNodeByName("RateIncludesAustralianBrasatiaTypeAfterAdjustments")
                Dim RateEU1 As TreeGridNode = GetChildNodeByName("RateIncludesEuropeanBrasatiaType")
                Dim RateEU2 As TreeGridNode = GetChildNodeByName("RateIncludesEuropeanBrasatiaTypeAfterAdjustments")

                ' The base row assigns and the adjusted row adds, so the order matters; reversed,
                ' the second statement would overwrite the first value. For example, cell 39
                ' holding 0.2 on the base row and 0.05 on the adjusted row gives RateUK = 0.25.
                If RateUK1 IsNot Nothing Then
                    RateUK = GetNumericValue(RateUK1.Cells(39).Value)
                End If
                If RateUK2 IsNot Nothing Then
                    RateUK += GetNumericValue(RateUK2.Cells(39).Value)
                End If

                ' Same pattern in column 40. If only the adjusted row exists, RateUS is just its
                ' value added to 0.0.
                If RateUS1 IsNot Nothing Then
                    RateUS = GetNumericValue(RateUS1.Cells(40).Value)
                End If
                If RateUS2 IsNot Nothing Then
                    RateUS += GetNumericValue(RateUS2.Cells(40).Value)
                End If

                ' Column 41 for both rows of the third pair.
                If RateAU1 IsNot Nothing Then
                    RateAU = GetNumericValue(RateAU1.Cells(41).Value)
                End If
                If RateAU2 IsNot Nothing Then
                    RateAU += GetNumericValue(RateAU2.Cells(41).Value)
                End If

                ' Column 42 for both rows of the last pair. GetNumericValue converts whatever
                ' object each cell holds before it is added.
                If RateEU1 IsNot Nothing Then
                    RateEU = GetNumericValue(RateEU1.Cells(42).Value)
                End If
                If RateEU2 IsNot Nothing Then
                    RateEU += GetNumericValue(RateEU2.Cells(42).Value)
                End If



                If GetNumericValue(child1.Cells(43).Value) <> RateUK OrElse GetNumericValue(child1.Cells(44).Value) <> RateUS OrElse GetNumericValue(child1.Cells(45).Value) <> RateAU OrElse GetNumericValue(child1.Cells(46).Value) <> RateEU Then
                    ' Reached when any of cells 43 to 46 differs from its sum. The comparison is
                    ' exact on Double, so 0.25 stored against 0.25 computed passes without action,
                    ' while 0.25 against 0.3 starts the full write of all four cells and all
                    ' records.
                    updateActionPerformed = True

                    ' All four cells are overwritten together, including any that already matched,
                    ' so the row always ends up showing the complete set of sums.
                    child1.Cells(43).Value = RateUK
                    child1.Cells(44).Value = RateUS
                    child1.Cells(45).Value = RateAU
                    child1.Cells(46).Value = RateEU

                    ' The yearly records are added with ID 0. The link records below put the grid
                    ' ids in ID instead.
                    stringTagBll.Data_finTag.ID = 0
                    ' Amount for the current year comes from cell 47 and the element name from
                    ' cell 48 of the same row. The parent, account and role names are set to empty
                    ' strings.
                    stringTagBll.Data_finTag.Amount = GetNumericValue(child1.Cells(47).Value)
                    stringTagBll.Data_finTag.FYear = firstFinancialYear
                    stringTagBll.Data_finTag.ParentElementName = ""
                    stringTagBll.Data_finTag.AccountName = ""
                    stringTagBll.Data_finTag.RoleName = ""
                    stringTagBll.Data_finTag.ElementName = GetStringValue(child1.Cells(48).Value)
                    ' First of up to four AddfinTag calls for each changed element, in this order:
                    ' current year, prior year, page link, child link.
                    stringTagBll.AddfinTag()

                    ' inserting additonal data to database for potential 2nd year data
                    stringTagBll.Data_finTag.ID = 0
                    ' Cells 49 and 50 give the second-year amount and element name. Unlike the
                    ' first record, the amount is assigned straight from the cell value.
                    stringTagBll.Data_finTag.Amount = child1.Cells(49).Value
                    stringTagBll.Data_finTag.FYear = secondFinancialYear
                    stringTagBll.Data_finTag.ParentElementName = ""
                    stringTagBll.Data_finTag.AccountName = ""
                    stringTagBll.Data_finTag.RoleName = ""
                    stringTagBll.Data_finTag.ElementName = GetStringValue(child1.Cells(50).Value)
                    ' Of the two yearly records, only this second one is given FlagN2.
                    stringTagBll.Data_finTag.FlagN2 = secondYearFlag
                    stringTagBll.AddfinTag()


                    ' A page link is added only for a positive pageGridId. Only ID and FlagN1 are
                    ' set before this call; amount, year and names are not assigned again.
                    If pageGridId > 0 Then
                        stringTagBll.Data_finTag.ID = pageGridId
                        stringTagBll.Data_finTag.FlagN1 = GRDTYP_PAGE
                        stringTagBll.AddfinTag()
                    End If

                    ' The child link follows the same rule with childId and GRDTYP_CHILD. If both
                    ' ids are positive, two link records follow the yearly pair.
                    If childId > 0 Then
                        stringTagBll.Data_finTag.ID = childId
                        stringTagBll.Data_finTag.FlagN1 = GRDTYP_CHILD
                        stringTagBll.AddfinTag()
                    End If
                End If

            End If
        End If


        ' Second block, with the same steps as the first shifted twelve columns. The sums read
        ' cells 51 to 54, the stored figures are cells 55 to 58, and cells 59 to 62 supply the
        ' yearly records.
        accountName = oXBRLTag_CurrentFederalTaxexpenses.Value
        ' This key is also 25 characters long, so only a trimmed value of 26 characters or more
        ' goes on to the lookup.
        If accountName.Trim().Length > "CurrentFederalTaxexpenses".Length Then
            ' setting attributeId and childId which filled in GUI
            GetAttributeAndChildIdByBottomId(accountName, pageGridId, childId)

            ' The related rows are looked up again by the same names as in the first block, but
            ' this time their cells 51 to 54 are read.
            child1 = GetChildNodeByName(accountName)
            If child1 IsNot Nothing Then
                ' Starts at 0.0 for the same reason as before: a missing related row contributes
                ' nothing to its total.
                Dim RateUK As Double = 0.0
                Dim RateUS As Double = 0.0
                Dim RateAU As Double = 0.0
                Dim RateEU As Double = 0.0


                Dim RateUK1 As TreeGridNode = GetChildNodeByName("RateIncludesUnitedKingdomBrasatiaType")
                Dim RateUK2 As TreeGridNode = GetChildNodeByName("RateIncludesUnitedKingdomBrasatiaTypeAfterAdjustments")
                Dim RateUS1 As TreeGridNode = GetChildNodeByName("RateIncludesUnitedStatesBrasatiaType")
                Dim RateUS2 As TreeGridNode = GetChildNodeByName("RateIncludesUnitedStatesBrasatiaTypeAfterAdjustments")
                Dim RateAU1 As TreeGridNode = GetChildNodeByName("RateIncludesAustralianBrasatiaType")
                Dim RateAU2 As TreeGridNode = GetChildNodeByName("RateIncludesAustralianBrasatiaTypeAfterAdjustments")
                Dim RateEU1 As TreeGridNode = GetChildNodeByName("RateIncludesEuropeanBrasatiaType")
                Dim RateEU2 As TreeGridNode = GetChildNodeByName("RateIncludesEuropeanBrasatiaTypeAfterAdjustments")

                ' Worked example: base row cell 51 at 0.19 and adjusted row cell 51 at 0.0 give
                ' RateUK = 0.19, which is then compared with cell 55.
                If RateUK1 IsNot Nothing Then
                    RateUK = GetNumericValue(RateUK1.Cells(51).Value)
                End If
                If RateUK2 IsNot Nothing Then
                    RateUK += GetNumericValue(RateUK2.Cells(51).Value)
                End If

                ' Column 52 on both rows of the second pair.
                If RateUS1 IsNot Nothing Then
                    RateUS = GetNumericValue(RateUS1.Cells(52).Value)
                End If
                If RateUS2 IsNot Nothing Then
                    RateUS += GetNumericValue(RateUS2.Cells(52).Value)
                End If

                ' Column 53 on both rows of the third pair.
                If RateAU1 IsNot Nothing Then
                    RateAU = GetNumericValue(RateAU1.Cells(53).Value)
                End If
                If RateAU2 IsNot Nothing Then
                    RateAU += GetNumericValue(RateAU2.Cells(53).Value)
                End If

                ' Column 54 on both rows of the last pair.
                If RateEU1 IsNot Nothing Then
                    RateEU = GetNumericValue(RateEU1.Cells(54).Value)
                End If
                If RateEU2 IsNot Nothing Then
                    RateEU += GetNumericValue(RateEU2.Cells(54).Value)
                End If


                If GetNumericValue(child1.Cells(55).Value) <> RateUK OrElse GetNumericValue(child1.Cells(56).Value) <> RateUS OrElse GetNumericValue(child1.Cells(57).Value) <> RateAU OrElse GetNumericValue(child1.Cells(58).Value) <> RateEU Then
                    ' Any mismatch among cells 55 to 58 marks the run as needing Insert and
                    ' rewrites all four cells.
                    updateActionPerformed = True

                    child1.Cells(55).Value = RateUK
                    child1.Cells(56).Value = RateUS
                    child1.Cells(57).Value = RateAU
                    child1.Cells(58).Value = RateEU

                    ' The current-year record takes its amount from cell 59 and its element name
                    ' from cell 60, and is dated firstFinancialYear.
                    stringTagBll.Data_finTag.ID = 0
                    stringTagBll.Data_finTag.Amount = GetNumericValue(child1.Cells(59).Value)
                    stringTagBll.Data_finTag.FYear = firstFinancialYear
                    stringTagBll.Data_finTag.ParentElementName = ""
                    stringTagBll.Data_finTag.AccountName = ""
                    stringTagBll.Data_finTag.RoleName = ""
                    stringTagBll.Data_finTag.ElementName = GetStringValue(child1.Cells(60).Value)
                    stringTagBll.AddfinTag()

                    ' inserting additonal data to database for potential 2nd year data
                    stringTagBll.Data_finTag.ID = 0
                    ' Cells 61 and 62 feed the second-year record, dated secondFinancialYear and
                    ' flagged with secondYearFlag.
                    stringTagBll.Data_finTag.Amount = child1.Cells(61).Value
                    stringTagBll.Data_finTag.FYear = secondFinancialYear
                    stringTagBll.Data_finTag.ParentElementName = ""
                    stringTagBll.Data_finTag.AccountName = ""
                    stringTagBll.Data_finTag.RoleName = ""
                    stringTagBll.Data_finTag.ElementName = GetStringValue(child1.Cells(62).Value)
                    stringTagBll.Data_finTag.FlagN2 = secondYearFlag
                    stringTagBll.AddfinTag()


                    ' The ids compared here are the ones left by this block's call to
                    ' GetAttributeAndChildIdByBottomId.
                    If pageGridId > 0 Then
                        stringTagBll.Data_finTag.ID = pageGridId
                        stringTagBll.Data_finTag.FlagN1 = GRDTYP_PAGE
                        stringTagBll.AddfinTag()
                    End If

                    ' The child link is added only when childId is above zero.
                    If childId > 0 Then
                        stringTagBll.Data_finTag.ID = childId
                        stringTagBll.Data_finTag.FlagN1 = GRDTYP_CHILD
                        stringTagBll.AddfinTag()
                    End If
                End If

            End If
        End If

        ' Third block, shifted twelve more columns. The sums read cells 63 to 66, the stored
        ' figures are cells 67 to 70, and cells 71 to 74 supply the yearly records.
        accountName = oXBRLTag_TotalPromotionalItems.Value
        ' The key has 21 characters, so a trimmed value must be at least 22 characters long to be
        ' processed.
        If accountName.Trim().Length > "TotalPromotionalItems".Length Then
            ' setting attributeId and childId which filled in GUI
            GetAttributeAndChildIdByBottomId(accountName, pageGridId, childId)

            ' The lookup is by the name in the tag field; a name not in the grid skips the block.
            child1 = GetChildNodeByName(accountName)
            If child1 IsNot Nothing Then
                Dim RateUK As Double = 0.0
                Dim RateUS As Double = 0.0
                Dim RateAU As Double = 0.0
                Dim RateEU As Double = 0.0


                Dim RateUK1 As TreeGridNode = GetChildNodeByName("RateIncludesUnitedKingdomBrasatiaType")
                Dim RateUK2 As TreeGridNode = GetChildNodeByName("RateIncludesUnitedKingdomBrasatiaTypeAfterAdjustments")
                Dim RateUS1 As TreeGridNode = GetChildNodeByName("RateIncludesUnitedStatesBrasatiaType")
                Dim RateUS2 As TreeGridNode = GetChildNodeByName("RateIncludesUnitedStatesBrasatiaTypeAfterAdjustments")
                Dim RateAU1 As TreeGridNode = GetChildNodeByName("RateIncludesAustralianBrasatiaType")
                Dim RateAU2 As TreeGridNode = GetChildNodeByName("RateIncludesAustralianBrasatiaTypeAfterAdjustments")
                Dim RateEU1 As TreeGridNode = GetChildNodeByName("RateIncludesEuropeanBrasatiaType")
                Dim RateEU2 As TreeGridNode = GetChildNodeByName("RateIncludesEuropeanBrasatiaTypeAfterAdjustments")

                ' Same base-plus-adjusted sum, now in column 63. For example, 0.1 and 0.15 give
                ' RateUK = 0.25.
                If RateUK1 IsNot Nothing Then
                    RateUK = GetNumericValue(RateUK1.Cells(63).Value)
                End If
                If RateUK2 IsNot Nothing Then
                    RateUK += GetNumericValue(RateUK2.Cells(63).Value)
                End If

                ' Column 64 on both rows of the second pair.
                If RateUS1 IsNot Nothing Then
                    RateUS = GetNumericValue(RateUS1.Cells(64).Value)
                End If
                If RateUS2 IsNot Nothing Then
                    RateUS += GetNumericValue(RateUS2.Cells(64).Value)
                End If

                ' Column 65 on both rows of the third pair.
                If RateAU1 IsNot Nothing Then
                    RateAU = GetNumericValue(RateAU1.Cells(65).Value)
                End If
                If RateAU2 IsNot Nothing Then
                    RateAU += GetNumericValue(RateAU2.Cells(65).Value)
                End If

                ' Column 66 on both rows of the last pair.
                If RateEU1 IsNot Nothing Then
                    RateEU = GetNumericValue(RateEU1.Cells(66).Value)
                End If
                If RateEU2 IsNot Nothing Then
                    RateEU += GetNumericValue(RateEU2.Cells(66).Value)
                End If


                If GetNumericValue(child1.Cells(67).Value) <> RateUK OrElse GetNumericValue(child1.Cells(68).Value) <> RateUS OrElse GetNumericValue(child1.Cells(69).Value) <> RateAU OrElse GetNumericValue(child1.Cells(70).Value) <> RateEU Then
                    ' A difference in any of cells 67 to 70 rewrites all four and queues the
                    ' records.
                    updateActionPerformed = True

                    child1.Cells(67).Value = RateUK
                    child1.Cells(68).Value = RateUS
                    child1.Cells(69).Value = RateAU
                    child1.Cells(70).Value = RateEU

                    ' Cells 71 and 72 give the current-year amount and element name.
                    stringTagBll.Data_finTag.ID = 0
                    stringTagBll.Data_finTag.Amount = GetNumericValue(child1.Cells(71).Value)
                    stringTagBll.Data_finTag.FYear = firstFinancialYear
                    stringTagBll.Data_finTag.ParentElementName = ""
                    stringTagBll.Data_finTag.AccountName = ""
                    stringTagBll.Data_finTag.RoleName = ""
                    stringTagBll.Data_finTag.ElementName = GetStringValue(child1.Cells(72).Value)
                    stringTagBll.AddfinTag()

                    ' inserting additonal data to database for potential 2nd year data
                    stringTagBll.Data_finTag.ID = 0
                    ' Cells 73 and 74 give the prior-year amount and element name.
                    stringTagBll.Data_finTag.Amount = child1.Cells(73).Value
                    stringTagBll.Data_finTag.FYear = secondFinancialYear
                    stringTagBll.Data_finTag.ParentElementName = ""
                    stringTagBll.Data_finTag.AccountName = ""
                    stringTagBll.Data_finTag.RoleName = ""
                    stringTagBll.Data_finTag.ElementName = GetStringValue(child1.Cells(74).Value)
                    stringTagBll.Data_finTag.FlagN2 = secondYearFlag
                    stringTagBll.AddfinTag()


                    ' Page and child links are added under the same positive-id rule as the
                    ' earlier blocks.
                    If pageGridId > 0 Then
                        stringTagBll.Data_finTag.ID = pageGridId
                        stringTagBll.Data_finTag.FlagN1 = GRDTYP_PAGE
                        stringTagBll.AddfinTag()
                    End If

                    If childId > 0 Then
                        stringTagBll.Data_finTag.ID = childId
                        stringTagBll.Data_finTag.FlagN1 = GRDTYP_CHILD
                        stringTagBll.AddfinTag()
                    End If
                End If

            End If
        End If


        ' Fourth block, which keeps only two totals. Both come from the LowerLimitOfRange and
        ' UpperLimitOfRange rows: column 75 of each is summed into RateUK and column 76 of each
        ' into RateUS. The stored figures are cells 77 and 78, and cells 79 to 82 supply the
        ' yearly records.
        accountName = oXBRLTag_ContingentNotToBeEarnedProbability.Value
        ' The key has 34 characters, so a trimmed value must be at least 35 characters long.
        If accountName.Trim().Length > "ContingentNotToBeEarnedProbability".Length Then
            ' setting attributeId and childId which filled in GUI
            GetAttributeAndChildIdByBottomId(accountName, pageGridId, childId)

            child1 = GetChildNodeByName(accountName)
            If child1 IsNot Nothing Then
                ' Only two totals exist here, so the comparison and write below cover just two
                ' cells.
                Dim RateUK As Double = 0.0
                Dim RateUS As Double = 0.0


                Dim RateUK1 As TreeGridNode = GetChildNodeByName("LowerLimitOfRange")
                Dim RateUK2 As TreeGridNode = GetChildNodeByName("UpperLimitOfRange")

                ' Worked example: a lower limit of 1 and an upper limit of 3 in cell 75 give
                ' RateUK = 4.
                If RateUK1 IsNot Nothing Then
                    RateUK = GetNumericValue(RateUK1.Cells(75).Value)
                End If
                If RateUK2 IsNot Nothing Then
                    RateUK += GetNumericValue(RateUK2.Cells(75).Value)
                End If

                ' The same two rows are read again, this time in cell 76. A row that is missing
                ' adds nothing to this total either.
                If RateUK1 IsNot Nothing Then
                    RateUS = GetNumericValue(RateUK1.Cells(76).Value)
                End If
                If RateUK2 IsNot Nothing Then
                    RateUS += GetNumericValue(RateUK2.Cells(76).Value)
                End If


                If GetNumericValue(child1.Cells(77).Value) <> RateUK OrElse GetNumericValue(child1.Cells(78).Value) <> RateUS Then
                    ' Set when cell 77 or 78 differs from its total. Both cells are then rewritten
                    ' together.
                    updateActionPerformed = True

                    child1.Cells(77).Value = RateUK
                    child1.Cells(78).Value = RateUS

                    ' Cells 79 and 80 give the current-year amount and element name.
                    stringTagBll.Data_finTag.ID = 0
                    stringTagBll.Data_finTag.Amount = GetNumericValue(child1.Cells(79).Value)
                    stringTagBll.Data_finTag.FYear = firstFinancialYear
                    stringTagBll.Data_finTag.ParentElementName = ""
                    stringTagBll.Data_finTag.AccountName = ""
                    stringTagBll.Data_finTag.RoleName = ""
                    stringTagBll.Data_finTag.ElementName = GetStringValue(child1.Cells(80).Value)
                    stringTagBll.AddfinTag()

                    ' inserting additonal data to database for potential 2nd year data
                    stringTagBll.Data_finTag.ID = 0
                    ' Cells 81 and 82 give the prior-year amount and element name.
                    stringTagBll.Data_finTag.Amount = child1.Cells(81).Value
                    stringTagBll.Data_finTag.FYear = secondFinancialYear
                    stringTagBll.Data_finTag.ParentElementName = ""
                    stringTagBll.Data_finTag.AccountName = ""
                    stringTagBll.Data_finTag.RoleName = ""
                    stringTagBll.Data_finTag.ElementName = GetStringValue(child1.Cells(82).Value)
                    stringTagBll.Data_finTag.FlagN2 = secondYearFlag
                    stringTagBll.AddfinTag()


                    ' Link records follow under the same rules, using the ids from this block's
                    ' lookup.
                    If pageGridId > 0 Then
                        stringTagBll.Data_finTag.ID = pageGridId
                        stringTagBll.Data_finTag.FlagN1 = GRDTYP_PAGE
                        stringTagBll.AddfinTag()
                    End If

                    If childId > 0 Then
                        stringTagBll.Data_finTag.ID = childId
                        stringTagBll.Data_finTag.FlagN1 = GRDTYP_CHILD
                        stringTagBll.AddfinTag()
                    End If
                End If

            End If
        End If


        ' Fifth block, with four totals built from rows of different counts. RateUK sums three
        ' rows in cell 83, RateUS two rows in cell 84 and RateNegUK two rows in cell 85. RateNegUS
        ' comes from one row in cell 86. The stored figures are cells 87 to 90, and cells 91 to 94
        ' supply the yearly records.
        accountName = oXBRLTag_BrasatiaMaximumLossWillBeIncurred.Value
        ' The key has 33 characters, so a trimmed value must be at least 34 characters long.
        If accountName.Trim().Length > "BrasatiaMaximumLossWillBeIncurred".Length Then
            ' setting attributeId and childId which filled in GUI
            GetAttributeAndChildIdByBottomId(accountName, pageGridId, childId)

            child1 = GetChildNodeByName(accountName)
            If child1 IsNot Nothing Then
                ' Four totals, each starting at 0.0 so that any missing row contributes nothing.
                Dim RateUK As Double = 0.0
                Dim RateUS As Double = 0.0
                Dim RateNegUK As Double = 0.0
                Dim RateNegUS As Double = 0.0


                Dim RateUK1 As TreeGridNode = GetChildNodeByName("RateBandOneGrossAssetsBrasatiaType")
                Dim RateUK2 As TreeGridNode = GetChildNodeByName("RateBandOneGrossAssetsBrasatiaTypeNotOverFiveMillionConvertedToGBP")
                Dim RateUK3 As TreeGridNode = GetChildNodeByName("RateBandOneGrossAssetsBrasatiaTypeNotOverFortyMillionConvertedToGBP")
                Dim RateUS1 As TreeGridNode = GetChildNodeByName("RateBandOneGrossAssetsBrasatiaTypeNotOverFiveMillionConvertedToUSD")
                Dim RateUS2 As TreeGridNode = GetChildNodeByName("RateBandOneGrossAssetsBrasatiaTypeNotOverFortyMillionConvertedToUSD")
                Dim RateNegUK1 As TreeGridNode = GetChildNodeByName("RateBandOneNegativeIfLossWillBeIncurredBrasatiaType")
                Dim RateNegUK2 As TreeGridNode = GetChildNodeByName("RateBandOneNegativeIfLossWillBeIncurredBrasatiaTypeNotOverFiveMillionConvertedToGBP")
                Dim RateNegUS1 As TreeGridNode = GetChildNodeByName("RateBandOneNegativeIfLossWillBeIncurredBrasatiaTypeNotOverFiveMillionConvertedToUSD")

                ' Three rows feed RateUK. For example, 0.1, 0.2 and 0.05 in cell 83 give 0.35.
                If RateUK1 IsNot Nothing Then
                    RateUK = GetNumericValue(RateUK1.Cells(83).Value)
                End If
                If RateUK2 IsNot Nothing Then
                    RateUK += GetNumericValue(RateUK2.Cells(83).Value)
                End If
                If RateUK3 IsNot Nothing Then
                    RateUK += GetNumericValue(RateUK3.Cells(83).Value)
                End If

                ' Two rows feed RateUS in cell 84.
                If RateUS1 IsNot Nothing Then
                    RateUS = GetNumericValue(RateUS1.Cells(84).Value)
                End If
                If RateUS2 IsNot Nothing Then
                    RateUS += GetNumericValue(RateUS2.Cells(84).Value)
                End If

                ' Two rows feed RateNegUK in cell 85.
                If RateNegUK1 IsNot Nothing Then
                    RateNegUK = GetNumericValue(RateNegUK1.Cells(85).Value)
                End If
                If RateNegUK2 IsNot Nothing Then
                    RateNegUK += GetNumericValue(RateNegUK2.Cells(85).Value)
                End If

                ' RateNegUS has a single source row, so it is assigned rather than summed, and it
                ' stays 0.0 if that row is absent.
                If RateNegUS1 IsNot Nothing Then
                    RateNegUS = GetNumericValue(RateNegUS1.Cells(86).Value)
                End If


                If GetNumericValue(child1.Cells(87).Value) <> RateUK OrElse GetNumericValue(child1.Cells(88).Value) <> RateUS OrElse GetNumericValue(child1.Cells(89).Value) <> RateNegUK OrElse GetNumericValue(child1.Cells(90).Value) <> RateNegUS Then
                    ' Any of cells 87 to 90 differing from its total rewrites all four cells.
                    updateActionPerformed = True
                    child1.Cells(87).Value = RateUK
                    child1.Cells(88).Value = RateUS
                    child1.Cells(89).Value = RateNegUK
                    child1.Cells(90).Value = RateNegUS

                    ' Cells 91 and 92 give the current-year record.
                    stringTagBll.Data_finTag.ID = 0
                    stringTagBll.Data_finTag.Amount = GetNumericValue(child1.Cells(91).Value)
                    stringTagBll.Data_finTag.FYear = firstFinancialYear
                    stringTagBll.Data_finTag.ParentElementName = ""
                    stringTagBll.Data_finTag.AccountName = ""
                    stringTagBll.Data_finTag.RoleName = ""
                    stringTagBll.Data_finTag.ElementName = GetStringValue(child1.Cells(92).Value)
                    stringTagBll.AddfinTag()

                    ' inserting additonal data to database for potential 2nd year data
                    stringTagBll.Data_finTag.ID = 0
                    ' Cells 93 and 94 give the prior-year record.
                    stringTagBll.Data_finTag.Amount = child1.Cells(93).Value
                    stringTagBll.Data_finTag.FYear = secondFinancialYear
                    stringTagBll.Data_finTag.ParentElementName = ""
                    stringTagBll.Data_finTag.AccountName = ""
                    stringTagBll.Data_finTag.RoleName = ""
                    stringTagBll.Data_finTag.ElementName = GetStringValue(child1.Cells(94).Value)
                    stringTagBll.Data_finTag.FlagN2 = secondYearFlag
                    stringTagBll.AddfinTag()


                    ' The page link is added when pageGridId is positive.
                    If pageGridId > 0 Then
                        stringTagBll.Data_finTag.ID = pageGridId
                        stringTagBll.Data_finTag.FlagN1 = GRDTYP_PAGE
                        stringTagBll.AddfinTag()
                    End If

                    ' The child link is added when childId is positive.
                    If childId > 0 Then
                        stringTagBll.Data_finTag.ID = childId
                        stringTagBll.Data_finTag.FlagN1 = GRDTYP_CHILD
                        stringTagBll.AddfinTag()
                    End If
                End If

            End If
        End If


        accountName = oXBRLTag_BrasatiaMinimumLossWillBeIncurred.Value
        ' Sixth block, shaped like the fifth except that RateUK sums only two rows. The totals
        ' read cells 95 to 98, the stored figures are cells 99 to 102, and cells 103 to 106 supply
        ' the yearly records. Its key is also 33 characters long.
        If accountName.Trim().Length > "BrasatiaMinimumLossWillBeIncurred".Length Then
            ' setting attributeId and childId which filled in GUI
            GetAttributeAndChildIdByBottomId(accountName, pageGridId, childId)

            child1 = GetChildNodeByName(accountName)
            If child1 IsNot Nothing Then
                ' As elsewhere, any missing related row leaves its share of the total at 0.0.
                Dim RateUK As Double = 0.0
                Dim RateUS As Double = 0.0
                Dim RateNegUK As Double = 0.0
                Dim RateNegUS As Double = 0.0


                Dim RateUK1 As TreeGridNode = GetChildNodeByName("RateBandFourGrossAssetsBrasatiaType")
                Dim RateUK2 As TreeGridNode = GetChildNodeByName("RateBandFourGrossAssetsBrasatiaTypeNotOverFiveMillionConvertedToGBP")
                Dim RateUS1 As TreeGridNode = GetChildNodeByName("RateBandFourGrossAssetsBrasatiaTypeNotOverFiveMillionConvertedToUSD")
                Dim RateUS2 As TreeGridNode = GetChildNodeByName("RateBandFourGrossAssetsBrasatiaTypeNotOverFortyMillionConvertedToUSD")
                Dim RateNegUK1 As TreeGridNode = GetChildNodeByName("RateBandFourNegativeIfLossWillBeIncurredBrasatiaType")
                Dim RateNegUK2 As TreeGridNode = GetChildNodeByName("RateBandFourNegativeIfLossWillBeIncurredBrasatiaTypeNotOverFiveMillionConvertedToGBP")
                Dim RateNegUS1 As TreeGridNode = GetChildNodeByName("RateBandFourNegativeIfLossWillBeIncurredBrasatiaTypeNotOverFiveMillionConvertedToUSD")

                ' Two rows in cell 95 feed RateUK.
                If RateUK1 IsNot Nothing Then
                    RateUK = GetNumericValue(RateUK1.Cells(95).Value)
                End If
                If RateUK2 IsNot Nothing Then
                    RateUK += GetNumericValue(RateUK2.Cells(95).Value)
                End If

                ' Two rows in cell 96 feed RateUS.
                If RateUS1 IsNot Nothing Then
                    RateUS = GetNumericValue(RateUS1.Cells(96).Value)
                End If
                If RateUS2 IsNot Nothing Then
                    RateUS += GetNumericValue(RateUS2.Cells(96).Value)
                End If

                ' Two rows in cell 97 feed RateNegUK.
                If RateNegUK1 IsNot Nothing Then
                    RateNegUK = GetNumericValue(RateNegUK1.Cells(97).Value)
                End If
                If RateNegUK2 IsNot Nothing Then
                    RateNegUK += GetNumericValue(RateNegUK2.Cells(97).Value)
                End If

                ' One row in cell 98 gives RateNegUS directly.
                If RateNegUS1 IsNot Nothing Then
                    RateNegUS = GetNumericValue(RateNegUS1.Cells(98).Value)
                End If


                If GetNumericValue(child1.Cells(99).Value) <> RateUK OrElse GetNumericValue(child1.Cells(100).Value) <> RateUS OrElse GetNumericValue(child1.Cells(101).Value) <> RateNegUK OrElse GetNumericValue(child1.Cells(102).Value) <> RateNegUS Then
                    ' A difference in any of cells 99 to 102 rewrites the four cells and queues
                    ' the records.
                    updateActionPerformed = True

                    child1.Cells(99).Value = RateUK
                    child1.Cells(100).Value = RateUS
                    child1.Cells(101).Value = RateNegUK
                    child1.Cells(102).Value = RateNegUS

                    ' Cells 103 and 104 give the current-year record.
                    stringTagBll.Data_finTag.ID = 0
                    stringTagBll.Data_finTag.Amount = GetNumericValue(child1.Cells(103).Value)
                    stringTagBll.Data_finTag.FYear = firstFinancialYear
                    stringTagBll.Data_finTag.ParentElementName = ""
                    stringTagBll.Data_finTag.AccountName = ""
                    stringTagBll.Data_finTag.RoleName = ""
                    stringTagBll.Data_finTag.ElementName = GetStringValue(child1.Cells(104).Value)
                    stringTagBll.AddfinTag()

                    ' inserting additonal data to database for potential 2nd year data
                    stringTagBll.Data_finTag.ID = 0
                    ' Cells 105 and 106 give the prior-year record.
                    stringTagBll.Data_finTag.Amount = child1.Cells(105).Value
                    stringTagBll.Data_finTag.FYear = secondFinancialYear
                    stringTagBll.Data_finTag.ParentElementName = ""
                    stringTagBll.Data_finTag.AccountName = ""
                    stringTagBll.Data_finTag.RoleName = ""
                    stringTagBll.Data_finTag.ElementName = GetStringValue(child1.Cells(106).Value)
                    stringTagBll.Data_finTag.FlagN2 = secondYearFlag
                    stringTagBll.AddfinTag()


                    ' Link records are added under the same positive-id tests.
                    If pageGridId > 0 Then
                        stringTagBll.Data_finTag.ID = pageGridId
                        stringTagBll.Data_finTag.FlagN1 = GRDTYP_PAGE
                        stringTagBll.AddfinTag()
                    End If

                    If childId > 0 Then
                        stringTagBll.Data_finTag.ID = childId
                        stringTagBll.Data_finTag.FlagN1 = GRDTYP_CHILD
                        stringTagBll.AddfinTag()
                    End If
                End If

            End If
        End If


        ' Seventh block, with two totals. RateUK sums two rows in cell 107, and RateUS is read
        ' from cell 109 of one row. The stored figures are cells 111 and 112, and cells 113 to 116
        ' supply the yearly records.
        accountName = oXBRLTag_BrasatiaProbableTargetForLowerLimitLoss.Value
        ' The key has 39 characters, so a trimmed value must be at least 40 characters long.
        If accountName.Trim().Length > "BrasatiaProbableTargetForLowerLimitLoss".Length Then
            ' setting attributeId and childId which filled in GUI
            GetAttributeAndChildIdByBottomId(accountName, pageGridId, childId)

            child1 = GetChildNodeByName(accountName)
            If child1 IsNot Nothing Then
                Dim RateUK As Double = 0.0
                Dim RateUS As Double = 0.0


                Dim RateUK1 As TreeGridNode = GetChildNodeByName("RateBandFourNegativeIfLossWillBeIncurredBrasatiaType")
                Dim RateUK2 As TreeGridNode = GetChildNodeByName("RateBandFourNegativeIfLossWillBeIncurredBrasatiaTypeNotOverFiveMillionConvertedToGBP")
                Dim RateUS1 As TreeGridNode = GetChildNodeByName("RateBandFourNegativeIfLossWillBeIncurredBrasatiaTypeNotOverFiveMillionConvertedToUSD")

                ' Worked example: 0.3 and 0.1 in cell 107 give RateUK = 0.4.
                If RateUK1 IsNot Nothing Then
                    RateUK = GetNumericValue(RateUK1.Cells(107).Value)
                End If
                If RateUK2 IsNot Nothing Then
                    RateUK += GetNumericValue(RateUK2.Cells(107).Value)
                End If

                If RateUS1 IsNot Nothing Then
                    RateUS = GetNumericValue(RateUS1.Cells(109).Value)
                End If
                If RateUS1 IsNot Nothing Then
                    RateUS = GetNumericValue(RateUS1.Cells(109).Value)
                End If



                If GetNumericValue(child1.Cells(111).Value) <> RateUK OrElse GetNumericValue(child1.Cells(112).Value) <> RateUS Then
                    ' A difference in cell 111 or 112 rewrites both cells and queues the records.
                    updateActionPerformed = True

                    child1.Cells(111).Value = RateUK
                    child1.Cells(112).Value = RateUS

                    ' Cells 113 and 114 give the current-year record.
                    stringTagBll.Data_finTag.ID = 0
                    stringTagBll.Data_finTag.Amount = GetNumericValue(child1.Cells(113).Value)
                    stringTagBll.Data_finTag.FYear = firstFinancialYear
                    stringTagBll.Data_finTag.ParentElementName = ""
                    stringTagBll.Data_finTag.AccountName = ""
                    stringTagBll.Data_finTag.RoleName = ""
                    stringTagBll.Data_finTag.ElementName = GetStringValue(child1.Cells(114).Value)
                    stringTagBll.AddfinTag()

                    ' inserting additonal data to database for potential 2nd year data
                    stringTagBll.Data_finTag.ID = 0
                    ' Cells 115 and 116 give the prior-year record.
                    stringTagBll.Data_finTag.Amount = child1.Cells(115).Value
                    stringTagBll.Data_finTag.FYear = secondFinancialYear
                    stringTagBll.Data_finTag.ParentElementName = ""
                    stringTagBll.Data_finTag.AccountName = ""
                    stringTagBll.Data_finTag.RoleName = ""
                    stringTagBll.Data_finTag.ElementName = GetStringValue(child1.Cells(116).Value)
                    stringTagBll.Data_finTag.FlagN2 = secondYearFlag
                    stringTagBll.AddfinTag()


                    ' The page and child links are the last records gathered before the single
                    ' Insert below.
                    If pageGridId > 0 Then
                        stringTagBll.Data_finTag.ID = pageGridId
                        stringTagBll.Data_finTag.FlagN1 = GRDTYP_PAGE
                        stringTagBll.AddfinTag()
                    End If

                    If childId > 0 Then
                        stringTagBll.Data_finTag.ID = childId
                        stringTagBll.Data_finTag.FlagN1 = GRDTYP_CHILD
                        stringTagBll.AddfinTag()
                    End If
                End If

            End If
        End If


        ' Runs once, after all seven blocks. If no cell changed, nothing is written and the grid
        ' is not rebound.
        If updateActionPerformed Then
            Dim wtexceptionNew As BrasatiaException.BrasatiaException
            ' A fresh holder is passed to Insert, which reports failure by returning False. The
            ' message shown in that case comes from the holder's DatabaseError.
            wtexceptionNew = BrasatiaException.BrasatiaException.getNewObject()
            ' Everything gathered through AddfinTag goes to the database in this one call,
            ' together with the current user's id.
            Dim addResult As Boolean = stringTagBll.Insert(wtexceptionNew, User_Details.UserId)

            If addResult = False Then
                ' On failure the method returns at once. The cells overwritten above keep their
                ' new values, and the grid is not rebound.
                Dim ioResult As DialogResult = MessageBox.Show(wtexceptionNew.DatabaseError, AppCaption, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            Else
                ' RebindGrid runs only after a successful Insert, so a refreshed grid follows only
                ' a completed save.
                RebindGrid()
            End If
            stringTagBll = Nothing
            wtexceptionNew = Nothing
        End If

    End Sub

End Class
