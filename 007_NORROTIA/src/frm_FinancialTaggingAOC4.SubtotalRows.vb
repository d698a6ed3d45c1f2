Imports AxWMPLib
Imports BrasatiaException
Imports W23ACEntity
Partial Public Class frm_FinancialTaggingAOC4
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Processes four subtotal rows in turn: keys 140891, 140896, 140899 and 140904. Each row is
    ''' summed from the rows with the keys that follow it. Every record goes into one
    ''' FinancialTag_BLL, and Insert runs once at the end, only if at least one row qualified.
    ''' </summary>
    Private Sub mpo()
        Dim tn As AdvancedDataGridView.TreeGridNode
        Dim dbt As New W23ACBLL.FinancialTag_BLL
        ' fID and fID2 are zeroed only once, here, and never before each block. Each block's extra
        ' records therefore depend on what mor leaves in them.
        Dim fID As Integer, flgSave As Boolean
        Dim SData As String
        Dim fID2 As Integer
        '----------------------------------
        fID = 0
        fID2 = 0
        flgSave = False
        SData = "140891"
        ' SData is a fixed non-empty literal, so this test always passes and the block always
        ' runs.
        If SData.Trim.Length > 0 Then

            ' mor receives the row key together with fID and fID2. The later tests on fID and fID2
            ' read them after this call.
            mor(SData, fID, fID2)
            ' mop looks up the grid node for a key. Nothing means the row is absent, and the whole
            ' block, including its records, is skipped.
            tn = mop(SData)
            If Not tn Is Nothing Then
                Dim vv As Double
                Dim ww As Double
                Dim tn1 As AdvancedDataGridView.TreeGridNode
                Dim tn2 As AdvancedDataGridView.TreeGridNode
                Dim tn3 As AdvancedDataGridView.TreeGridNode
                Dim tn4 As AdvancedDataGridView.TreeGridNode

                ' vv holds the current-year sum and ww the previous-year sum. Both restart at zero
                ' in each block.
                vv = 0
                ww = 0
                tn1 = mop("140892")
                tn2 = mop("140893")
                tn3 = mop("140894")
                tn4 = mop("140895")

                If Not tn1 Is Nothing Then

                    ' The first component assigns rather than adds, so a missing tn1 leaves the
                    ' sum at zero. For example, tn1 absent, tn2 = 50, tn3 = 30 and tn4 absent
                    ' gives vv = 80.
                    vv = aasu(otm(tn1.Cells(contWActual).Value))
                    ww = aasu(otm(tn1.Cells(contWPreced).Value))

                End If
                If Not tn2 Is Nothing Then
                    ' Only this component passes the cell value through Val before aasu. The
                    ' running total is passed through aasu again after the addition.
                    vv = aasu(vv + aasu(Val(otm(tn2.Cells(contWActual).Value))))
                    ww = aasu(ww + aasu(Val(otm(tn2.Cells(contWPreced).Value))))
                End If
                If Not tn3 Is Nothing Then
                    vv += aasu(otm(tn3.Cells(contWActual).Value))
                    ww += aasu(otm(tn3.Cells(contWPreced).Value))
                End If
                If Not tn4 Is Nothing Then
                    vv += aasu(otm(tn4.Cells(contWActual).Value))
                    ww += aasu(otm(tn4.Cells(contWPreced).Value))
                End If

                ' Or evaluates both comparisons, and the row is rewritten when at least one stored
                ' amount differs from its computed sum. Example: stored 175 and 90 against sums
                ' 175 and 100 differ on the second side, so the cells become 175 and 100.
                If aasu(otm(tn.Cells(contWActual).Value)) <> vv Or aasu(otm(tn.Cells(contWPreced).Value)) <> ww Then
                    ' A single qualifying block is enough to make the final Insert run, even if
                    ' the other blocks are skipped.
                    flgSave = True

                    ' The cells are written before the Amount fields below read them back. The
                    ' stored amounts are therefore the new sums after conversion through otm and
                    ' aasu.
                    tn.Cells(contWActual).Value = vv
                    tn.Cells(contWPreced).Value = ww

                    ' The first record for each row carries the current-year amount, FYear mmv and
                    ' the element name from the actual-element column.
                    dbt.Data_finTag.ID = 140891
                    dbt.Data_finTag.Amount = aasu(otm(tn.Cells(contWActual).Value))
                    dbt.Data_finTag.FYear = mmv
                    dbt.Data_finTag.ParentElementName = ""
                    dbt.Data_finTag.AccountName = ""
                    dbt.Data_finTag.RoleName = ""
                    dbt.Data_finTag.ElementName = aazp(tn.Cells(contWActualElement).Value)
                    dbt.AddfinTag()

                    ' The second record uses the previous-year amount, FYear mmw and the
                    ' preceding-element column. CDbl throws InvalidCastException if the value does
                    ' not convert to Double, which would end mpo before Insert.
                    dbt.Data_finTag.ID = 140891
                    dbt.Data_finTag.Amount = CDbl(otm(tn.Cells(contWPreced).Value))
                    dbt.Data_finTag.FYear = mmw
                    dbt.Data_finTag.ParentElementName = ""
                    dbt.Data_finTag.AccountName = ""
                    dbt.Data_finTag.RoleName = ""
                    dbt.Data_finTag.ElementName = aazp(tn.Cells(contWPreceElement).Value)
                    ' FlagN2 is set only here, and this method never clears it or FlagN1 between
                    ' AddfinTag calls.
                    dbt.Data_finTag.FlagN2 = mnz
                    dbt.AddfinTag()

                    ' When mor has left a positive fID, a third record is added under that ID with
                    ' FlagN1 = 1. Amount, FYear and element name are not assigned again before
                    ' this AddfinTag.
                    If fID > 0 Then
                        dbt.Data_finTag.ID = fID
                        dbt.Data_finTag.FlagN1 = 1
                        dbt.AddfinTag()
                    End If
                    ' Likewise, a positive fID2 adds a record with FlagN1 = 2. Zero or negative
                    ' values add nothing.
                    If fID2 > 0 Then
                        dbt.Data_finTag.ID = fID2
                        dbt.Data_finTag.FlagN1 = 2
                        dbt.AddfinTag()
                    End If


                End If
            End If
        End If

        '=========================
        '----------------------------------
        SData = "140896"
        If SData.Trim.Length > 0 Then

            ' Same pattern as the first block, but with two components, 140897 and 140898.
            mor(SData, fID, fID2)
            tn = mop(SData)
            If Not tn Is Nothing Then
                Dim vv As Double
                Dim ww As Double
                Dim tn1 As AdvancedDataGridView.TreeGridNode
                Dim tn2 As AdvancedDataGridView.TreeGridNode

                ' Example: 140897 holding 40 and 60, and 140898 holding 10 and 5, give vv = 50 and
                ' ww = 65.
                vv = 0
                ww = 0
                tn1 = mop("140897")
                tn2 = mop("140898")


                If Not tn1 Is Nothing Then

                    vv = aasu(otm(tn1.Cells(contWActual).Value))
                    ww = aasu(otm(tn1.Cells(contWPreced).Value))

                End If
                If Not tn2 Is Nothing Then
                    vv += aasu(otm(tn2.Cells(contWActual).Value))
                    ww += aasu(otm(tn2.Cells(contWPreced).Value))
                End If

                ' Same qualifying rule as the first block: one differing side is enough for both
                ' cells to be overwritten and both records added.
                If aasu(otm(tn.Cells(contWActual).Value)) <> vv Or aasu(otm(tn.Cells(contWPreced).Value)) <> ww Then
                    flgSave = True

                    tn.Cells(contWActual).Value = vv
                    tn.Cells(contWPreced).Value = ww

                    ' The row key is stored as the record ID, so these records are tied to the key
                    ' that mop looked up.
                    dbt.Data_finTag.ID = 140896
                    dbt.Data_finTag.Amount = aasu(otm(tn.Cells(contWActual).Value))
                    dbt.Data_finTag.FYear = mmv
                    dbt.Data_finTag.ParentElementName = ""
                    dbt.Data_finTag.AccountName = ""
                    dbt.Data_finTag.RoleName = ""
                    dbt.Data_finTag.ElementName = aazp(tn.Cells(contWActualElement).Value)
                    dbt.AddfinTag()

                    dbt.Data_finTag.ID = 140896
                    dbt.Data_finTag.Amount = CDbl(otm(tn.Cells(contWPreced).Value))
                    dbt.Data_finTag.FYear = mmw
                    dbt.Data_finTag.ParentElementName = ""
                    dbt.Data_finTag.AccountName = ""
                    dbt.Data_finTag.RoleName = ""
                    dbt.Data_finTag.ElementName = aazp(tn.Cells(contWPreceElement).Value)
                    dbt.Data_finTag.FlagN2 = mnz
                    dbt.AddfinTag()

                    ' fID and fID2 come from the mor call for 140896. Any positive value produces
                    ' the extra flagged records.
                    If fID > 0 Then
                        dbt.Data_finTag.ID = fID
                        dbt.Data_finTag.FlagN1 = 1
                        dbt.AddfinTag()
                    End If
                    If fID2 > 0 Then
                        dbt.Data_finTag.ID = fID2
                        dbt.Data_finTag.FlagN1 = 2
                        dbt.AddfinTag()
                    End If


                End If
            End If
        End If

        '=========================
        '----------------------------------
        SData = "140899"
        If SData.Trim.Length > 0 Then

            ' Four components again, 140900 through 140903. Any that mop cannot find contribute
            ' nothing to the sums.
            mor(SData, fID, fID2)
            tn = mop(SData)
            If Not tn Is Nothing Then
                Dim vv As Double
                Dim ww As Double
                Dim tn1 As AdvancedDataGridView.TreeGridNode
                Dim tn2 As AdvancedDataGridView.TreeGridNode
                Dim tn3 As AdvancedDataGridView.TreeGridNode
                Dim tn4 As AdvancedDataGridView.TreeGridNode

                vv = 0
                ww = 0
                tn1 = mop("140900")
                tn2 = mop("140901")
                tn3 = mop("140902")
                tn4 = mop("140903")

                If Not tn1 Is Nothing Then

                    vv = aasu(otm(tn1.Cells(contWActual).Value))
                    ww = aasu(otm(tn1.Cells(contWPreced).Value))

                End If
                If Not tn2 Is Nothing Then
                    ' As in the first block, the second component alone goes through Val, with the
                    ' total passed through aasu again.
                    vv = aasu(vv + aasu(Val(otm(tn2.Cells(contWActual).Value))))
                    ww = aasu(ww + aasu(Val(otm(tn2.Cells(contWPreced).Value))))
                End If
                If Not tn3 Is Nothing Then
                    vv += aasu(otm(tn3.Cells(contWActual).Value))
                    ww += aasu(otm(tn3.Cells(contWPreced).Value))
                End If
                If Not tn4 Is Nothing Then
                    vv += aasu(otm(tn4.Cells(contWActual).Value))
                    ww += aasu(otm(tn4.Cells(contWPreced).Value))
                End If

                ' The condition compares values after aasu on the stored cells with the sums built
                ' the same way, so both sides are compared as Double.
                If aasu(otm(tn.Cells(contWActual).Value)) <> vv Or aasu(otm(tn.Cells(contWPreced).Value)) <> ww Then
                    flgSave = True

                    tn.Cells(contWActual).Value = vv
                    tn.Cells(contWPreced).Value = ww

                    dbt.Data_finTag.ID = 140899
                    dbt.Data_finTag.Amount = aasu(otm(tn.Cells(contWActual).Value))
                    dbt.Data_finTag.FYear = mmv
                    dbt.Data_finTag.ParentElementName = ""
                    dbt.Data_finTag.AccountName = ""
                    dbt.Data_finTag.RoleName = ""
                    dbt.Data_finTag.ElementName = aazp(tn.Cells(contWActualElement).Value)
                    dbt.AddfinTag()

                    dbt.Data_finTag.ID = 140899
                    ' CDbl here, like the other previous-year amounts, converts without aasu,
                    ' unlike the current-year amount above.
                    dbt.Data_finTag.Amount = CDbl(otm(tn.Cells(contWPreced).Value))
                    dbt.Data_finTag.FYear = mmw
                    dbt.Data_finTag.ParentElementName = ""
                    dbt.Data_finTag.AccountName = ""
                    dbt.Data_finTag.RoleName = ""
                    dbt.Data_finTag.ElementName = aazp(tn.Cells(contWPreceElement).Value)
                    dbt.Data_finTag.FlagN2 = mnz
                    dbt.AddfinTag()

                    If fID > 0 Then
                        dbt.Data_finTag.ID = fID
                        dbt.Data_finTag.FlagN1 = 1
                        dbt.AddfinTag()
                    End If
                    If fID2 > 0 Then
                        dbt.Data_finTag.ID = fID2
                        dbt.Data_finTag.FlagN1 = 2
                        dbt.AddfinTag()
                    End If


                End If
            End If
        End If

        '=========================
        SData = "140904"
        If SData.Trim.Length > 0 Then

            ' The last block also has two components, 140905 and 140906.
            mor(SData, fID, fID2)
            tn = mop(SData)
            If Not tn Is Nothing Then
                Dim vv As Double
                Dim ww As Double
                Dim tn1 As AdvancedDataGridView.TreeGridNode
                Dim tn2 As AdvancedDataGridView.TreeGridNode

                vv = 0
                ww = 0
                tn1 = mop("140905")
                tn2 = mop("140906")


                If Not tn1 Is Nothing Then

                    vv = aasu(otm(tn1.Cells(contWActual).Value))
                    ww = aasu(otm(tn1.Cells(contWPreced).Value))

                End If
                If Not tn2 Is Nothing Then
                    vv += aasu(otm(tn2.Cells(contWActual).Value))
                    ww += aasu(otm(tn2.Cells(contWPreced).Value))
                End If

                ' If both stored amounts equal their sums, the cells keep their values and no
                ' records are added for 140904.
                If aasu(otm(tn.Cells(contWActual).Value)) <> vv Or aasu(otm(tn.Cells(contWPreced).Value)) <> ww Then
                    flgSave = True

                    tn.Cells(contWActual).Value = vv
                    tn.Cells(contWPreced).Value = ww

                    dbt.Data_finTag.ID = 140904
                    dbt.Data_finTag.Amount = aasu(otm(tn.Cells(contWActual).Value))
                    dbt.Data_finTag.FYear = mmv
                    dbt.Data_finTag.ParentElementName = ""
                    dbt.Data_finTag.AccountName = ""
                    dbt.Data_finTag.RoleName = ""
                    dbt.Data_finTag.ElementName = aazp(tn.Cells(contWActualElement).Value)
                    dbt.AddfinTag()

                    dbt.Data_finTag.ID = 140904
                    dbt.Data_finTag.Amount = CDbl(otm(tn.Cells(contWPreced).Value))
                    dbt.Data_finTag.FYear = mmw
                    dbt.Data_finTag.ParentElementName = ""
                    dbt.Data_finTag.AccountName = ""
                    dbt.Data_finTag.RoleName = ""
                    dbt.Data_finTag.ElementName = aazp(tn.Cells(contWPreceElement).Value)
                    dbt.Data_finTag.FlagN2 = mnz
                    dbt.AddfinTag()

                    ' This block reuses fID and fID2 after the mor call for 140904, with the same
                    ' flag values 1 and 2.
                    If fID > 0 Then
                        dbt.Data_finTag.ID = fID
                        dbt.Data_finTag.FlagN1 = 1
                        dbt.AddfinTag()
                    End If
                    If fID2 > 0 Then
                        dbt.Data_finTag.ID = fID2
                        dbt.Data_finTag.FlagN1 = 2
                        dbt.AddfinTag()
                    End If


                End If
            End If
        End If

        '=========================

        If flgSave = True Then
            Dim objError As BrasatiaException.BrasatiaException

            ' Insert receives a fresh error holder, and its DatabaseError text is shown when
            ' Insert returns False.
            objError = BrasatiaException.BrasatiaException.getNewObject
            ' One Insert call saves every record collected by AddfinTag across all four blocks.
            ' gnUser is passed along with them.
            If dbt.Insert(objError, gnUser) Then

                ' The form moves to the next step only after a successful save. If no block
                ' qualified, neither the save nor the step happens.
                seekNextLevel()
            Else
                MessageBox.Show(objError.DatabaseError, gc_stTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)

                ' Exit Sub skips the two release lines below, so they run only after a successful
                ' Insert.
                Exit Sub
            End If
            dbt = Nothing
            objError = Nothing
        End If


    End Sub

End Class
