Imports AdvancedDataGridView

Partial Public Class frm_FinancialTagging
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fiscal year stamped on every record built from the first amount column (CF1_COL).
    ''' </summary>
    Private cFYear1 As Integer
    ''' <summary>
    ''' Fiscal year stamped on every record built from the second amount column (CF2_COL).
    ''' </summary>
    Private cFYear2 As Integer
    ''' <summary>
    ''' ID given to each newly built record; it is also copied into FlagN2 just before each
    ''' second-year record is added.
    ''' </summary>
    Private WIDEnt As Integer
    ''' <summary>
    ''' Works out six derived balances in a fixed order and writes each result into its grid node's
    ''' two amount columns. Each balance is queued as one record per year, and the method flags up
    ''' to two source IDs per balance. The first balance is one source row minus another. The
    ''' second, third and fourth each start from the balance before them and subtract one more
    ''' source row. The fifth is again a row minus a row, and the sixth adds the fourth and fifth
    ''' together. The blocks read each other's node variables, so reordering them changes the
    ''' results.
    ''' </summary>
    Private Sub Update_formula_BS_SCE_assets()
        Dim pARow As AdvancedDataGridView.TreeGridNode
        Dim pARow2 As AdvancedDataGridView.TreeGridNode
        Dim pARow3 As AdvancedDataGridView.TreeGridNode
        Dim pARow4 As AdvancedDataGridView.TreeGridNode
        Dim pARow5 As AdvancedDataGridView.TreeGridNode
        Dim pARow6 As AdvancedDataGridView.TreeGridNode
        Dim pSubRow1 As AdvancedDataGridView.TreeGridNode
        Dim pSubRow2 As AdvancedDataGridView.TreeGridNode
        Dim Amount1 As Double
        Dim Amount2 As Double

        ' Collects every record through AddfinTag; nothing reaches the database until the single
        ' Insert call at the end of the method.
        Dim W23BLL2 As New W23ACBLL.FinancialTag_BLL
        Dim WDataID1 As Integer
        Dim WDataID2 As Integer
        ' The same two variables are passed to Check_dataID in every block and are not reset to
        ' zero here between blocks.
        WDataID1 = 0
        WDataID2 = 0

        Dim W23TextWS As String
        Dim WException As BrasatiaException.BrasatiaException
        '===========
        W23TextWS = FieldValue("Bf1Ass_31122011")
        ' A blank field value skips the whole block, which leaves pARow as Nothing. The second
        ' block then starts from 0 instead of from this balance.
        If W23TextWS.Trim.Length > 0 Then
            Check_dataID(W23TextWS, WDataID1, WDataID2)

            ' FinancialTag_ExistRow yields Nothing when no grid node matches the key, and in that
            ' case nothing for this balance is written or queued.
            pARow = FinancialTag_ExistRow(W23TextWS)
            If pARow IsNot Nothing Then
                '===============================
                Amount1 = 0
                Amount2 = 0
                ' Both operands are optional. A missing first row leaves the start at 0, and a
                ' missing second row means nothing is subtracted.
                pSubRow1 = FinancialTag_ExistRow(FieldValue("Bf1NCL_31122011"))
                pSubRow2 = FinancialTag_ExistRow(FieldValue("Bf1CL_31122011"))

                If pSubRow1 IsNot Nothing Then
                    Amount1 = AmountField(pSubRow1.Cells(CF1_COL).Value)
                    Amount2 = AmountField(pSubRow1.Cells(CF2_COL).Value)
                End If
                If pSubRow2 IsNot Nothing Then
                    ' Example: 500 in the first row and 200 in the second give 300 for that
                    ' column. Here the difference itself is passed through AmountField again,
                    ' which the later subtracting blocks do not do.
                    Amount1 = AmountField(Amount1 - AmountField(pSubRow2.Cells(CF1_COL).Value))
                    Amount2 = AmountField(Amount2 - AmountField(pSubRow2.Cells(CF2_COL).Value))
                End If
                ' The results are written back into the node so that the second block can read
                ' them through pARow.
                pARow.Cells(CF1_COL).Value = Amount1
                pARow.Cells(CF2_COL).Value = Amount2
                ' First-year record: its amount comes from the first column and it is stamped with
                ' cFYear1. Parent, account and role names are sent blank, and only the element
                ' name identifies the balance.
                W23BLL2.Data_finTag.ID = WIDEnt
                ' The amount is read back from the cell just assigned, not taken from Amount1.
                W23BLL2.Data_finTag.Amount = pARow.Cells(CF1_COL).Value
                W23BLL2.Data_finTag.FYear = cFYear1
                W23BLL2.Data_finTag.ParentElementName = ""
                W23BLL2.Data_finTag.AccountName = ""
                W23BLL2.Data_finTag.RoleName = ""
                W23BLL2.Data_finTag.ElementName = xmlNodeText(pARow.Cells(ELEMENTNAME_COL).Value)
                W23BLL2.AddfinTag()
                '-------------
                W23BLL2.Data_finTag.ID = WIDEnt
                W23BLL2.Data_finTag.Amount = pARow.Cells(CF2_COL).Value
                W23BLL2.Data_finTag.FYear = cFYear2
                W23BLL2.Data_finTag.ParentElementName = ""
                W23BLL2.Data_finTag.AccountName = ""
                W23BLL2.Data_finTag.RoleName = ""
                W23BLL2.Data_finTag.ElementName = xmlNodeText(pARow.Cells(ELEMENTNAME_COL).Value)
                ' FlagN2 is assigned only before this second add, not before the first-year
                ' record.
                W23BLL2.Data_finTag.FlagN2 = WIDEnt
                W23BLL2.AddfinTag()
                '===============================
                If WDataID1 > 0 Then
                    W23BLL2.Data_finTag.ID = WDataID1
                    W23BLL2.Data_finTag.FlagN1 = 1
                    W23BLL2.AddfinTag()
                End If
                ' The second source ID is marked with FlagN1 = 2, which tells it apart from the
                ' first (1).
                If WDataID2 > 0 Then
                    W23BLL2.Data_finTag.ID = WDataID2
                    W23BLL2.Data_finTag.FlagN1 = 2
                    W23BLL2.AddfinTag()
                End If
            End If
        End If
        '----------------------------------------------
        W23TextWS = FieldValue("Bf2Ass_31122010")
        If W23TextWS.Trim.Length > 0 Then
            Check_dataID(W23TextWS, WDataID1, WDataID2)
            pARow2 = FinancialTag_ExistRow(W23TextWS)
            If pARow2 IsNot Nothing Then
                '===============================
                Amount1 = 0
                Amount2 = 0
                pSubRow1 = FinancialTag_ExistRow(FieldValue("Bf2NCL_31122010"))
                ' This reads the first block's result through pARow. If that block was skipped or
                ' its row missing, the chain restarts at 0 here.
                If pARow IsNot Nothing Then
                    Amount1 = AmountField(pARow.Cells(CF1_COL).Value)
                    Amount2 = AmountField(pARow.Cells(CF2_COL).Value)
                End If
                If pSubRow1 IsNot Nothing Then
                    ' Example: 300 carried from the first balance minus 120 leaves 180. A missing
                    ' pSubRow1 leaves the carried value unchanged.
                    Amount1 = Amount1 - AmountField(pSubRow1.Cells(CF1_COL).Value)
                    Amount2 = Amount2 - AmountField(pSubRow1.Cells(CF2_COL).Value)
                End If
                ' The results are stored in the node so the third block can chain from pARow2.
                pARow2.Cells(CF1_COL).Value = Amount1
                pARow2.Cells(CF2_COL).Value = Amount2
                W23BLL2.Data_finTag.ID = WIDEnt
                W23BLL2.Data_finTag.Amount = pARow2.Cells(CF1_COL).Value
                W23BLL2.Data_finTag.FYear = cFYear1
                W23BLL2.Data_finTag.ParentElementName = ""
                W23BLL2.Data_finTag.AccountName = ""
                W23BLL2.Data_finTag.RoleName = ""
                W23BLL2.Data_finTag.ElementName = xmlNodeText(pARow2.Cells(ELEMENTNAME_COL).Value)
                W23BLL2.AddfinTag()
                '-------------
                W23BLL2.Data_finTag.ID = WIDEnt
                W23BLL2.Data_finTag.Amount = pARow2.Cells(CF2_COL).Value
                W23BLL2.Data_finTag.FYear = cFYear2
                W23BLL2.Data_finTag.ParentElementName = ""
                W23BLL2.Data_finTag.AccountName = ""
                W23BLL2.Data_finTag.RoleName = ""
                W23BLL2.Data_finTag.ElementName = xmlNodeText(pARow2.Cells(ELEMENTNAME_COL).Value)
                W23BLL2.Data_finTag.FlagN2 = WIDEnt
                W23BLL2.AddfinTag()
                '===============================
                If WDataID1 > 0 Then
                    W23BLL2.Data_finTag.ID = WDataID1
                    W23BLL2.Data_finTag.FlagN1 = 1
                    W23BLL2.AddfinTag()
                End If
                If WDataID2 > 0 Then
                    W23BLL2.Data_finTag.ID = WDataID2
                    W23BLL2.Data_finTag.FlagN1 = 2
                    W23BLL2.AddfinTag()
                End If
            End If
        End If
        '----------------------------------------------------------
        W23TextWS = FieldValue("RetEarning_31122011")
        If W23TextWS.Trim.Length > 0 Then
            Check_dataID(W23TextWS, WDataID1, WDataID2)
            pARow3 = FinancialTag_ExistRow(W23TextWS)
            If pARow3 IsNot Nothing Then
                '===============================
                Amount1 = 0
                Amount2 = 0
                pSubRow1 = FinancialTag_ExistRow(FieldValue("RetEarning_01112011"))
                ' If pARow2 is Nothing because the second block was skipped, the third balance
                ' starts at 0 even when the first block ran.
                If pARow2 IsNot Nothing Then
                    Amount1 = AmountField(pARow2.Cells(CF1_COL).Value)
                    Amount2 = AmountField(pARow2.Cells(CF2_COL).Value)
                End If
                If pSubRow1 IsNot Nothing Then
                    ' Example: 180 carried minus 30 gives 150 for that column.
                    Amount1 = Amount1 - AmountField(pSubRow1.Cells(CF1_COL).Value)
                    Amount2 = Amount2 - AmountField(pSubRow1.Cells(CF2_COL).Value)
                End If
                ' Stored so the fourth block can chain from pARow3.
                pARow3.Cells(CF1_COL).Value = Amount1
                pARow3.Cells(CF2_COL).Value = Amount2
                W23BLL2.Data_finTag.ID = WIDEnt
                W23BLL2.Data_finTag.Amount = pARow3.Cells(CF1_COL).Value
                W23BLL2.Data_finTag.FYear = cFYear1
                W23BLL2.Data_finTag.ParentElementName = ""
                W23BLL2.Data_finTag.AccountName = ""
                W23BLL2.Data_finTag.RoleName = ""
                W23BLL2.Data_finTag.ElementName = xmlNodeText(pARow3.Cells(ELEMENTNAME_COL).Value)
                W23BLL2.AddfinTag()
                '-------------
                W23BLL2.Data_finTag.ID = WIDEnt
                W23BLL2.Data_finTag.Amount = pARow3.Cells(CF2_COL).Value
                W23BLL2.Data_finTag.FYear = cFYear2
                W23BLL2.Data_finTag.ParentElementName = ""
                W23BLL2.Data_finTag.AccountName = ""
                W23BLL2.Data_finTag.RoleName = ""
                W23BLL2.Data_finTag.ElementName = xmlNodeText(pARow3.Cells(ELEMENTNAME_COL).Value)
                W23BLL2.Data_finTag.FlagN2 = WIDEnt
                W23BLL2.AddfinTag()
                '===============================
                If WDataID1 > 0 Then
                    W23BLL2.Data_finTag.ID = WDataID1
                    W23BLL2.Data_finTag.FlagN1 = 1
                    W23BLL2.AddfinTag()
                End If
                If WDataID2 > 0 Then
                    W23BLL2.Data_finTag.ID = WDataID2
                    W23BLL2.Data_finTag.FlagN1 = 2
                    W23BLL2.AddfinTag()
                End If
            End If
        End If
        '----------------------------------------------------------
        W23TextWS = FieldValue("Bf1NCL_01112011")
        If W23TextWS.Trim.Length > 0 Then
            Check_dataID(W23TextWS, WDataID1, WDataID2)
            pARow4 = FinancialTag_ExistRow(W23TextWS)
            If pARow4 IsNot Nothing Then
                '===============================
                Amount1 = 0
                Amount2 = 0
                pSubRow1 = FinancialTag_ExistRow(FieldValue("Bf1CL_01112011"))
                ' The chain link runs through pARow3, so a break anywhere in blocks one to three
                ' shows up here as a start of 0.
                If pARow3 IsNot Nothing Then
                    Amount1 = AmountField(pARow3.Cells(CF1_COL).Value)
                    Amount2 = AmountField(pARow3.Cells(CF2_COL).Value)
                End If
                If pSubRow1 IsNot Nothing Then
                    ' Example: 150 carried minus 50 leaves 100.
                    Amount1 = Amount1 - AmountField(pSubRow1.Cells(CF1_COL).Value)
                    Amount2 = Amount2 - AmountField(pSubRow1.Cells(CF2_COL).Value)
                End If
                ' Kept on pARow4 for the final sum in the sixth block.
                pARow4.Cells(CF1_COL).Value = Amount1
                pARow4.Cells(CF2_COL).Value = Amount2
                W23BLL2.Data_finTag.ID = WIDEnt
                W23BLL2.Data_finTag.Amount = pARow4.Cells(CF1_COL).Value
                W23BLL2.Data_finTag.FYear = cFYear1
                W23BLL2.Data_finTag.ParentElementName = ""
                W23BLL2.Data_finTag.AccountName = ""
                W23BLL2.Data_finTag.RoleName = ""
                W23BLL2.Data_finTag.ElementName = xmlNodeText(pARow4.Cells(ELEMENTNAME_COL).Value)
                W23BLL2.AddfinTag()
                '-------------
                W23BLL2.Data_finTag.ID = WIDEnt
                W23BLL2.Data_finTag.Amount = pARow4.Cells(CF2_COL).Value
                W23BLL2.Data_finTag.FYear = cFYear2
                W23BLL2.Data_finTag.ParentElementName = ""
                W23BLL2.Data_finTag.AccountName = ""
                W23BLL2.Data_finTag.RoleName = ""
                W23BLL2.Data_finTag.ElementName = xmlNodeText(pARow4.Cells(ELEMENTNAME_COL).Value)
                W23BLL2.Data_finTag.FlagN2 = WIDEnt
                W23BLL2.AddfinTag()
                '===============================
                If WDataID1 > 0 Then
                    W23BLL2.Data_finTag.ID = WDataID1
                    W23BLL2.Data_finTag.FlagN1 = 1
                    W23BLL2.AddfinTag()
                End If
                If WDataID2 > 0 Then
                    W23BLL2.Data_finTag.ID = WDataID2
                    W23BLL2.Data_finTag.FlagN1 = 2
                    W23BLL2.AddfinTag()
                End If
            End If
        End If
        '----------------------------------------------------------
        W23TextWS = FieldValue("Bf2CL_31122010")
        If W23TextWS.Trim.Length > 0 Then
            Check_dataID(W23TextWS, WDataID1, WDataID2)
            pARow5 = FinancialTag_ExistRow(W23TextWS)
            If pARow5 IsNot Nothing Then
                '===============================
                Amount1 = 0
                Amount2 = 0
                ' pSubRow1 and pSubRow2 are looked up again here, so values left from the first
                ' block are overwritten before use.
                pSubRow1 = FinancialTag_ExistRow(FieldValue("Bf2NCL_01072010"))
                pSubRow2 = FinancialTag_ExistRow(FieldValue("Bf2CL_01072010"))
                If pSubRow1 IsNot Nothing Then
                    Amount1 = AmountField(pSubRow1.Cells(CF1_COL).Value)
                    Amount2 = AmountField(pSubRow1.Cells(CF2_COL).Value)
                End If
                If pSubRow2 IsNot Nothing Then
                    ' Example: 90 minus 50 gives 40. With only the second row present, the result
                    ' is -50.
                    Amount1 = Amount1 - AmountField(pSubRow2.Cells(CF1_COL).Value)
                    Amount2 = Amount2 - AmountField(pSubRow2.Cells(CF2_COL).Value)
                End If
                ' Kept on pARow5 for the sixth block's sum.
                pARow5.Cells(CF1_COL).Value = Amount1
                pARow5.Cells(CF2_COL).Value = Amount2
                W23BLL2.Data_finTag.ID = WIDEnt
                W23BLL2.Data_finTag.Amount = pARow5.Cells(CF1_COL).Value
                W23BLL2.Data_finTag.FYear = cFYear1
                W23BLL2.Data_finTag.ParentElementName = ""
                W23BLL2.Data_finTag.AccountName = ""
                W23BLL2.Data_finTag.RoleName = ""
                W23BLL2.Data_finTag.ElementName = xmlNodeText(pARow5.Cells(ELEMENTNAME_COL).Value)
                W23BLL2.AddfinTag()
                '-------------
                W23BLL2.Data_finTag.ID = WIDEnt
                W23BLL2.Data_finTag.Amount = pARow5.Cells(CF2_COL).Value
                W23BLL2.Data_finTag.FYear = cFYear2
                W23BLL2.Data_finTag.ParentElementName = ""
                W23BLL2.Data_finTag.AccountName = ""
                W23BLL2.Data_finTag.RoleName = ""
                W23BLL2.Data_finTag.ElementName = xmlNodeText(pARow5.Cells(ELEMENTNAME_COL).Value)
                W23BLL2.Data_finTag.FlagN2 = WIDEnt
                W23BLL2.AddfinTag()
                '===============================
                If WDataID1 > 0 Then
                    W23BLL2.Data_finTag.ID = WDataID1
                    W23BLL2.Data_finTag.FlagN1 = 1
                    W23BLL2.AddfinTag()
                End If
                If WDataID2 > 0 Then
                    W23BLL2.Data_finTag.ID = WDataID2
                    W23BLL2.Data_finTag.FlagN1 = 2
                    W23BLL2.AddfinTag()
                End If
            End If
        End If
        '----------------------------------------------------------
        W23TextWS = FieldValue("RetEarning_01012011")
        If W23TextWS.Trim.Length > 0 Then
            Check_dataID(W23TextWS, WDataID1, WDataID2)
            pARow6 = FinancialTag_ExistRow(W23TextWS)
            If pARow6 IsNot Nothing Then
                '===============================
                Amount1 = 0
                Amount2 = 0
                ' A missing fourth or fifth balance contributes 0, so the sum falls back to
                ' whichever one exists.
                If pARow4 IsNot Nothing Then
                    Amount1 = AmountField(pARow4.Cells(CF1_COL).Value)
                    Amount2 = AmountField(pARow4.Cells(CF2_COL).Value)
                End If
                If pARow5 IsNot Nothing Then
                    ' Example: 100 from the fourth balance plus 40 from the fifth gives 140.
                    Amount1 = Amount1 + AmountField(pARow5.Cells(CF1_COL).Value)
                    Amount2 = Amount2 + AmountField(pARow5.Cells(CF2_COL).Value)
                End If
                pARow6.Cells(CF1_COL).Value = Amount1
                pARow6.Cells(CF2_COL).Value = Amount2
                ' The records for the sixth balance follow the same two-year pattern as every
                ' other block.
                W23BLL2.Data_finTag.ID = WIDEnt
                W23BLL2.Data_finTag.Amount = pARow6.Cells(CF1_COL).Value
                W23BLL2.Data_finTag.FYear = cFYear1
                W23BLL2.Data_finTag.ParentElementName = ""
                W23BLL2.Data_finTag.AccountName = ""
                W23BLL2.Data_finTag.RoleName = ""
                W23BLL2.Data_finTag.ElementName = xmlNodeText(pARow6.Cells(ELEMENTNAME_COL).Value)
                W23BLL2.AddfinTag()
                '-------------
                W23BLL2.Data_finTag.ID = WIDEnt
                W23BLL2.Data_finTag.Amount = pARow6.Cells(CF2_COL).Value
                W23BLL2.Data_finTag.FYear = cFYear2
                W23BLL2.Data_finTag.ParentElementName = ""
                W23BLL2.Data_finTag.AccountName = ""
                W23BLL2.Data_finTag.RoleName = ""
                W23BLL2.Data_finTag.ElementName = xmlNodeText(pARow6.Cells(ELEMENTNAME_COL).Value)
                W23BLL2.Data_finTag.FlagN2 = WIDEnt
                W23BLL2.AddfinTag()
                '===============================
                If WDataID1 > 0 Then
                    W23BLL2.Data_finTag.ID = WDataID1
                    W23BLL2.Data_finTag.FlagN1 = 1
                    W23BLL2.AddfinTag()
                End If
                If WDataID2 > 0 Then
                    W23BLL2.Data_finTag.ID = WDataID2
                    W23BLL2.Data_finTag.FlagN1 = 2
                    W23BLL2.AddfinTag()
                End If
            End If
        End If
        '===============================
        WException = BrasatiaException.BrasatiaException.getNewObject()
        If W23BLL2.Insert(WException, WUserID) Then
            FinancialTag_Refresh()
        Else
            ' On failure only the database error is shown. The amounts already written into the
            ' grid cells stay on screen but are not stored.
            MessageBox.Show(WException.DatabaseError, WMsgTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' Both references are dropped only on the success path, because the failure branch exits
        ' before reaching here.
        W23BLL2 = Nothing
        WException = Nothing
    End Sub

End Class
