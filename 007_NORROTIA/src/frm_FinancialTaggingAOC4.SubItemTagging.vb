Imports WebControl
Imports WebWinFormsUI.Docking
Partial Public Class frm_FinancialTaggingAOC4

    Private FY1 As Integer
    Private FY2 As Integer
    ''' <summary>
    ''' Earlier tags, read from the table named grwFinancialTagClassName. When the DataSet or that
    ''' table is Nothing, every row uses the fallback values computed in the loops, and no earlier
    ''' tag ID is sent again.
    ''' </summary>
    Private iStatementFY1Tag As DataSet
    ''' <summary>
    ''' Copied into FlagN2 only while the FY2 record is built. The FY1 record is added before this
    ''' value is set.
    ''' </summary>
    Private iFinantial_fbdType As Integer


    ''' <summary>
    ''' Tags the qualifying total and subtotal rows among the children of e, then climbs to e's
    ''' parent and repeats with First set to True. Cy/Py and Cy1/Py1 work as new and old amounts for
    ''' each year: the figure written is the earlier tagged sum with the old amount taken out and
    ''' the new one put in. The same four values are passed unchanged to every level, so each
    ''' ancestor gets the same difference. A failed Insert returns at once, leaving later siblings
    ''' and all ancestors untagged.
    ''' </summary>
    Private Sub tagALLSubItem_Data(ByVal e As AdvancedDataGridView.TreeGridNode, ByVal Cy As Double, ByVal Cy1 As Double, ByVal Py As Double, ByVal Py1 As Double, Optional ByVal First As Boolean = False)

        ' On the first call, rows that are not totals feed running sums that stand in for an
        ' untagged total. On the recursive calls (First True), the fallback is the plain
        ' difference of the passed amounts.
        If First = False Then
            Dim TotCy As Double = 0
            Dim TotCy1 As Double = 0

            ' Rows are read top to bottom, so a total can only use the non-total rows above it.
            ' The running sums are never reset, so a second total also includes the rows above the
            ' first one.
            For Each NodeItem As AdvancedDataGridView.TreeGridNode In e.Nodes
                With NodeItem

                    ' Or does not short-circuit, so both Contains checks always run. A total row
                    ' that fails the inner test is neither tagged nor added to the running sums.
                    If CleanNumeric(.Cells(Me.DgvAOCACol).Value).Trim().Contains(StatementCol3Total) Or CleanNumeric(.Cells(Me.DgvAOCACol).Value).Trim().Contains(StatementCol3SubTotal) Then
                        ' Only rows whose element-type cell equals itemsStyle_Tag and whose
                        ' element-name cell equals lblIsNotForXBRL get tag records.
                        If CleanNumeric(.Cells(Me.DgvAOCElementType).Value).Trim() = itemsStyle_Tag And CleanNumeric(.Cells(Me.DgvAOCElementNameCol).Value).Trim() = lblIsNotForXBRL Then 'only add if normal row item type 
                            '------------------------------------------------------------------
                            Dim iFinanitialTagId As Integer = 0
                            Dim iFinanitialTagId2 As Integer = 0
                            ' Any exception from the lookups below is swallowed by the empty
                            ' Catch. The cells keep whatever was written before the failure, the
                            ' tag IDs stay 0, and the row is still saved afterwards.
                            If iStatementFY1Tag IsNot Nothing Then
                                If iStatementFY1Tag.Tables(grwFinancialTagClassName) IsNot Nothing Then
                                    ' Check if Tagged before for current year
                                    Try
                                        ' Finds earlier FY1 rows for this element. The filter is
                                        ' made by joining the escaped, trimmed element name with
                                        ' grwFinancialTagYear and FY1, so its exact form depends
                                        ' on those strings.
                                        Dim iRows_finantialTag() As DataRow = iStatementFY1Tag.Tables(grwFinancialTagClassName).Select(TBL_finantialTag_fld("ElementName") & "='" & SearchSQLExp(CleanNumeric(.Cells(Me.DgvAOCElementNameCol).Value)).Trim() & grwFinancialTagYear & "=" & FY1)
                                        '' Get finantial Summation amount for last Tagged
                                        If iRows_finantialTag.Length > 0 Then
                                            ' Sums every earlier FY1 amount for the element, then
                                            ' writes the sum minus Py plus Cy into the CY cell.
                                            ' For example, an earlier sum of 1000 with Py 200 and
                                            ' Cy 350 gives 1150. This FY1-based result lands in
                                            ' the CY cell, which is later saved with FYear FY1.
                                            Dim amt As Double = iStatementFY1Tag.Tables(grwFinancialTagClassName).Compute("SUM(" & TBL_finantialTag_fld("Amount") & ")", TBL_finantialTag_fld("ElementName") & "='" & SearchSQLExp(CleanNumeric(.Cells(Me.DgvAOCElementNameCol).Value)).Trim() & grwFinancialTagYear & "=" & FY1)
                                            '' ADD Last Amount to be summed 
                                            .Cells(Me.DgvAOCCY).Value = Me.ConvCurrency(amt - Py + Cy)
                                            ' Keeps only the ID of the first matching row, even
                                            ' when several earlier rows were summed.
                                            iFinanitialTagId = iRows_finantialTag(0)(TBL_finantialTag_fld("ID"))
                                        Else

                                            ' No earlier FY1 tag: the CY cell takes TotCy, the sum
                                            ' of the CY cells of the non-total rows above this
                                            ' one.
                                            .Cells(Me.DgvAOCCY).Value = Me.ConvCurrency(TotCy) ' Note: ConvCurrency is function to convert value in currency 
                                        End If

                                        ' The same lookup for FY2. Its result goes into the PY
                                        ' cell, which is later saved with FYear FY2.
                                        Dim iRows_finantialTag_2() As DataRow = iStatementFY1Tag.Tables(grwFinancialTagClassName).Select(TBL_finantialTag_fld("ElementName") & "='" & SearchSQLExp(CleanNumeric(.Cells(Me.DgvAOCElementNameCol).Value)).Trim() & grwFinancialTagYear & "=" & FY2)
                                        If iRows_finantialTag_2.Length > 0 Then
                                            ' Same arithmetic with Py1 and Cy1. For example, an
                                            ' earlier sum of 500 with Py1 100 and Cy1 40 gives
                                            ' 440.
                                            Dim amt As Double = iStatementFY1Tag.Tables(grwFinancialTagClassName).Compute("SUM(" & TBL_finantialTag_fld("Amount") & ")", TBL_finantialTag_fld("ElementName") & "='" & SearchSQLExp(CleanNumeric(.Cells(Me.DgvAOCElementNameCol).Value)).Trim() & grwFinancialTagYear & "=" & FY2)
                                            '' ADD Last Amount to be summed 
                                            .Cells(Me.DgvAOCPY).Value = Me.ConvCurrency(amt - Py1 + Cy1)
                                            iFinanitialTagId2 = iRows_finantialTag_2(0)(TBL_finantialTag_fld("ID"))
                                        Else

                                            ' No earlier FY2 tag: the PY cell takes TotCy1, the
                                            ' sum of the PY cells of the non-total rows above.
                                            .Cells(Me.DgvAOCPY).Value = Me.ConvCurrency(TotCy1) ' Note: ConvCurrency is function to convert value in currency 
                                        End If


                                    Catch ex As Exception

                                    End Try
                                End If


                            End If

                            '------------------------------------------------------------------


                            ' Insert Tagging 
                            Dim ifinantialTagging As New W23ACBLL.FinancialTag_BLL
                            ' The FY1 record is built from the CY cell as it stands now, holding
                            ' the value just written by the FY1 lookup or its fallback. Parent
                            ' element, account and role names are left blank.
                            ifinantialTagging.Data_finTag.ID = 0
                            ifinantialTagging.Data_finTag.Amount = CDbl(Me.ConvCurrency(.Cells(Me.DgvAOCCY).Value))
                            ifinantialTagging.Data_finTag.FYear = FY1
                            ifinantialTagging.Data_finTag.ParentElementName = ""
                            ifinantialTagging.Data_finTag.AccountName = ""
                            ifinantialTagging.Data_finTag.RoleName = ""
                            ifinantialTagging.Data_finTag.ElementName = CleanNumeric(.Cells(Me.DgvAOCElementNameCol).Value)
                            ifinantialTagging.AddfinTag()
                            ifinantialTagging.Data_finTag.ID = 0
                            ' The second record saves the PY cell under FY2.
                            ifinantialTagging.Data_finTag.Amount = CDbl(Me.ConvCurrency(.Cells(Me.DgvAOCPY).Value))
                            ifinantialTagging.Data_finTag.FYear = FY2
                            ifinantialTagging.Data_finTag.ParentElementName = ""
                            ifinantialTagging.Data_finTag.AccountName = ""
                            ifinantialTagging.Data_finTag.RoleName = ""
                            ifinantialTagging.Data_finTag.ElementName = CleanNumeric(.Cells(Me.DgvAOCElementNameCol).Value)
                            ifinantialTagging.Data_finTag.FlagN2 = iFinantial_fbdType
                            ifinantialTagging.AddfinTag()
                            ' When an earlier FY1 tag was found, its ID is added again with FlagN1
                            ' set to 3. The remaining fields are not set again here.
                            If iFinanitialTagId > 0 Then
                                ifinantialTagging.Data_finTag.ID = iFinanitialTagId
                                ifinantialTagging.Data_finTag.FlagN1 = 3
                                ifinantialTagging.AddfinTag()
                            End If

                            ' The same is done for the earlier FY2 tag ID. If both IDs were found,
                            ' FlagN1 is already 3 from the step above.
                            If iFinanitialTagId2 > 0 Then
                                ifinantialTagging.Data_finTag.ID = iFinanitialTagId2
                                ifinantialTagging.Data_finTag.FlagN1 = 3
                                ifinantialTagging.AddfinTag()
                            End If

                            Dim err As BrasatiaException.BrasatiaException = BrasatiaException.BrasatiaException.getNewObject()
                            ' Insert reports failure by returning False. err.DatabaseError then
                            ' holds the text shown to the user.
                            If (ifinantialTagging.Insert(err, CurrentUser)) Then
                            Else
                                Dim msg As DialogResult = MessageBox.Show(err.DatabaseError, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                                ' Returning here skips the remaining sibling rows and the climb to
                                ' the parent. On this path the cursor is not reset.
                                Return
                            End If
                            ifinantialTagging = Nothing
                            err = Nothing
                        End If
                    Else
                        ' Non-total rows only feed the sums: CY cells go into TotCy and PY cells
                        ' into TotCy1. Val reads only the leading number in the text, so a
                        ' formatted amount counts only up to its first non-numeric character.
                        TotCy = TotCy + Val(Me.ConvCurrency(.Cells(Me.DgvAOCCY).Value))
                        TotCy1 = TotCy1 + Val(Me.ConvCurrency(.Cells(Me.DgvAOCPY).Value))

                    End If


                End With
            Next
        Else

            ' Recursive pass over the parent's children, which include the node handled one level
            ' down.
            For Each NodeItem As AdvancedDataGridView.TreeGridNode In e.Nodes
                With NodeItem

                    ' Rows are selected as in the first pass, but rows that are not totals are
                    ' skipped rather than summed.
                    If CleanNumeric(.Cells(Me.DgvAOCACol).Value).Trim().Contains(StatementCol3Total) Or CleanNumeric(.Cells(Me.DgvAOCACol).Value).Trim().Contains(StatementCol3SubTotal) Then
                        If CleanNumeric(.Cells(Me.DgvAOCElementType).Value).Trim() = itemsStyle_Tag And CleanNumeric(.Cells(Me.DgvAOCElementNameCol).Value).Trim() = lblIsNotForXBRL Then 'only add if normal row item type 
                            '------------------------------------------------------------------
                            Dim iFinanitialTagId As Integer = 0
                            Dim iFinanitialTagId2 As Integer = 0
                            If iStatementFY1Tag IsNot Nothing Then
                                If iStatementFY1Tag.Tables(grwFinancialTagClassName) IsNot Nothing Then
                                    ' Check if Tagged before for current year
                                    Try
                                        Dim iRows_finantialTag() As DataRow = iStatementFY1Tag.Tables(grwFinancialTagClassName).Select(TBL_finantialTag_fld("ElementName") & "='" & SearchSQLExp(CleanNumeric(.Cells(Me.DgvAOCElementNameCol).Value)).Trim() & grwFinancialTagYear & "=" & FY1)
                                        '' Get finantial Summation amount for last Tagged
                                        If iRows_finantialTag.Length > 0 Then
                                            Dim amt As Double = iStatementFY1Tag.Tables(grwFinancialTagClassName).Compute("SUM(" & TBL_finantialTag_fld("Amount") & ")", TBL_finantialTag_fld("ElementName") & "='" & SearchSQLExp(CleanNumeric(.Cells(Me.DgvAOCElementNameCol).Value)).Trim() & grwFinancialTagYear & "=" & FY1)
                                            '' ADD Last Amount to be summed 
                                            .Cells(Me.DgvAOCCY).Value = Me.ConvCurrency(amt - Py + Cy)
                                            iFinanitialTagId = iRows_finantialTag(0)(TBL_finantialTag_fld("ID"))
                                        Else
                                            ' No earlier FY1 tag: the CY cell takes the plain
                                            ' change Cy - Py. For example, Cy 350 and Py 200 give
                                            ' 150.
                                            .Cells(Me.DgvAOCCY).Value = Me.ConvCurrency(Cy - Py)
                                        End If

                                        Dim iRows_finantialTag_2() As DataRow = iStatementFY1Tag.Tables(grwFinancialTagClassName).Select(TBL_finantialTag_fld("ElementName") & "='" & SearchSQLExp(CleanNumeric(.Cells(Me.DgvAOCElementNameCol).Value)).Trim() & grwFinancialTagYear & "=" & FY2)
                                        If iRows_finantialTag_2.Length > 0 Then
                                            Dim amt As Double = iStatementFY1Tag.Tables(grwFinancialTagClassName).Compute("SUM(" & TBL_finantialTag_fld("Amount") & ")", TBL_finantialTag_fld("ElementName") & "='" & SearchSQLExp(CleanNumeric(.Cells(Me.DgvAOCElementNameCol).Value)).Trim() & grwFinancialTagYear & "=" & FY2)
                                            '' ADD Last Amount to be summed 
                                            .Cells(Me.DgvAOCPY).Value = Me.ConvCurrency(amt - Py1 + Cy1)
                                            iFinanitialTagId2 = iRows_finantialTag_2(0)(TBL_finantialTag_fld("ID"))
                                        Else
                                            ' Likewise, the PY cell takes Cy1 - Py1 when FY2 has
                                            ' no earlier tag.
                                            .Cells(Me.DgvAOCPY).Value = Me.ConvCurrency(Cy1 - Py1)
                                        End If


                                    Catch ex As Exception

                                    End Try
                                End If


                            End If

                            '------------------------------------------------------------------


                            ' Insert Tagging 
                            Dim ifinantialTagging As New W23ACBLL.FinancialTag_BLL
                            ifinantialTagging.Data_finTag.ID = 0
                            ifinantialTagging.Data_finTag.Amount = CDbl(Me.ConvCurrency(.Cells(Me.DgvAOCCY).Value))
                            ifinantialTagging.Data_finTag.FYear = FY1
                            ifinantialTagging.Data_finTag.ParentElementName = ""
                            ifinantialTagging.Data_finTag.AccountName = ""
                            ifinantialTagging.Data_finTag.RoleName = ""
                            ifinantialTagging.Data_finTag.ElementName = CleanNumeric(.Cells(Me.DgvAOCElementNameCol).Value)
                            ifinantialTagging.AddfinTag()
                            ifinantialTagging.Data_finTag.ID = 0
                            ifinantialTagging.Data_finTag.Amount = CDbl(Me.ConvCurrency(.Cells(Me.DgvAOCPY).Value))
                            ifinantialTagging.Data_finTag.FYear = FY2
                            ifinantialTagging.Data_finTag.ParentElementName = ""
                            ifinantialTagging.Data_finTag.AccountName = ""
                            ifinantialTagging.Data_finTag.RoleName = ""
                            ifinantialTagging.Data_finTag.ElementName = CleanNumeric(.Cells(Me.DgvAOCElementNameCol).Value)
                            ifinantialTagging.Data_finTag.FlagN2 = iFinantial_fbdType
                            ifinantialTagging.AddfinTag()
                            If iFinanitialTagId > 0 Then
                                ifinantialTagging.Data_finTag.ID = iFinanitialTagId
                                ifinantialTagging.Data_finTag.FlagN1 = 3
                                ifinantialTagging.AddfinTag()
                            End If

                            If iFinanitialTagId2 > 0 Then
                                ifinantialTagging.Data_finTag.ID = iFinanitialTagId2
                                ifinantialTagging.Data_finTag.FlagN1 = 3
                                ifinantialTagging.AddfinTag()
                            End If


                            Dim err As BrasatiaException.BrasatiaException = BrasatiaException.BrasatiaException.getNewObject()
                            If (ifinantialTagging.Insert(err, CurrentUser)) Then
                            Else
                                ' The cursor is reset before the message here. The recursive call
                                ' is the last step of its caller, so returning ends the whole
                                ' chain of calls.
                                Me.Cursor = Cursors.Default
                                MessageBox.Show(err.DatabaseError, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                                Return
                            End If
                            ifinantialTagging = Nothing
                            err = Nothing
                        End If


                    End If
                End With
            Next
        End If

        ' Recursion stops at the first node whose Parent is Nothing. Each level re-tags the
        ' qualifying totals among its children using the same four amounts.
        If e.Parent Is Nothing = False Then
            tagALLSubItem_Data(e.Parent, Cy, Cy1, Py, Py1, True)
        End If

    End Sub

    ''' <summary>
    ''' Tags total and subtotal rows among the children of e without climbing to the parent. Here
    ''' the grid cells always take the running sums. Cy or Cy1 is shifted when an earlier tag
    ''' disagrees with those sums, so later total rows in the same loop see the shifted value. Cy
    ''' and Cy1 are ByVal, so the change never reaches the caller.
    ''' </summary>
    Private Sub tagALLSubItem_SFP(ByVal e As AdvancedDataGridView.TreeGridNode, ByVal Cy As Double, ByVal Cy1 As Double, ByVal Py As Double, ByVal Py1 As Double)

        ' Running sums of the rows whose A column lacks StatementCol3Item. They are never reset,
        ' so each total covers all such rows above it.
        Dim TotCy As Double = 0
        Dim TotCy1 As Double = 0

        For Each NodeItem As AdvancedDataGridView.TreeGridNode In e.Nodes
            With NodeItem

                ' Rows containing StatementCol3Item are candidates for tagging. All other rows
                ' only feed the running sums.
                If CleanNumeric(.Cells(Me.DgvAOCACol).Value).Trim().Contains(StatementCol3Item) Then
                    ' Item rows that are not totals or subtotals are neither tagged nor summed.
                    If CleanNumeric(.Cells(Me.DgvAOCACol).Value).Trim().Contains(StatementCol3Total) Or CleanNumeric(.Cells(Me.DgvAOCACol).Value).Trim().Contains(StatementCol3SubTotal) Then
                        If CleanNumeric(.Cells(Me.DgvAOCElementType).Value).Trim() = itemsStyle_Tag And CleanNumeric(.Cells(Me.DgvAOCElementNameCol).Value).Trim() = lblIsNotForXBRL Then 'only add if normal row item type 
                            '------------------------------------------------------------------
                            Dim iFinanitialTagId As Integer = 0
                            Dim iFinanitialTagId2 As Integer = 0
                            If iStatementFY1Tag IsNot Nothing Then
                                If iStatementFY1Tag.Tables(grwFinancialTagClassName) IsNot Nothing Then
                                    ' Check if Tagged before for current year
                                    Try
                                        Dim iRows_finantialTag() As DataRow = iStatementFY1Tag.Tables(grwFinancialTagClassName).Select(TBL_finantialTag_fld("ElementName") & "='" & SearchSQLExp(CleanNumeric(.Cells(Me.DgvAOCElementNameCol).Value)).Trim() & grwFinancialTagYear & "=" & FY1)
                                        '' Get finantial Summation amount for last Tagged
                                        If iRows_finantialTag.Length > 0 Then
                                            Dim amt As Double = iStatementFY1Tag.Tables(grwFinancialTagClassName).Compute("SUM(" & TBL_finantialTag_fld("Amount") & ")", TBL_finantialTag_fld("ElementName") & "='" & SearchSQLExp(CleanNumeric(.Cells(Me.DgvAOCElementNameCol).Value)).Trim() & grwFinancialTagYear & "=" & FY1)
                                            ' Unlike tagALLSubItem_Data, the CY cell takes TotCy
                                            ' even when an earlier FY1 tag exists. The earlier sum
                                            ' is used only in the check below.
                                            .Cells(Me.DgvAOCCY).Value = Me.ConvCurrency(TotCy)
                                            iFinanitialTagId = iRows_finantialTag(0)(TBL_finantialTag_fld("ID"))
                                            ' If the running sum differs from what the earlier tag
                                            ' implies, Cy is moved by Py minus the earlier sum.
                                            ' For example, with amt 1000, Py 200, Cy 350 and TotCy
                                            ' 900, the implied 1150 differs from 900, so Cy
                                            ' becomes 350 + 200 - 1000 = -450 for the rows that
                                            ' follow.
                                            If TotCy <> Me.ConvCurrency(amt - Py + Cy) Then
                                                Cy = Cy + Py - amt
                                            End If
                                        Else
                                            ' Both branches write TotCy. Without an earlier tag,
                                            ' Cy is left unchanged.
                                            .Cells(Me.DgvAOCCY).Value = Me.ConvCurrency(TotCy) ' Note: ConvCurrency is function to convert value in currency 
                                        End If

                                        Dim iRows_finantialTag_2() As DataRow = iStatementFY1Tag.Tables(grwFinancialTagClassName).Select(TBL_finantialTag_fld("ElementName") & "='" & SearchSQLExp(CleanNumeric(.Cells(Me.DgvAOCElementNameCol).Value)).Trim() & grwFinancialTagYear & "=" & FY2)
                                        If iRows_finantialTag_2.Length > 0 Then
                                            Dim amt As Double = iStatementFY1Tag.Tables(grwFinancialTagClassName).Compute("SUM(" & TBL_finantialTag_fld("Amount") & ")", TBL_finantialTag_fld("ElementName") & "='" & SearchSQLExp(CleanNumeric(.Cells(Me.DgvAOCElementNameCol).Value)).Trim() & grwFinancialTagYear & "=" & FY2)
                                            .Cells(Me.DgvAOCPY).Value = Me.ConvCurrency(TotCy1)
                                            iFinanitialTagId2 = iRows_finantialTag_2(0)(TBL_finantialTag_fld("ID"))
                                            ' Same check for FY2, using TotCy1, Py1 and Cy1.
                                            If TotCy1 <> Me.ConvCurrency(amt - Py1 + Cy1) Then
                                                Cy1 = Cy1 + Py1 - amt
                                            End If
                                        Else
                                            ' Both branches write TotCy1 into the PY cell. Cy1
                                            ' changes only when an earlier FY2 tag disagrees.
                                            .Cells(Me.DgvAOCPY).Value = Me.ConvCurrency(TotCy1) ' Note: ConvCurrency is function to convert value in currency 
                                        End If


                                    Catch ex As Exception

                                    End Try
                                End If


                            End If

                            '------------------------------------------------------------------


                            ' Insert Tagging 
                            Dim ifinantialTagging As New W23ACBLL.FinancialTag_BLL
                            ' Records are built the same way as in tagALLSubItem_Data. The CY cell
                            ' is saved under FY1, the PY cell under FY2 with FlagN2, and then any
                            ' earlier tag IDs with FlagN1 set to 3.
                            ifinantialTagging.Data_finTag.ID = 0
                            ifinantialTagging.Data_finTag.Amount = CDbl(Me.ConvCurrency(.Cells(Me.DgvAOCCY).Value))
                            ifinantialTagging.Data_finTag.FYear = FY1
                            ifinantialTagging.Data_finTag.ParentElementName = ""
                            ifinantialTagging.Data_finTag.AccountName = ""
                            ifinantialTagging.Data_finTag.RoleName = ""
                            ifinantialTagging.Data_finTag.ElementName = CleanNumeric(.Cells(Me.DgvAOCElementNameCol).Value)
                            ifinantialTagging.AddfinTag()
                            ifinantialTagging.Data_finTag.ID = 0
                            ifinantialTagging.Data_finTag.Amount = CDbl(Me.ConvCurrency(.Cells(Me.DgvAOCPY).Value))
                            ifinantialTagging.Data_finTag.FYear = FY2
                            ifinantialTagging.Data_finTag.ParentElementName = ""
                            ifinantialTagging.Data_finTag.AccountName = ""
                            ifinantialTagging.Data_finTag.RoleName = ""
                            ifinantialTagging.Data_finTag.ElementName = CleanNumeric(.Cells(Me.DgvAOCElementNameCol).Value)
                            ifinantialTagging.Data_finTag.FlagN2 = iFinantial_fbdType
                            ifinantialTagging.AddfinTag()
                            If iFinanitialTagId > 0 Then
                                ifinantialTagging.Data_finTag.ID = iFinanitialTagId
                                ifinantialTagging.Data_finTag.FlagN1 = 3
                                ifinantialTagging.AddfinTag()
                            End If

                            If iFinanitialTagId2 > 0 Then
                                ifinantialTagging.Data_finTag.ID = iFinanitialTagId2
                                ifinantialTagging.Data_finTag.FlagN1 = 3
                                ifinantialTagging.AddfinTag()
                            End If

                            Dim err As BrasatiaException.BrasatiaException = BrasatiaException.BrasatiaException.getNewObject()
                            If (ifinantialTagging.Insert(err, CurrentUser)) Then
                            Else
                                ' On failure, the remaining rows of this loop are not tagged.
                                Me.Cursor = Cursors.Default
                                Dim msg As DialogResult = MessageBox.Show(err.DatabaseError, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                                Return
                            End If
                            ifinantialTagging = Nothing
                            err = Nothing
                        End If
                    End If
                Else
                    ' Same accumulation as in tagALLSubItem_Data, with the same reliance on Val
                    ' reading the leading number.
                    TotCy = TotCy + Val(Me.ConvCurrency(.Cells(Me.DgvAOCCY).Value))
                    TotCy1 = TotCy1 + Val(Me.ConvCurrency(.Cells(Me.DgvAOCPY).Value))

                End If
            End With
        Next

    End Sub

End Class
