Imports W23ACBLL
Imports W23ACEntity
Imports WebControl

Partial Public Class frm_FinancialTaggingAOC4
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Financial-year value stamped on every current-year record, whose amount comes from the
    ''' Col3Amount column.
    ''' </summary>
    Dim intCY As Integer
    ''' <summary>
    ''' Financial-year value stamped on the previous-year records, whose amount comes from
    ''' Col4Amount; those records also carry intMoreInfo.
    ''' </summary>
    Dim intPY As Integer
    ''' <summary>
    ''' Copied into FlagN2 on each previous-year record; this method never resets FlagN2 once
    ''' set, so later records in the same pass, current-year ones included, go out with it still
    ''' set.
    ''' </summary>
    Dim intMoreInfo As Integer

    ''' <summary>
    ''' Six blocks run in a fixed order, one per note reference on the selected line: ID1,
    ''' ReverseID3, ReverseID, ReverseID1, ReverseID2, then the one read with an empty key. Each
    ''' block recomputes one grid row's Col3Amount and Col4Amount from rows handled earlier,
    ''' writes the new figures back into the grid and adds its tags to FinData_BLL. Later blocks
    ''' read the row variables that earlier blocks set, so reordering the blocks changes the
    ''' results. A single Insert call at the end decides whether the report is refreshed or the
    ''' database error is shown.
    ''' </summary>
    Private Sub SaveData_Standard()

        ' One business object collects the tags from every block; its Data_finTag is
        ' overwritten field by field for each record rather than recreated.
        Dim FinData_BLL As New W23ACBLL.FinancialTag_BLL
        Dim Id1 As Integer = 0
        Dim Id2 As Integer = 0
        Dim Notes As String = ""
        ' These row variables start without a value and are assigned only when their block
        ' runs. A block whose reference is blank, or whose row is not found, leaves its
        ' variable Nothing for the blocks after it.
        Dim dgvrow As AdvancedDataGridView.TreeGridNode
        Dim pdgvrow As AdvancedDataGridView.TreeGridNode
        Dim pdgvrow3 As AdvancedDataGridView.TreeGridNode
        Dim pdgvrow1 As AdvancedDataGridView.TreeGridNode
        Dim pdgvrow2 As AdvancedDataGridView.TreeGridNode
        Dim SumRow As AdvancedDataGridView.TreeGridNode
        Dim TemppdgvRow As AdvancedDataGridView.TreeGridNode
        Dim TempRow As AdvancedDataGridView.TreeGridNode

        ' A blank or whitespace-only reference skips the whole block.
        Notes = GetListCellValue("ID1")
        If Notes.Trim.Length > 0 Then
            ' Id1 and Id2 are handed to GetIDs with the reference and tested after the two
            ' yearly records are added; they are declared once for the method, and each block
            ' calls GetIDs before its own tests.
            GetIDs(Notes, Id1, Id2)
            ' FindnoteRow yields Nothing when no row matches. That skips this block and leaves
            ' pdgvrow Nothing, so the ReverseID3 block then starts from zero.
            pdgvrow = FindnoteRow(Notes)
            If Not pdgvrow Is Nothing Then
                Dim col3amt As Double = 0
                Dim col4amt As Double = 0
                ' The ID1 row becomes the ReverseID3 row minus the ReverseID row, both read
                ' before either is recomputed below. Example: ReverseID3 current year 500 and
                ' ReverseID current year 200 give 300 for the ID1 row.
                TempRow = FindnoteRow(GetListCellValue("ReverseID3"))
                TemppdgvRow = FindnoteRow(GetListCellValue("ReverseID"))
                ' A missing ReverseID3 row leaves the start at zero, so the result is the
                ' negated ReverseID amounts.
                If Not TempRow Is Nothing Then
                    col3amt = CVal2(TempRow.Cells("Col3Amount").Value)
                    col4amt = CVal2(TempRow.Cells("Col4Amount").Value)
                End If
                If Not TemppdgvRow Is Nothing Then
                    col3amt -= Val(CVal2(TemppdgvRow.Cells("Col3Amount").Value))
                    col4amt -= Val(CVal2(TemppdgvRow.Cells("Col4Amount").Value))
                End If
                ' The write-back matters: the amounts saved below are read again from these
                ' cells, and later blocks read this row through pdgvrow.
                pdgvrow.Cells("Col3Amount").Value = col3amt
                pdgvrow.Cells("Col4Amount").Value = col4amt

                ''For Current Year
                FinData_BLL.Data_finTag.ID = 0
                ' ID 0 together with intCY and the Col3Amount value forms the current-year
                ' record. The three name fields are blanked, and only ElementName comes from
                ' the row, through drpList.GetCellValue.
                FinData_BLL.Data_finTag.Amount = CVal2(pdgvrow.Cells("Col3Amount").Value)
                FinData_BLL.Data_finTag.FYear = intCY
                FinData_BLL.Data_finTag.ParentElementName = ""
                FinData_BLL.Data_finTag.AccountName = ""
                FinData_BLL.Data_finTag.RoleName = ""
                FinData_BLL.Data_finTag.ElementName = drpList.GetCellValue(pdgvrow.Cells("ElementName").Value)
                FinData_BLL.AddfinTag()
                ''For Previous year
                FinData_BLL.Data_finTag.ID = 0
                ' Same element again, but with the Col4Amount value and intPY, plus
                ' intMoreInfo in FlagN2.
                FinData_BLL.Data_finTag.Amount = CVal2(pdgvrow.Cells("Col4Amount").Value)
                FinData_BLL.Data_finTag.FYear = intPY
                FinData_BLL.Data_finTag.ParentElementName = ""
                FinData_BLL.Data_finTag.AccountName = ""
                FinData_BLL.Data_finTag.RoleName = ""
                FinData_BLL.Data_finTag.ElementName = drpList.GetCellValue(pdgvrow.Cells("ElementName").Value)
                FinData_BLL.Data_finTag.FlagN2 = intMoreInfo
                FinData_BLL.AddfinTag()

                ' Amount, FYear, ElementName and FlagN2 are not reassigned here, so these
                ' records keep the previous-year values set just above; only ID and FlagN1
                ' change, with 2 for Id1 and 1 for Id2. FlagN1 is never reset, so the next
                ' block's yearly records still carry the last value set here.
                If Id1 > 0 Then
                    FinData_BLL.Data_finTag.ID = Id1
                    FinData_BLL.Data_finTag.FlagN1 = 2
                    FinData_BLL.AddfinTag()
                End If
                If Id2 > 0 Then
                    FinData_BLL.Data_finTag.ID = Id2
                    FinData_BLL.Data_finTag.FlagN1 = 1
                    FinData_BLL.AddfinTag()
                End If

            End If
        End If
        ' Runs after the ID1 block because it starts from the recomputed ID1 row held in
        ' pdgvrow.
        Notes = GetListCellValue("ReverseID3")
        If Notes.Trim.Length > 0 Then
            GetIDs(Notes, Id1, Id2)

            pdgvrow3 = FindnoteRow(Notes)
            If Not pdgvrow3 Is Nothing Then
                Dim col3amt As Double = 0
                Dim col4amt As Double = 0
                ' ReverseID3 becomes the new ID1 amount minus the ReverseID row. Continuing
                ' the example, 300 minus 200 gives 100.
                TemppdgvRow = FindnoteRow(GetListCellValue("ReverseID"))
                ' pdgvrow is Nothing when the ID1 reference was blank or its row was not
                ' found; the start then stays zero.
                If Not pdgvrow Is Nothing Then
                    col3amt = CVal2(pdgvrow.Cells("Col3Amount").Value)
                    col4amt = CVal2(pdgvrow.Cells("Col4Amount").Value)
                End If
                If Not TemppdgvRow Is Nothing Then
                    col3amt -= Val(CVal2(TemppdgvRow.Cells("Col3Amount").Value))
                    col4amt -= Val(CVal2(TemppdgvRow.Cells("Col4Amount").Value))
                End If
                pdgvrow3.Cells("Col3Amount").Value = col3amt
                pdgvrow3.Cells("Col4Amount").Value = col4amt
                ''For Current Year
                FinData_BLL.Data_finTag.ID = 0
                ' Same record pattern as the ID1 block, now using the recomputed ReverseID3
                ' row.
                FinData_BLL.Data_finTag.Amount = CVal2(pdgvrow3.Cells("Col3Amount").Value)
                FinData_BLL.Data_finTag.FYear = intCY
                FinData_BLL.Data_finTag.ParentElementName = ""
                FinData_BLL.Data_finTag.AccountName = ""
                FinData_BLL.Data_finTag.RoleName = ""
                FinData_BLL.Data_finTag.ElementName = drpList.GetCellValue(pdgvrow3.Cells("ElementName").Value)
                FinData_BLL.AddfinTag()
                ''For Previous year
                FinData_BLL.Data_finTag.ID = 0
                FinData_BLL.Data_finTag.Amount = CVal2(pdgvrow3.Cells("Col4Amount").Value)
                FinData_BLL.Data_finTag.FYear = intPY
                FinData_BLL.Data_finTag.ParentElementName = ""
                FinData_BLL.Data_finTag.AccountName = ""
                FinData_BLL.Data_finTag.RoleName = ""
                FinData_BLL.Data_finTag.ElementName = drpList.GetCellValue(pdgvrow3.Cells("ElementName").Value)
                FinData_BLL.Data_finTag.FlagN2 = intMoreInfo
                FinData_BLL.AddfinTag()

                If Id1 > 0 Then
                    FinData_BLL.Data_finTag.ID = Id1
                    FinData_BLL.Data_finTag.FlagN1 = 2
                    FinData_BLL.AddfinTag()
                End If

                If Id2 > 0 Then
                    FinData_BLL.Data_finTag.ID = Id2
                    FinData_BLL.Data_finTag.FlagN1 = 1
                    FinData_BLL.AddfinTag()
                End If
            End If
        End If


        ' Runs third so that pdgvrow3 already holds the ReverseID3 amounts computed above.
        Notes = GetListCellValue("ReverseID")
        If Notes.Trim.Length > 0 Then
            GetIDs(Notes, Id1, Id2)
            dgvrow = FindnoteRow(Notes)
            If Not dgvrow Is Nothing Then
                Dim col3amt As Double = 0
                Dim col4amt As Double = 0
                ' Looks up the ID1 row again, which now holds the value written by the first
                ' block. Continuing the example, 100 minus 300 gives -200 for the ReverseID
                ' row.
                TempRow = FindnoteRow(GetListCellValue("ID1"))
                ' With no ReverseID3 row the start stays zero, and the ReverseID row gets the
                ' negated ID1 amounts.
                If Not pdgvrow3 Is Nothing Then
                    col3amt = CVal2(pdgvrow3.Cells("Col3Amount").Value)
                    col4amt = CVal2(pdgvrow3.Cells("Col4Amount").Value)
                End If
                If Not TempRow Is Nothing Then
                    col3amt -= Val(CVal2(TempRow.Cells("Col3Amount").Value))
                    col4amt -= Val(CVal2(TempRow.Cells("Col4Amount").Value))
                End If
                dgvrow.Cells("Col3Amount").Value = col3amt
                dgvrow.Cells("Col4Amount").Value = col4amt

                ''For Current Year
                FinData_BLL.Data_finTag.ID = 0
                FinData_BLL.Data_finTag.Amount = CVal2(dgvrow.Cells("Col3Amount").Value)
                FinData_BLL.Data_finTag.FYear = intCY
                FinData_BLL.Data_finTag.ParentElementName = ""
                FinData_BLL.Data_finTag.AccountName = ""
                FinData_BLL.Data_finTag.RoleName = ""
                FinData_BLL.Data_finTag.ElementName = drpList.GetCellValue(dgvrow.Cells("ElementName").Value)
                FinData_BLL.AddfinTag()
                ''For Previous year
                FinData_BLL.Data_finTag.ID = 0
                FinData_BLL.Data_finTag.Amount = CVal2(dgvrow.Cells("Col4Amount").Value)
                FinData_BLL.Data_finTag.FYear = intPY
                FinData_BLL.Data_finTag.ParentElementName = ""
                FinData_BLL.Data_finTag.AccountName = ""
                FinData_BLL.Data_finTag.RoleName = ""
                FinData_BLL.Data_finTag.ElementName = drpList.GetCellValue(dgvrow.Cells("ElementName").Value)
                FinData_BLL.Data_finTag.FlagN2 = intMoreInfo
                FinData_BLL.AddfinTag()

                If Id1 > 0 Then
                    FinData_BLL.Data_finTag.ID = Id1
                    FinData_BLL.Data_finTag.FlagN1 = 2
                    FinData_BLL.AddfinTag()
                End If

                If Id2 > 0 Then
                    FinData_BLL.Data_finTag.ID = Id2
                    FinData_BLL.Data_finTag.FlagN1 = 1
                    FinData_BLL.AddfinTag()
                End If
            End If
        End If

        ' Depends on dgvrow from the ReverseID block, so it must follow that block.
        Notes = GetListCellValue("ReverseID1")
        If Notes.Trim.Length > 0 Then
            GetIDs(Notes, Id1, Id2)
            pdgvrow1 = FindnoteRow(Notes)
            If Not pdgvrow1 Is Nothing Then


                Dim col3amt As Double = 0
                Dim col4amt As Double = 0
                ' Starts from dgvrow's recomputed amounts and subtracts the row found for the
                ' ReverseID1 reference, read before this block writes its own cells.
                TempRow = FindnoteRow(GetListCellValue("ReverseID1"))

                If Not dgvrow Is Nothing Then
                    col3amt = CVal2(dgvrow.Cells("Col3Amount").Value)
                    col4amt = CVal2(dgvrow.Cells("Col4Amount").Value)
                End If
                If Not TempRow Is Nothing Then
                    col3amt -= Val(CVal2(TempRow.Cells("Col3Amount").Value))
                    col4amt -= Val(CVal2(TempRow.Cells("Col4Amount").Value))
                End If
                pdgvrow1.Cells("Col3Amount").Value = col3amt
                pdgvrow1.Cells("Col4Amount").Value = col4amt

                ''For Current Year
                FinData_BLL.Data_finTag.ID = 0
                FinData_BLL.Data_finTag.Amount = CVal2(pdgvrow1.Cells("Col3Amount").Value)
                FinData_BLL.Data_finTag.FYear = intCY
                FinData_BLL.Data_finTag.ParentElementName = ""
                FinData_BLL.Data_finTag.AccountName = ""
                FinData_BLL.Data_finTag.RoleName = ""
                FinData_BLL.Data_finTag.ElementName = drpList.GetCellValue(pdgvrow1.Cells("ElementName").Value)
                FinData_BLL.AddfinTag()
                ''For Previous year
                FinData_BLL.Data_finTag.ID = 0
                FinData_BLL.Data_finTag.Amount = CVal2(pdgvrow1.Cells("Col4Amount").Value)
                FinData_BLL.Data_finTag.FYear = intPY
                FinData_BLL.Data_finTag.ParentElementName = ""
                FinData_BLL.Data_finTag.AccountName = ""
                FinData_BLL.Data_finTag.RoleName = ""
                FinData_BLL.Data_finTag.ElementName = drpList.GetCellValue(pdgvrow1.Cells("ElementName").Value)
                FinData_BLL.Data_finTag.FlagN2 = intMoreInfo
                FinData_BLL.AddfinTag()

                If Id1 > 0 Then
                    FinData_BLL.Data_finTag.ID = Id1
                    FinData_BLL.Data_finTag.FlagN1 = 2
                    FinData_BLL.AddfinTag()
                End If
                If Id2 > 0 Then
                    FinData_BLL.Data_finTag.ID = Id2
                    FinData_BLL.Data_finTag.FlagN1 = 1
                    FinData_BLL.AddfinTag()
                End If

            End If

        End If


        ' Computes the ReverseID2 row from the ReverseID1 row and the row found for
        ' ReverseID2, both read before this block writes its own cells.
        Notes = GetListCellValue("ReverseID2")
        If Notes.Trim.Length > 0 Then
            GetIDs(Notes, Id1, Id2)
            pdgvrow2 = FindnoteRow(Notes)
            If Not pdgvrow2 Is Nothing Then
                Dim col3amt As Double = 0
                Dim col4amt As Double = 0
                TempRow = FindnoteRow(GetListCellValue("ReverseID1"))
                TemppdgvRow = FindnoteRow(GetListCellValue("ReverseID2"))
                ' Without a ReverseID1 row the start stays zero.
                If Not TempRow Is Nothing Then
                    col3amt = CVal2(TempRow.Cells("Col3Amount").Value)
                    col4amt = CVal2(TempRow.Cells("Col4Amount").Value)
                End If
                If Not TemppdgvRow Is Nothing Then
                    col3amt -= Val(CVal2(TemppdgvRow.Cells("Col3Amount").Value))
                    col4amt -= Val(CVal2(TemppdgvRow.Cells("Col4Amount").Value))
                End If
                pdgvrow2.Cells("Col3Amount").Value = col3amt
                pdgvrow2.Cells("Col4Amount").Value = col4amt

                ''For Current Year
                FinData_BLL.Data_finTag.ID = 0
                FinData_BLL.Data_finTag.Amount = CVal2(pdgvrow2.Cells("Col3Amount").Value)
                FinData_BLL.Data_finTag.FYear = intCY
                FinData_BLL.Data_finTag.ParentElementName = ""
                FinData_BLL.Data_finTag.AccountName = ""
                FinData_BLL.Data_finTag.RoleName = ""
                FinData_BLL.Data_finTag.ElementName = drpList.GetCellValue(pdgvrow2.Cells("ElementName").Value)
                FinData_BLL.AddfinTag()
                ''For Previous year
                FinData_BLL.Data_finTag.ID = 0
                FinData_BLL.Data_finTag.Amount = CVal2(pdgvrow2.Cells("Col4Amount").Value)
                FinData_BLL.Data_finTag.FYear = intPY
                FinData_BLL.Data_finTag.ParentElementName = ""
                FinData_BLL.Data_finTag.AccountName = ""
                FinData_BLL.Data_finTag.RoleName = ""
                FinData_BLL.Data_finTag.ElementName = drpList.GetCellValue(pdgvrow2.Cells("ElementName").Value)
                FinData_BLL.Data_finTag.FlagN2 = intMoreInfo
                FinData_BLL.AddfinTag()

                If Id1 > 0 Then
                    FinData_BLL.Data_finTag.ID = Id1
                    FinData_BLL.Data_finTag.FlagN1 = 2
                    FinData_BLL.AddfinTag()
                End If

                If Id2 > 0 Then
                    FinData_BLL.Data_finTag.ID = Id2
                    FinData_BLL.Data_finTag.FlagN1 = 1
                    FinData_BLL.AddfinTag()
                End If


            End If

        End If

        ' Runs last because it adds the two rows computed by the previous two blocks; a
        ' missing one counts as zero. Example: ReverseID1 current year 40 and ReverseID2
        ' current year 60 give 100.
        Notes = GetListCellValue("")
        If Notes.Trim.Length > 0 Then
            GetIDs(Notes, Id1, Id2)
            SumRow = FindnoteRow(Notes)
            If Not SumRow Is Nothing Then
                Dim col3amt As Double = 0
                Dim col4amt As Double = 0
                If Not pdgvrow1 Is Nothing Then
                    col3amt = CVal2(pdgvrow1.Cells("Col3Amount").Value)
                    col4amt = CVal2(pdgvrow1.Cells("Col4Amount").Value)
                End If
                If Not pdgvrow2 Is Nothing Then
                    col3amt += Val(CVal2(pdgvrow2.Cells("Col3Amount").Value))
                    col4amt += Val(CVal2(pdgvrow2.Cells("Col4Amount").Value))
                End If
                SumRow.Cells("Col3Amount").Value = col3amt
                SumRow.Cells("Col4Amount").Value = col4amt

                ''For Current Year
                FinData_BLL.Data_finTag.ID = 0
                ' The totals are saved with the same record pattern as every other block.
                FinData_BLL.Data_finTag.Amount = CVal2(SumRow.Cells("Col3Amount").Value)
                FinData_BLL.Data_finTag.FYear = intCY
                FinData_BLL.Data_finTag.ParentElementName = ""
                FinData_BLL.Data_finTag.AccountName = ""
                FinData_BLL.Data_finTag.RoleName = ""
                FinData_BLL.Data_finTag.ElementName = drpList.GetCellValue(SumRow.Cells("ElementName").Value)
                FinData_BLL.AddfinTag()
                ''For Previous year
                FinData_BLL.Data_finTag.ID = 0
                FinData_BLL.Data_finTag.Amount = CVal2(SumRow.Cells("Col4Amount").Value)
                FinData_BLL.Data_finTag.FYear = intPY
                FinData_BLL.Data_finTag.ParentElementName = ""
                FinData_BLL.Data_finTag.AccountName = ""
                FinData_BLL.Data_finTag.RoleName = ""
                FinData_BLL.Data_finTag.ElementName = drpList.GetCellValue(SumRow.Cells("ElementName").Value)
                FinData_BLL.Data_finTag.FlagN2 = intMoreInfo
                FinData_BLL.AddfinTag()

                If Id1 > 0 Then
                    FinData_BLL.Data_finTag.ID = Id1
                    FinData_BLL.Data_finTag.FlagN1 = 2
                    FinData_BLL.AddfinTag()
                End If

                If Id2 > 0 Then
                    FinData_BLL.Data_finTag.ID = Id2
                    FinData_BLL.Data_finTag.FlagN1 = 1
                    FinData_BLL.AddfinTag()
                End If
            End If
        End If

        ' Receives the failure details from Insert; DatabaseError is the text shown to the
        ' user.
        Dim obj_error As BrasatiaException.BrasatiaException = BrasatiaException.BrasatiaException.getNewObject

        ' Insert runs once, after all six blocks, with Common.AID. The report is refreshed
        ' only when it returns True.
        If FinData_BLL.Insert(obj_error, Common.AID) Then
            ControlReport()
        Else
            ' On failure the grid still shows the recomputed amounts, because they were
            ' written to the cells before saving.
            MessageBox.Show(obj_error.DatabaseError, Common.msg, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            ' Exit Sub skips the two releases below, so they run only after a successful save.
            Exit Sub
        End If
        FinData_BLL = Nothing
        obj_error = Nothing

    End Sub
End Class
