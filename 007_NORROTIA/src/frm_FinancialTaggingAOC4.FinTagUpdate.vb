Partial Public Class frm_FinancialTaggingAOC4
    Inherits System.Windows.Forms.Form

#Region "internal variables"
#End Region
#Region "Private Methods"

#Region "Save"
    ''' <summary>
    ''' Recomputes six subtotal rows in the tree grid, adds records for each one, then writes
    ''' them all with a single Insert call. The blocks run in a fixed order because later rows
    ''' read cells that earlier blocks have just written. FinRow and FinRow15 feed FinRow19,
    ''' FinRow20 and FinRow21, and those last two feed FinRow22.
    ''' </summary>
    Private Sub msubUpdate_FIN_TAg()
        Dim intN1Key, intN2Key As Integer
        Dim strvalue As String
        ' A single BLL object serves every record in this method; its Data_finTag fields are
        ' reassigned one by one before each AddfinTag call rather than a new object being
        ' created per record.
        Dim db_fn_tag As New W23ACBLL.FinancialTag_BLL
        ' Starting values for the two keys. GetBothKeys receives them in each block. Whatever
        ' the variables hold afterwards decides whether the extra key records are added, and
        ' no other line in this method assigns them again.
        intN1Key = 419524
        intN2Key = 419528
        strvalue = "FinRow"
        If strvalue.Trim.Length > 0 Then

            Dim g As AdvancedDataGridView.TreeGridNode

            ' If this call leaves the keys unchanged, the values from the start of the method,
            ' or from the previous block, are the ones tested at the end of the block.
            GetBothKeys(strvalue, intN1Key, intN2Key)
            ' g is the subtotal row; its cells 3 and 4 receive the computed current-year and
            ' previous-year totals.
            g = Getnode(strvalue)
            ' When the subtotal row is not found, this whole block is skipped, including its
            ' records, but later blocks still run.
            If (Not g Is Nothing) Then

                Dim dblN1Cy As Double = 0
                Dim dblN1Py As Double = 0

                ' These are the three rows summed into FinRow. A row that Getnode cannot find
                ' adds nothing, so the total is the sum of whichever rows are present.
                Dim gC1 As AdvancedDataGridView.TreeGridNode = Getnode("FinRow12")
                Dim gc2 As AdvancedDataGridView.TreeGridNode = Getnode("FinRow13")

                Dim gSl As AdvancedDataGridView.TreeGridNode = Getnode("FinRow14")

                If Not gC1 Is Nothing Then
                    ' The first row found sets the totals by assignment rather than addition.
                    ' Both totals start at 0, so a missing FinRow12 still leaves a valid
                    ' starting point for the additions below.
                    dblN1Cy = GetDoubleValue(SearchNumberInString(gC1.Cells(3).Value, "Amount"))
                    dblN1Py = GetDoubleValue(SearchNumberInString(gC1.Cells(4).Value, "Amount"))
                End If

                If Not gc2 Is Nothing Then
                    ' Later rows are added on top. Their amount text passes through Val, which
                    ' reads the leading numeric part of a string and yields 0 when there is
                    ' none. Example: cell 3 values of 100, 50 and 25 in FinRow12, FinRow13 and
                    ' FinRow14 give 175 in FinRow cell 3.
                    dblN1Cy = GetDoubleValue(dblN1Cy + GetDoubleValue(Val(SearchNumberInString(gc2.Cells(3).Value, "Amount"))))
                    dblN1Py = GetDoubleValue(dblN1Py + GetDoubleValue(Val(SearchNumberInString(gc2.Cells(4).Value, "Amount"))))
                End If

                If Not gSl Is Nothing Then
                    dblN1Cy = GetDoubleValue(dblN1Cy + GetDoubleValue(Val(SearchNumberInString(gSl.Cells(3).Value, "Amount"))))
                    dblN1Py = GetDoubleValue(dblN1Py + GetDoubleValue(Val(SearchNumberInString(gSl.Cells(4).Value, "Amount"))))
                End If
                ' The totals are written back into the grid before anything is saved, and that
                ' is what lets the FinRow19, FinRow20 and FinRow21 blocks read them further
                ' down.
                g.Cells(3).Value = dblN1Cy
                g.Cells(4).Value = dblN1Py

                ' First record of the pair. It gets a fixed ID, the amount from cell 5, FYear
                ' from mmv and the element name from cell 1. The amount comes from cell 5, not
                ' from the cell 3 total computed just above.
                db_fn_tag.Data_finTag.ID = 419532

                ' If the search result is text that is not a number, CDbl raises an exception,
                ' unlike the Val used for the totals, and the method stops before Insert is
                ' reached.
                db_fn_tag.Data_finTag.Amount = CDbl(SearchNumberInString(g.Cells(5).Value, "Amount"))
                db_fn_tag.Data_finTag.FYear = mmv
                db_fn_tag.Data_finTag.ParentElementName = ""
                db_fn_tag.Data_finTag.AccountName = ""
                db_fn_tag.Data_finTag.RoleName = ""
                ' The stored element name is the text of cell 1 after
                ' ConvertSpecialCharToXmlDecimal; for the second record, cell 2 supplies the
                ' name.
                db_fn_tag.Data_finTag.ElementName = ConvertSpecialCharToXmlDecimal(g.Cells(1).Value)
                db_fn_tag.AddfinTag()

                ' Second record of the pair. It gets its own fixed ID, the amount from cell 6,
                ' FYear from mmw and the element name from cell 2, plus FlagN2 from mnz, which
                ' the first record does not assign.
                db_fn_tag.Data_finTag.ID = 419534

                db_fn_tag.Data_finTag.Amount = CDbl(SearchNumberInString(g.Cells(6).Value, "Amount"))
                db_fn_tag.Data_finTag.FYear = mmw
                db_fn_tag.Data_finTag.ParentElementName = ""
                db_fn_tag.Data_finTag.AccountName = ""
                db_fn_tag.Data_finTag.RoleName = ""
                db_fn_tag.Data_finTag.ElementName = ConvertSpecialCharToXmlDecimal(g.Cells(2).Value)
                db_fn_tag.Data_finTag.FlagN2 = mnz
                db_fn_tag.AddfinTag()

                ' Extra records are added only for keys greater than zero. Before these calls
                ' only ID and FlagN1 are assigned, and no other Data_finTag field is set
                ' again.
                If (intN1Key > 0) Then
                    db_fn_tag.Data_finTag.ID = intN1Key
                    db_fn_tag.Data_finTag.FlagN1 = 0.5
                    db_fn_tag.AddfinTag()
                End If

                If (intN2Key > 0) Then

                    db_fn_tag.Data_finTag.ID = intN2Key
                    db_fn_tag.Data_finTag.FlagN1 = 0.5
                    db_fn_tag.AddfinTag()
                End If
            End If

        End If

        ' Same pattern as the first block: FinRow15 becomes the sum of FinRow16, FinRow17 and
        ' FinRow18 and is saved under its own pair of fixed IDs.
        strvalue = "FinRow15"
        If strvalue.Trim.Length > 0 Then

            Dim g1 As AdvancedDataGridView.TreeGridNode

            ' The keys tested at the end of this block are whatever intN1Key and intN2Key hold
            ' after this call, possibly still the values left by the FinRow block.
            GetBothKeys(strvalue, intN1Key, intN2Key)
            g1 = Getnode(strvalue)
            If (Not g1 Is Nothing) Then

                Dim dblN1Cy As Double = 0
                Dim dblN1Py As Double = 0

                Dim gc1 As AdvancedDataGridView.TreeGridNode = Getnode("FinRow16")
                Dim gC2 As AdvancedDataGridView.TreeGridNode = Getnode("FinRow17")

                Dim gSl As AdvancedDataGridView.TreeGridNode = Getnode("FinRow18")

                If Not gc1 Is Nothing Then
                    ' As in the first block, the first row found seeds the totals by
                    ' assignment, and any missing row adds nothing.
                    dblN1Cy = GetDoubleValue(SearchNumberInString(gc1.Cells(3).Value, "Amount"))
                    dblN1Py = GetDoubleValue(SearchNumberInString(gc1.Cells(4).Value, "Amount"))
                End If

                If Not gC2 Is Nothing Then
                    dblN1Cy = GetDoubleValue(dblN1Cy + GetDoubleValue(Val(SearchNumberInString(gC2.Cells(3).Value, "Amount"))))
                    dblN1Py = GetDoubleValue(dblN1Py + GetDoubleValue(Val(SearchNumberInString(gC2.Cells(4).Value, "Amount"))))
                End If

                If Not gSl Is Nothing Then
                    dblN1Cy = GetDoubleValue(dblN1Cy + GetDoubleValue(Val(SearchNumberInString(gSl.Cells(3).Value, "Amount"))))
                    dblN1Py = GetDoubleValue(dblN1Py + GetDoubleValue(Val(SearchNumberInString(gSl.Cells(4).Value, "Amount"))))
                End If
                g1.Cells(3).Value = dblN1Cy
                g1.Cells(4).Value = dblN1Py

                db_fn_tag.Data_finTag.ID = 419536

                db_fn_tag.Data_finTag.Amount = CDbl(SearchNumberInString(g1.Cells(5).Value, "Amount"))
                db_fn_tag.Data_finTag.FYear = mmv
                db_fn_tag.Data_finTag.ParentElementName = ""
                db_fn_tag.Data_finTag.AccountName = ""
                db_fn_tag.Data_finTag.RoleName = ""
                db_fn_tag.Data_finTag.ElementName = ConvertSpecialCharToXmlDecimal(g1.Cells(1).Value)
                db_fn_tag.AddfinTag()

                db_fn_tag.Data_finTag.ID = 419538

                db_fn_tag.Data_finTag.Amount = CDbl(SearchNumberInString(g1.Cells(6).Value, "Amount"))
                db_fn_tag.Data_finTag.FYear = mmw
                db_fn_tag.Data_finTag.ParentElementName = ""
                db_fn_tag.Data_finTag.AccountName = ""
                db_fn_tag.Data_finTag.RoleName = ""
                db_fn_tag.Data_finTag.ElementName = ConvertSpecialCharToXmlDecimal(g1.Cells(2).Value)
                db_fn_tag.Data_finTag.FlagN2 = mnz
                db_fn_tag.AddfinTag()

                If (intN1Key > 0) Then
                    db_fn_tag.Data_finTag.ID = intN1Key
                    db_fn_tag.Data_finTag.FlagN1 = 0.5
                    db_fn_tag.AddfinTag()
                End If

                If (intN2Key > 0) Then

                    db_fn_tag.Data_finTag.ID = intN2Key
                    db_fn_tag.Data_finTag.FlagN1 = 0.5
                    db_fn_tag.AddfinTag()
                End If
            End If

        End If

        ' FinRow19 adds the two totals computed above, FinRow and FinRow15, so this block has
        ' to stay after both of them. Example: 175 in FinRow and 60 in FinRow15 give 235.
        strvalue = "FinRow19"
        If strvalue.Trim.Length > 0 Then

            Dim g1 As AdvancedDataGridView.TreeGridNode

            GetBothKeys(strvalue, intN1Key, intN2Key)
            g1 = Getnode(strvalue)
            If (Not g1 Is Nothing) Then

                Dim dblN1Cy As Double = 0
                Dim dblN1Py As Double = 0

                ' These reads see the values the earlier blocks wrote into cells 3 and 4, not
                ' what those cells held when the method began.
                Dim gC1 As AdvancedDataGridView.TreeGridNode = Getnode("FinRow")
                Dim gC2 As AdvancedDataGridView.TreeGridNode = Getnode("FinRow15")

                If Not gC1 Is Nothing Then
                    dblN1Cy = GetDoubleValue(SearchNumberInString(gC1.Cells(3).Value, "Amount"))
                    dblN1Py = GetDoubleValue(SearchNumberInString(gC1.Cells(4).Value, "Amount"))
                End If

                If Not gC2 Is Nothing Then
                    dblN1Cy = GetDoubleValue(dblN1Cy + GetDoubleValue(Val(SearchNumberInString(gC2.Cells(3).Value, "Amount"))))
                    dblN1Py = GetDoubleValue(dblN1Py + GetDoubleValue(Val(SearchNumberInString(gC2.Cells(4).Value, "Amount"))))
                End If
                ' The sum goes into the grid before the records are built, so FinRow19's
                ' records still take their amounts from cells 5 and 6.
                g1.Cells(3).Value = dblN1Cy
                g1.Cells(4).Value = dblN1Py

                db_fn_tag.Data_finTag.ID = 419540

                db_fn_tag.Data_finTag.Amount = CDbl(SearchNumberInString(g1.Cells(5).Value, "Amount"))
                db_fn_tag.Data_finTag.FYear = mmv
                db_fn_tag.Data_finTag.ParentElementName = ""
                db_fn_tag.Data_finTag.AccountName = ""
                db_fn_tag.Data_finTag.RoleName = ""
                db_fn_tag.Data_finTag.ElementName = ConvertSpecialCharToXmlDecimal(g1.Cells(1).Value)
                db_fn_tag.AddfinTag()

                db_fn_tag.Data_finTag.ID = 419542

                db_fn_tag.Data_finTag.Amount = CDbl(SearchNumberInString(g1.Cells(6).Value, "Amount"))
                db_fn_tag.Data_finTag.FYear = mmw
                db_fn_tag.Data_finTag.ParentElementName = ""
                db_fn_tag.Data_finTag.AccountName = ""
                db_fn_tag.Data_finTag.RoleName = ""
                db_fn_tag.Data_finTag.ElementName = ConvertSpecialCharToXmlDecimal(g1.Cells(2).Value)
                db_fn_tag.Data_finTag.FlagN2 = mnz
                db_fn_tag.AddfinTag()

                If (intN1Key > 0) Then
                    db_fn_tag.Data_finTag.ID = intN1Key
                    db_fn_tag.Data_finTag.FlagN1 = 0.5
                    db_fn_tag.AddfinTag()
                End If

                If (intN2Key > 0) Then

                    db_fn_tag.Data_finTag.ID = intN2Key
                    db_fn_tag.Data_finTag.FlagN1 = 0.5
                    db_fn_tag.AddfinTag()
                End If
            End If

        End If

        ' FinRow20 is a difference, FinRow minus FinRow23. If FinRow23 is missing, the result
        ' is simply FinRow's total.
        strvalue = "FinRow20"
        If strvalue.Trim.Length > 0 Then

            Dim g1 As AdvancedDataGridView.TreeGridNode

            GetBothKeys(strvalue, intN1Key, intN2Key)
            g1 = Getnode(strvalue)
            If (Not g1 Is Nothing) Then

                Dim dblN1Cy As Double = 0
                Dim dblN1Py As Double = 0

                Dim gc1 As AdvancedDataGridView.TreeGridNode = Getnode("FinRow")
                Dim gC2 As AdvancedDataGridView.TreeGridNode = Getnode("FinRow23")

                If Not gc1 Is Nothing Then
                    dblN1Cy = GetDoubleValue(SearchNumberInString(gc1.Cells(3).Value, "Amount"))
                    dblN1Py = GetDoubleValue(SearchNumberInString(gc1.Cells(4).Value, "Amount"))
                End If

                If Not gC2 Is Nothing Then
                    ' Subtraction replaces addition here. Example: 175 in FinRow and 40 in
                    ' FinRow23 give 135. A FinRow23 larger than FinRow gives a negative total.
                    dblN1Cy = GetDoubleValue(dblN1Cy - GetDoubleValue(Val(SearchNumberInString(gC2.Cells(3).Value, "Amount"))))
                    dblN1Py = GetDoubleValue(dblN1Py - GetDoubleValue(Val(SearchNumberInString(gC2.Cells(4).Value, "Amount"))))
                End If
                ' A negative difference is written to the grid as it is; nothing in this block
                ' clamps it at zero.
                g1.Cells(3).Value = dblN1Cy
                g1.Cells(4).Value = dblN1Py

                db_fn_tag.Data_finTag.ID = 419544

                db_fn_tag.Data_finTag.Amount = CDbl(SearchNumberInString(g1.Cells(5).Value, "Amount"))
                db_fn_tag.Data_finTag.FYear = mmv
                db_fn_tag.Data_finTag.ParentElementName = ""
                db_fn_tag.Data_finTag.AccountName = ""
                db_fn_tag.Data_finTag.RoleName = ""
                db_fn_tag.Data_finTag.ElementName = ConvertSpecialCharToXmlDecimal(g1.Cells(1).Value)
                db_fn_tag.AddfinTag()

                db_fn_tag.Data_finTag.ID = 419546

                db_fn_tag.Data_finTag.Amount = CDbl(SearchNumberInString(g1.Cells(6).Value, "Amount"))
                db_fn_tag.Data_finTag.FYear = mmw
                db_fn_tag.Data_finTag.ParentElementName = ""
                db_fn_tag.Data_finTag.AccountName = ""
                db_fn_tag.Data_finTag.RoleName = ""
                db_fn_tag.Data_finTag.ElementName = ConvertSpecialCharToXmlDecimal(g1.Cells(2).Value)
                db_fn_tag.Data_finTag.FlagN2 = mnz
                db_fn_tag.AddfinTag()

                If (intN1Key > 0) Then
                    db_fn_tag.Data_finTag.ID = intN1Key
                    db_fn_tag.Data_finTag.FlagN1 = 0.5
                    db_fn_tag.AddfinTag()
                End If

                If (intN2Key > 0) Then

                    db_fn_tag.Data_finTag.ID = intN2Key
                    db_fn_tag.Data_finTag.FlagN1 = 0.5
                    db_fn_tag.AddfinTag()
                End If
            End If

        End If

        ' FinRow21 is FinRow15 minus FinRow24, using the same subtraction rule as FinRow20,
        ' and it depends on FinRow15 having been computed earlier.
        strvalue = "FinRow21"
        If strvalue.Trim.Length > 0 Then

            Dim g1 As AdvancedDataGridView.TreeGridNode

            GetBothKeys(strvalue, intN1Key, intN2Key)
            g1 = Getnode(strvalue)
            If (Not g1 Is Nothing) Then

                Dim dblN1Cy As Double = 0
                Dim dblN1Py As Double = 0

                Dim gC1 As AdvancedDataGridView.TreeGridNode = Getnode("FinRow15")
                Dim gC2 As AdvancedDataGridView.TreeGridNode = Getnode("FinRow24")

                If Not gC1 Is Nothing Then
                    dblN1Cy = GetDoubleValue(SearchNumberInString(gC1.Cells(3).Value, "Amount"))
                    dblN1Py = GetDoubleValue(SearchNumberInString(gC1.Cells(4).Value, "Amount"))
                End If

                If Not gC2 Is Nothing Then
                    ' Example: 60 in FinRow15 and 50 in FinRow24 give 10 for FinRow21. When
                    ' FinRow24 is absent, FinRow15's total passes through unchanged.
                    dblN1Cy = GetDoubleValue(dblN1Cy - GetDoubleValue(Val(SearchNumberInString(gC2.Cells(3).Value, "Amount"))))
                    dblN1Py = GetDoubleValue(dblN1Py - GetDoubleValue(Val(SearchNumberInString(gC2.Cells(4).Value, "Amount"))))
                End If
                g1.Cells(3).Value = dblN1Cy
                g1.Cells(4).Value = dblN1Py

                db_fn_tag.Data_finTag.ID = 419548

                db_fn_tag.Data_finTag.Amount = CDbl(SearchNumberInString(g1.Cells(5).Value, "Amount"))
                db_fn_tag.Data_finTag.FYear = mmv
                db_fn_tag.Data_finTag.ParentElementName = ""
                db_fn_tag.Data_finTag.AccountName = ""
                db_fn_tag.Data_finTag.RoleName = ""
                db_fn_tag.Data_finTag.ElementName = ConvertSpecialCharToXmlDecimal(g1.Cells(1).Value)
                db_fn_tag.AddfinTag()

                db_fn_tag.Data_finTag.ID = 419550

                db_fn_tag.Data_finTag.Amount = CDbl(SearchNumberInString(g1.Cells(6).Value, "Amount"))
                db_fn_tag.Data_finTag.FYear = mmw
                db_fn_tag.Data_finTag.ParentElementName = ""
                db_fn_tag.Data_finTag.AccountName = ""
                db_fn_tag.Data_finTag.RoleName = ""
                db_fn_tag.Data_finTag.ElementName = ConvertSpecialCharToXmlDecimal(g1.Cells(2).Value)
                db_fn_tag.Data_finTag.FlagN2 = mnz
                db_fn_tag.AddfinTag()

                If (intN1Key > 0) Then
                    db_fn_tag.Data_finTag.ID = intN1Key
                    db_fn_tag.Data_finTag.FlagN1 = 0.5
                    db_fn_tag.AddfinTag()
                End If

                If (intN2Key > 0) Then

                    db_fn_tag.Data_finTag.ID = intN2Key
                    db_fn_tag.Data_finTag.FlagN1 = 0.5
                    db_fn_tag.AddfinTag()
                End If
            End If
        End If

        ' FinRow22 adds FinRow20 and FinRow21, both computed just above, so it has to be the
        ' last block. Continuing the examples, 135 in FinRow20 and 10 in FinRow21 give 145.
        strvalue = "FinRow22"
        If strvalue.Trim.Length > 0 Then

            Dim g1 As AdvancedDataGridView.TreeGridNode

            GetBothKeys(strvalue, intN1Key, intN2Key)
            g1 = Getnode(strvalue)
            If (Not g1 Is Nothing) Then

                Dim dblN1Cy As Double = 0
                Dim dblN1Py As Double = 0

                ' Moving this block above the FinRow20 or FinRow21 block would make it read
                ' their cells before they are recomputed.
                Dim gC1 As AdvancedDataGridView.TreeGridNode = Getnode("FinRow20")
                Dim gC2 As AdvancedDataGridView.TreeGridNode = Getnode("FinRow21")

                If Not gC1 Is Nothing Then
                    dblN1Cy = GetDoubleValue(SearchNumberInString(gC1.Cells(3).Value, "Amount"))
                    dblN1Py = GetDoubleValue(SearchNumberInString(gC1.Cells(4).Value, "Amount"))
                End If

                If Not gC2 Is Nothing Then
                    dblN1Cy = GetDoubleValue(dblN1Cy + GetDoubleValue(Val(SearchNumberInString(gC2.Cells(3).Value, "Amount"))))
                    dblN1Py = GetDoubleValue(dblN1Py + GetDoubleValue(Val(SearchNumberInString(gC2.Cells(4).Value, "Amount"))))
                End If
                g1.Cells(3).Value = dblN1Cy
                g1.Cells(4).Value = dblN1Py

                db_fn_tag.Data_finTag.ID = 419552

                db_fn_tag.Data_finTag.Amount = CDbl(SearchNumberInString(g1.Cells(5).Value, "Amount"))
                db_fn_tag.Data_finTag.FYear = mmv
                db_fn_tag.Data_finTag.ParentElementName = ""
                db_fn_tag.Data_finTag.AccountName = ""
                db_fn_tag.Data_finTag.RoleName = ""
                db_fn_tag.Data_finTag.ElementName = ConvertSpecialCharToXmlDecimal(g1.Cells(1).Value)
                db_fn_tag.AddfinTag()

                db_fn_tag.Data_finTag.ID = 419554

                db_fn_tag.Data_finTag.Amount = CDbl(SearchNumberInString(g1.Cells(6).Value, "Amount"))
                db_fn_tag.Data_finTag.FYear = mmw
                db_fn_tag.Data_finTag.ParentElementName = ""
                db_fn_tag.Data_finTag.AccountName = ""
                db_fn_tag.Data_finTag.RoleName = ""
                db_fn_tag.Data_finTag.ElementName = ConvertSpecialCharToXmlDecimal(g1.Cells(2).Value)
                db_fn_tag.Data_finTag.FlagN2 = mnz
                db_fn_tag.AddfinTag()

                If (intN1Key > 0) Then
                    db_fn_tag.Data_finTag.ID = intN1Key
                    db_fn_tag.Data_finTag.FlagN1 = 0.5
                    db_fn_tag.AddfinTag()
                End If

                If (intN2Key > 0) Then

                    db_fn_tag.Data_finTag.ID = intN2Key
                    db_fn_tag.Data_finTag.FlagN1 = 0.5
                    db_fn_tag.AddfinTag()
                End If
            End If

        End If

        ' Insert fills this object with error details, and they are shown when the save fails.
        Dim ObjError As BrasatiaException.BrasatiaException = BrasatiaException.BrasatiaException.getNewObject()
        ' Insert runs once, after every block has called AddfinTag, and strUser is passed
        ' along. On success msubLoadValue reloads the values so the grid reflects what was
        ' stored.
        If db_fn_tag.Insert(ObjError, strUser) Then
            msubLoadValue()
        Else
            ' On failure the database error text is shown and the method returns at once. The
            ' grid keeps the recomputed totals, but no reload takes place.
            MessageBox.Show(ObjError.DatabaseError, strAppTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        db_fn_tag = Nothing
        ObjError = Nothing
    End Sub

#End Region
#End Region
End Class
