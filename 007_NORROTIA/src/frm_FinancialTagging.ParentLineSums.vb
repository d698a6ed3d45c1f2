Partial Public Class frm_FinancialTagging
    Inherits System.Windows.Forms.Form

#Region " Declarations"
    ''' <summary>
    ''' Financial-year keys written into FYear: iLastYearID on each previous-year record and
    ''' iCurrYearID on each current-year record that CalculateSum stages.
    ''' </summary>
    Dim iLastYearID, iCurrYearID As Integer
    ''' <summary>
    ''' Copied into FlagN2 just before each current-year record is staged; CalculateSum reads it but
    ''' never assigns it.
    ''' </summary>
    Dim iPostingTypeID As Integer
#End Region

    ''' <summary>
    ''' Recomputes six parent lines in a fixed order, each from its child rows, for both the
    ''' previous and current year. Each block writes its totals into the parent's cells, stages two
    ''' records through AddfinTag, and can stage extra FlagN1 records. The order matters because
    ''' later blocks read the parent cells written by earlier ones. For example, the total
    ''' non-current assets block sums the cells written by the first two blocks. Reordering the
    ''' blocks would make a total use stale grid values.
    ''' </summary>
    Private Sub CalculateSum()

        ' Reused as the target node of every block, and reassigned by the lookup at the start of
        ' each block.
        Dim nodeG4 As AdvancedDataGridView.TreeGridNode
        ' lngID and iFlagN1 start at 0 and are passed to GetPostingTypeID at the start of each
        ' block. After the two new records are staged, each positive value becomes the ID of an
        ' extra record marked with FlagN1 = One.
        Dim lngID As Integer
        Dim sHierarchy As String
        ' A single business object serves the whole method. Its Data_finTag fields keep their
        ' values from one AddfinTag call to the next unless reassigned, which is why ID is set
        ' back to 0 before each new record.
        Dim Obj_finTag As New W23ACBLL.FinancialTag_BLL
        Dim iFlagN1 As Integer

        lngID = 0
        iFlagN1 = 0


        'Checking the ACM_NonCurrentAssetsAtFairValue
        sHierarchy = ACM_NonCurrentAssetsAtFairValue

        ' A blank hierarchy skips the whole block, including the GetPostingTypeID call, the grid
        ' update and all staged records.
        If sHierarchy.Trim.Length > WINFORMS.Zero Then

            ' Runs before the node lookup, so it is called even when the node turns out to be
            ' absent and the block then stages nothing.
            GetPostingTypeID(sHierarchy, lngID, iFlagN1)

            ' Nothing when the hierarchy is not in the grid. In that case no cell is written and
            ' no record is staged for this line.
            nodeG4 = AccessNodeFromHierarchy(sHierarchy)

            If nodeG4 IsNot Nothing Then

                ' The totals start at zero, so a missing child node adds nothing. If only the
                ' equity and debt node exists, its amounts become the totals as they are.
                Dim dblAmtPoy As Double = 0.0
                Dim dblAmtCurrentyear As Double = 0.0

                Dim nodeG6_1, nodeG6_2, node6 As AdvancedDataGridView.TreeGridNode
                nodeG6_1 = AccessNodeFromHierarchy(ACM_ForeignExchangeOptionsMember)
                nodeG6_2 = AccessNodeFromHierarchy(ACM_InterestRateSwapContractsMember)

                node6 = AccessNodeFromHierarchy(ACM_EquityAndDebtSecurities)


                ' The first child assigns the totals instead of adding to them. The result is the
                ' same because both totals are still zero at this point.
                If nodeG6_1 IsNot Nothing Then
                    dblAmtPoy = RoundAmount(ClsStr.ReturnNumber(nodeG6_1.Cells(mPrviousYear).Value))
                    dblAmtCurrentyear = RoundAmount(ClsStr.ReturnNumber(nodeG6_1.Cells(mCurrentYear).Value))
                End If
                If nodeG6_2 IsNot Nothing Then
                    ' Each addend and each running total is passed through RoundAmount. The result
                    ' is the rounded sum of rounded values, not the raw sum rounded once.
                    dblAmtPoy = RoundAmount(dblAmtPoy + RoundAmount(Val(ClsStr.ReturnNumber(nodeG6_2.Cells(mPrviousYear).Value))))
                    dblAmtCurrentyear = RoundAmount(dblAmtCurrentyear + RoundAmount(Val(ClsStr.ReturnNumber(nodeG6_2.Cells(mCurrentYear).Value))))
                End If

                ' Worked example for the previous year: 3,000 from the first child, 2,000 from the
                ' second and 15,000 from this node give 20,000 in the parent cell.
                If node6 IsNot Nothing Then
                    dblAmtPoy = RoundAmount(dblAmtPoy + RoundAmount(Val(ClsStr.ReturnNumber(node6.Cells(mPrviousYear).Value))))
                    dblAmtCurrentyear = RoundAmount(dblAmtCurrentyear + RoundAmount(Val(ClsStr.ReturnNumber(node6.Cells(mCurrentYear).Value))))
                End If

                ' Writing the totals into the parent's cells is what later blocks depend on. The
                ' total non-current assets block and the net fair-value block both read this
                ' node's cells.
                nodeG4.Cells(mPrviousYear).Value = dblAmtPoy
                nodeG4.Cells(mCurrentYear).Value = dblAmtCurrentyear

                'Inserting values in the table for Previous and current year
                Obj_finTag.Data_finTag.ID = 0
                ' ID was set to 0 just above, so this is a new record. The reset matters from the
                ' second block on, because the flagging steps leave ID holding lngID or iFlagN1.
                Obj_finTag.Data_finTag.Amount = ClsStr.ReturnNumber(nodeG4.Cells(mPrviousYear).Value)
                Obj_finTag.Data_finTag.FYear = iLastYearID
                Obj_finTag.Data_finTag.ParentElementName = ""
                Obj_finTag.Data_finTag.AccountName = ""
                Obj_finTag.Data_finTag.RoleName = ""
                ' The element name comes from the hidden column and identifies the line the record
                ' belongs to. The three name fields are blanked so text from an earlier record
                ' does not carry over.
                Obj_finTag.Data_finTag.ElementName = CType(nodeG4.Cells(mColHiddenElementName).Value, String)
                Obj_finTag.AddfinTag()

                Obj_finTag.Data_finTag.ID = 0
                ' The amount is read back from the cell through ReturnNumber rather than taken
                ' from dblAmtCurrentyear. The saved value is whatever the cell holds after the
                ' assignment above.
                Obj_finTag.Data_finTag.Amount = ClsStr.ReturnNumber(nodeG4.Cells(mCurrentYear).Value)
                Obj_finTag.Data_finTag.FYear = iCurrYearID
                Obj_finTag.Data_finTag.ParentElementName = ""
                Obj_finTag.Data_finTag.AccountName = ""
                Obj_finTag.Data_finTag.RoleName = ""
                Obj_finTag.Data_finTag.ElementName = CType(nodeG4.Cells(mColHiddenElementName).Value, String)
                ' FlagN2 is assigned only after the previous-year record has been staged. In this
                ' first block, only the current-year record and the flag records that follow carry
                ' iPostingTypeID.
                Obj_finTag.Data_finTag.FlagN2 = iPostingTypeID
                Obj_finTag.AddfinTag()

                ' Each positive ID stages one extra record with that ID and FlagN1 = One. The
                ' other fields are left as they were for the current-year record. Zero or negative
                ' values stage nothing.
                If lngID > WINFORMS.Zero Then
                    Obj_finTag.Data_finTag.ID = lngID
                    Obj_finTag.Data_finTag.FlagN1 = WINFORMS.One
                    Obj_finTag.AddfinTag()
                End If
                ' Handled independently of lngID, so when both values are positive a block stages
                ' four records in total: two new ones and two flag records.
                If iFlagN1 > WINFORMS.Zero Then
                    Obj_finTag.Data_finTag.ID = iFlagN1
                    Obj_finTag.Data_finTag.FlagN1 = WINFORMS.One
                    Obj_finTag.AddfinTag()
                End If
            End If

        End If

        'Checking the ACM_PropertyPlantAndEquipment
        sHierarchy = ACM_PropertyPlantAndEquipment

        ' Follows the same steps as the first block, but with three child nodes. Its output cells
        ' feed both the total non-current assets block and the net property, plant and equipment
        ' block.
        If sHierarchy.Trim.Length > WINFORMS.Zero Then

            GetPostingTypeID(sHierarchy, lngID, iFlagN1)

            nodeG4 = AccessNodeFromHierarchy(sHierarchy)

            If nodeG4 IsNot Nothing Then

                Dim dblAmtPoy As Double = 0.0
                Dim dblAmtCurrentyear As Double = 0.0

                ' The three children are looked up separately, and any that are missing simply add
                ' nothing to the totals.
                Dim nodeG6_1, nodeG6_2, nodeG6_3 As AdvancedDataGridView.TreeGridNode
                nodeG6_1 = AccessNodeFromHierarchy(ACM_LeaseholdImprovements)
                nodeG6_2 = AccessNodeFromHierarchy(ACM_PlantAndEquipmentMember)
                nodeG6_3 = AccessNodeFromHierarchy(ACM_FurnitureAndFixturesMember)

                If nodeG6_1 IsNot Nothing Then
                    dblAmtPoy = RoundAmount(ClsStr.ReturnNumber(nodeG6_1.Cells(mPrviousYear).Value))
                    dblAmtCurrentyear = RoundAmount(ClsStr.ReturnNumber(nodeG6_1.Cells(mCurrentYear).Value))
                End If
                If nodeG6_2 IsNot Nothing Then
                    dblAmtPoy = RoundAmount(dblAmtPoy + RoundAmount(Val(ClsStr.ReturnNumber(nodeG6_2.Cells(mPrviousYear).Value))))
                    dblAmtCurrentyear = RoundAmount(dblAmtCurrentyear + RoundAmount(Val(ClsStr.ReturnNumber(nodeG6_2.Cells(mCurrentYear).Value))))
                End If
                ' Example: 10,000 plus 30,000 plus 10,000 gives 50,000 for the parent, which the
                ' two later blocks read back from its cell.
                If nodeG6_3 IsNot Nothing Then
                    dblAmtPoy = RoundAmount(dblAmtPoy + RoundAmount(Val(ClsStr.ReturnNumber(nodeG6_3.Cells(mPrviousYear).Value))))
                    dblAmtCurrentyear = RoundAmount(dblAmtCurrentyear + RoundAmount(Val(ClsStr.ReturnNumber(nodeG6_3.Cells(mCurrentYear).Value))))
                End If

                nodeG4.Cells(mPrviousYear).Value = dblAmtPoy
                nodeG4.Cells(mCurrentYear).Value = dblAmtCurrentyear

                'Inserting values in the table for Previous and current year
                Obj_finTag.Data_finTag.ID = 0
                Obj_finTag.Data_finTag.Amount = ClsStr.ReturnNumber(nodeG4.Cells(mPrviousYear).Value)
                Obj_finTag.Data_finTag.FYear = iLastYearID
                Obj_finTag.Data_finTag.ParentElementName = ""
                Obj_finTag.Data_finTag.AccountName = ""
                Obj_finTag.Data_finTag.RoleName = ""
                Obj_finTag.Data_finTag.ElementName = CType(nodeG4.Cells(mColHiddenElementName).Value, String)
                Obj_finTag.AddfinTag()

                Obj_finTag.Data_finTag.ID = 0
                Obj_finTag.Data_finTag.Amount = ClsStr.ReturnNumber(nodeG4.Cells(mCurrentYear).Value)
                Obj_finTag.Data_finTag.FYear = iCurrYearID
                Obj_finTag.Data_finTag.ParentElementName = ""
                Obj_finTag.Data_finTag.AccountName = ""
                Obj_finTag.Data_finTag.RoleName = ""
                Obj_finTag.Data_finTag.ElementName = CType(nodeG4.Cells(mColHiddenElementName).Value, String)
                Obj_finTag.Data_finTag.FlagN2 = iPostingTypeID
                Obj_finTag.AddfinTag()

                If lngID > WINFORMS.Zero Then
                    Obj_finTag.Data_finTag.ID = lngID
                    Obj_finTag.Data_finTag.FlagN1 = WINFORMS.One
                    Obj_finTag.AddfinTag()
                End If
                If iFlagN1 > WINFORMS.Zero Then
                    Obj_finTag.Data_finTag.ID = iFlagN1
                    Obj_finTag.Data_finTag.FlagN1 = WINFORMS.One
                    Obj_finTag.AddfinTag()
                End If
            End If

        End If

        'Checking the ACM_TotalNonCurrentAssets
        sHierarchy = ACM_TotalNonCurrentAssets

        If sHierarchy.Trim.Length > WINFORMS.Zero Then

            GetPostingTypeID(sHierarchy, lngID, iFlagN1)

            nodeG4 = AccessNodeFromHierarchy(sHierarchy)

            If nodeG4 IsNot Nothing Then

                Dim dblAmtPoy As Double = 0.0
                Dim dblAmtCurrentyear As Double = 0.0

                ' Reads the parent cells written by the first two blocks, so this block must stay
                ' after them. With the examples above, 20,000 + 50,000 gives 70,000.
                Dim nodeG6_1, nodeG6_2 As AdvancedDataGridView.TreeGridNode
                nodeG6_1 = AccessNodeFromHierarchy(ACM_NonCurrentAssetsAtFairValue)
                nodeG6_2 = AccessNodeFromHierarchy(ACM_PropertyPlantAndEquipment)

                If nodeG6_1 IsNot Nothing Then
                    dblAmtPoy = RoundAmount(ClsStr.ReturnNumber(nodeG6_1.Cells(mPrviousYear).Value))
                    dblAmtCurrentyear = RoundAmount(ClsStr.ReturnNumber(nodeG6_1.Cells(mCurrentYear).Value))
                End If
                If nodeG6_2 IsNot Nothing Then
                    dblAmtPoy = RoundAmount(dblAmtPoy + RoundAmount(Val(ClsStr.ReturnNumber(nodeG6_2.Cells(mPrviousYear).Value))))
                    dblAmtCurrentyear = RoundAmount(dblAmtCurrentyear + RoundAmount(Val(ClsStr.ReturnNumber(nodeG6_2.Cells(mCurrentYear).Value))))
                End If

                ' Overwrites whatever the grid showed for this total. Any amount typed directly
                ' into this row is replaced by the computed sum.
                nodeG4.Cells(mPrviousYear).Value = dblAmtPoy
                nodeG4.Cells(mCurrentYear).Value = dblAmtCurrentyear

                'Inserting values in the table for Previous and current year
                Obj_finTag.Data_finTag.ID = 0
                Obj_finTag.Data_finTag.Amount = ClsStr.ReturnNumber(nodeG4.Cells(mPrviousYear).Value)
                Obj_finTag.Data_finTag.FYear = iLastYearID
                Obj_finTag.Data_finTag.ParentElementName = ""
                Obj_finTag.Data_finTag.AccountName = ""
                Obj_finTag.Data_finTag.RoleName = ""
                Obj_finTag.Data_finTag.ElementName = CType(nodeG4.Cells(mColHiddenElementName).Value, String)
                Obj_finTag.AddfinTag()

                Obj_finTag.Data_finTag.ID = 0
                Obj_finTag.Data_finTag.Amount = ClsStr.ReturnNumber(nodeG4.Cells(mCurrentYear).Value)
                Obj_finTag.Data_finTag.FYear = iCurrYearID
                Obj_finTag.Data_finTag.ParentElementName = ""
                Obj_finTag.Data_finTag.AccountName = ""
                Obj_finTag.Data_finTag.RoleName = ""
                Obj_finTag.Data_finTag.ElementName = CType(nodeG4.Cells(mColHiddenElementName).Value, String)
                Obj_finTag.Data_finTag.FlagN2 = iPostingTypeID
                Obj_finTag.AddfinTag()

                If lngID > WINFORMS.Zero Then
                    Obj_finTag.Data_finTag.ID = lngID
                    Obj_finTag.Data_finTag.FlagN1 = WINFORMS.One
                    Obj_finTag.AddfinTag()
                End If
                If iFlagN1 > WINFORMS.Zero Then
                    Obj_finTag.Data_finTag.ID = iFlagN1
                    Obj_finTag.Data_finTag.FlagN1 = WINFORMS.One
                    Obj_finTag.AddfinTag()
                End If
            End If

        End If

        'Checking the ACM_NetNonCurrentAssetsAtFairValue
        sHierarchy = ACM_NetNonCurrentAssetsAtFairValue

        If sHierarchy.Trim.Length > WINFORMS.Zero Then

            GetPostingTypeID(sHierarchy, lngID, iFlagN1)

            nodeG4 = AccessNodeFromHierarchy(sHierarchy)

            If nodeG4 IsNot Nothing Then

                Dim dblAmtPoy As Double = 0.0
                Dim dblAmtCurrentyear As Double = 0.0

                ' The net figure is a difference. The fair-value adjustments amount is subtracted
                ' from the fair-value cell written by the first block.
                Dim nodeG6_1, nodeG6_2 As AdvancedDataGridView.TreeGridNode
                nodeG6_1 = AccessNodeFromHierarchy(ACM_NonCurrentAssetsAtFairValue)
                nodeG6_2 = AccessNodeFromHierarchy(ACM_FairValueAdjustments)

                If nodeG6_1 IsNot Nothing Then
                    dblAmtPoy = RoundAmount(ClsStr.ReturnNumber(nodeG6_1.Cells(mPrviousYear).Value))
                    dblAmtCurrentyear = RoundAmount(ClsStr.ReturnNumber(nodeG6_1.Cells(mCurrentYear).Value))
                End If
                If nodeG6_2 IsNot Nothing Then
                    ' Subtraction can make the result negative, and nothing here guards against
                    ' it. Example: 20,000 - 1,500 = 18,500. If the fair-value node is missing, the
                    ' result is minus the adjustment.
                    dblAmtPoy = RoundAmount(dblAmtPoy - RoundAmount(Val(ClsStr.ReturnNumber(nodeG6_2.Cells(mPrviousYear).Value))))
                    dblAmtCurrentyear = RoundAmount(dblAmtCurrentyear - RoundAmount(Val(ClsStr.ReturnNumber(nodeG6_2.Cells(mCurrentYear).Value))))
                End If

                nodeG4.Cells(mPrviousYear).Value = dblAmtPoy
                nodeG4.Cells(mCurrentYear).Value = dblAmtCurrentyear

                'Inserting values in the table for Previous and current year
                Obj_finTag.Data_finTag.ID = 0
                Obj_finTag.Data_finTag.Amount = ClsStr.ReturnNumber(nodeG4.Cells(mPrviousYear).Value)
                Obj_finTag.Data_finTag.FYear = iLastYearID
                Obj_finTag.Data_finTag.ParentElementName = ""
                Obj_finTag.Data_finTag.AccountName = ""
                Obj_finTag.Data_finTag.RoleName = ""
                Obj_finTag.Data_finTag.ElementName = CType(nodeG4.Cells(mColHiddenElementName).Value, String)
                Obj_finTag.AddfinTag()

                Obj_finTag.Data_finTag.ID = 0
                Obj_finTag.Data_finTag.Amount = ClsStr.ReturnNumber(nodeG4.Cells(mCurrentYear).Value)
                Obj_finTag.Data_finTag.FYear = iCurrYearID
                Obj_finTag.Data_finTag.ParentElementName = ""
                Obj_finTag.Data_finTag.AccountName = ""
                Obj_finTag.Data_finTag.RoleName = ""
                Obj_finTag.Data_finTag.ElementName = CType(nodeG4.Cells(mColHiddenElementName).Value, String)
                Obj_finTag.Data_finTag.FlagN2 = iPostingTypeID
                Obj_finTag.AddfinTag()

                If lngID > WINFORMS.Zero Then
                    Obj_finTag.Data_finTag.ID = lngID
                    Obj_finTag.Data_finTag.FlagN1 = WINFORMS.One
                    Obj_finTag.AddfinTag()
                End If
                If iFlagN1 > WINFORMS.Zero Then
                    Obj_finTag.Data_finTag.ID = iFlagN1
                    Obj_finTag.Data_finTag.FlagN1 = WINFORMS.One
                    Obj_finTag.AddfinTag()
                End If
            End If

        End If

        'Checking the ACM_NetPropertyPlantAndEquipment
        sHierarchy = ACM_NetPropertyPlantAndEquipment

        If sHierarchy.Trim.Length > WINFORMS.Zero Then

            GetPostingTypeID(sHierarchy, lngID, iFlagN1)

            nodeG4 = AccessNodeFromHierarchy(sHierarchy)

            If nodeG4 IsNot Nothing Then

                Dim dblAmtPoy As Double = 0.0
                Dim dblAmtCurrentyear As Double = 0.0

                ' Depends on the property, plant and equipment cell written by the second block.
                ' Example: 50,000 less 12,000 accumulated depreciation gives 38,000.
                Dim nodeG6_1, nodeG6_2 As AdvancedDataGridView.TreeGridNode
                nodeG6_1 = AccessNodeFromHierarchy(ACM_PropertyPlantAndEquipment)
                nodeG6_2 = AccessNodeFromHierarchy(ACM_AccumulatedDepreciation)

                If nodeG6_1 IsNot Nothing Then
                    dblAmtPoy = RoundAmount(ClsStr.ReturnNumber(nodeG6_1.Cells(mPrviousYear).Value))
                    dblAmtCurrentyear = RoundAmount(ClsStr.ReturnNumber(nodeG6_1.Cells(mCurrentYear).Value))
                End If
                If nodeG6_2 IsNot Nothing Then
                    ' Accumulated depreciation is subtracted from the gross figure for each year
                    ' independently, with each side rounded before and after the subtraction.
                    dblAmtPoy = RoundAmount(dblAmtPoy - RoundAmount(Val(ClsStr.ReturnNumber(nodeG6_2.Cells(mPrviousYear).Value))))
                    dblAmtCurrentyear = RoundAmount(dblAmtCurrentyear - RoundAmount(Val(ClsStr.ReturnNumber(nodeG6_2.Cells(mCurrentYear).Value))))
                End If

                nodeG4.Cells(mPrviousYear).Value = dblAmtPoy
                nodeG4.Cells(mCurrentYear).Value = dblAmtCurrentyear

                'Inserting values in the table for Previous and current year
                Obj_finTag.Data_finTag.ID = 0
                Obj_finTag.Data_finTag.Amount = ClsStr.ReturnNumber(nodeG4.Cells(mPrviousYear).Value)
                Obj_finTag.Data_finTag.FYear = iLastYearID
                Obj_finTag.Data_finTag.ParentElementName = ""
                Obj_finTag.Data_finTag.AccountName = ""
                Obj_finTag.Data_finTag.RoleName = ""
                Obj_finTag.Data_finTag.ElementName = CType(nodeG4.Cells(mColHiddenElementName).Value, String)
                Obj_finTag.AddfinTag()

                Obj_finTag.Data_finTag.ID = 0
                Obj_finTag.Data_finTag.Amount = ClsStr.ReturnNumber(nodeG4.Cells(mCurrentYear).Value)
                Obj_finTag.Data_finTag.FYear = iCurrYearID
                Obj_finTag.Data_finTag.ParentElementName = ""
                Obj_finTag.Data_finTag.AccountName = ""
                Obj_finTag.Data_finTag.RoleName = ""
                Obj_finTag.Data_finTag.ElementName = CType(nodeG4.Cells(mColHiddenElementName).Value, String)
                Obj_finTag.Data_finTag.FlagN2 = iPostingTypeID
                Obj_finTag.AddfinTag()

                If lngID > WINFORMS.Zero Then
                    Obj_finTag.Data_finTag.ID = lngID
                    Obj_finTag.Data_finTag.FlagN1 = WINFORMS.One
                    Obj_finTag.AddfinTag()
                End If
                If iFlagN1 > WINFORMS.Zero Then
                    Obj_finTag.Data_finTag.ID = iFlagN1
                    Obj_finTag.Data_finTag.FlagN1 = WINFORMS.One
                    Obj_finTag.AddfinTag()
                End If
            End If

        End If

        'Checking the ACM_TotalNetNonCurrentAssets
        sHierarchy = ACM_TotalNetNonCurrentAssets

        If sHierarchy.Trim.Length > WINFORMS.Zero Then

            GetPostingTypeID(sHierarchy, lngID, iFlagN1)

            nodeG4 = AccessNodeFromHierarchy(sHierarchy)

            If nodeG4 IsNot Nothing Then

                Dim dblAmtPoy As Double = 0.0
                Dim dblAmtCurrentyear As Double = 0.0

                ' The final block sums the two net cells written by the fourth and fifth blocks.
                ' Example: 18,500 + 38,000 = 56,500. Moving it earlier would sum stale cell
                ' values.
                Dim nodeG6_1, nodeG6_2 As AdvancedDataGridView.TreeGridNode
                nodeG6_1 = AccessNodeFromHierarchy(ACM_NetNonCurrentAssetsAtFairValue)
                nodeG6_2 = AccessNodeFromHierarchy(ACM_NetPropertyPlantAndEquipment)

                If nodeG6_1 IsNot Nothing Then
                    dblAmtPoy = RoundAmount(ClsStr.ReturnNumber(nodeG6_1.Cells(mPrviousYear).Value))
                    dblAmtCurrentyear = RoundAmount(ClsStr.ReturnNumber(nodeG6_1.Cells(mCurrentYear).Value))
                End If
                If nodeG6_2 IsNot Nothing Then
                    dblAmtPoy = RoundAmount(dblAmtPoy + RoundAmount(Val(ClsStr.ReturnNumber(nodeG6_2.Cells(mPrviousYear).Value))))
                    dblAmtCurrentyear = RoundAmount(dblAmtCurrentyear + RoundAmount(Val(ClsStr.ReturnNumber(nodeG6_2.Cells(mCurrentYear).Value))))
                End If

                ' As in every block, the grid cells are updated before anything is saved. The grid
                ' shows these totals even if the Insert below fails.
                nodeG4.Cells(mPrviousYear).Value = dblAmtPoy
                nodeG4.Cells(mCurrentYear).Value = dblAmtCurrentyear

                'Inserting values in the table for Previous and current year
                Obj_finTag.Data_finTag.ID = 0
                Obj_finTag.Data_finTag.Amount = ClsStr.ReturnNumber(nodeG4.Cells(mPrviousYear).Value)
                Obj_finTag.Data_finTag.FYear = iLastYearID
                Obj_finTag.Data_finTag.ParentElementName = ""
                Obj_finTag.Data_finTag.AccountName = ""
                Obj_finTag.Data_finTag.RoleName = ""
                Obj_finTag.Data_finTag.ElementName = CType(nodeG4.Cells(mColHiddenElementName).Value, String)
                Obj_finTag.AddfinTag()

                Obj_finTag.Data_finTag.ID = 0
                Obj_finTag.Data_finTag.Amount = ClsStr.ReturnNumber(nodeG4.Cells(mCurrentYear).Value)
                Obj_finTag.Data_finTag.FYear = iCurrYearID
                Obj_finTag.Data_finTag.ParentElementName = ""
                Obj_finTag.Data_finTag.AccountName = ""
                Obj_finTag.Data_finTag.RoleName = ""
                Obj_finTag.Data_finTag.ElementName = CType(nodeG4.Cells(mColHiddenElementName).Value, String)
                Obj_finTag.Data_finTag.FlagN2 = iPostingTypeID
                Obj_finTag.AddfinTag()

                If lngID > WINFORMS.Zero Then
                    Obj_finTag.Data_finTag.ID = lngID
                    Obj_finTag.Data_finTag.FlagN1 = WINFORMS.One
                    Obj_finTag.AddfinTag()
                End If
                If iFlagN1 > WINFORMS.Zero Then
                    Obj_finTag.Data_finTag.ID = iFlagN1
                    Obj_finTag.Data_finTag.FlagN1 = WINFORMS.One
                    Obj_finTag.AddfinTag()
                End If
            End If

        End If

        ' A fresh exception holder is passed to Insert. Its DatabaseError text is what the user
        ' sees when Insert returns False.
        Dim objBrasatiaException As BrasatiaException.BrasatiaException
        objBrasatiaException = BrasatiaException.BrasatiaException.getNewObject
        ' A single Insert call follows all the AddfinTag calls from the six blocks.
        ' ReFillTreeDataGrid runs only when Insert returns True, reloading the grid after the
        ' save.
        If Obj_finTag.Insert(objBrasatiaException, SqlDBAccess) = True Then
            ReFillTreeDataGrid()
        Else
            ' On failure the error is shown and the method exits before the cleanup lines. The
            ' grid keeps the computed totals already written into its cells.
            MessageBox.Show(objBrasatiaException.DatabaseError, MsgBoxTitleError, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' Releases the references once the save has succeeded; the failure path above never
        ' reaches these lines.
        Obj_finTag = Nothing

        objBrasatiaException = Nothing


    End Sub

End Class
