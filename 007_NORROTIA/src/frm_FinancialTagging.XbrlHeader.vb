Imports W23ACBLL.CommonBLL
Imports W23ACBLL
Imports W23ACEntity.CommonENT
Imports System.Environment
Imports System.Drawing.Printing
Imports System.Drawing
Imports System.Windows.Forms
Imports System.Drawing.Drawing2D

Partial Public Class frm_FinancialTagging
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Lookup table whose T_D rows map a statement label to its reference string. RefereceValueFunc
    ''' reads it, and every total in this region starts from that reference.
    ''' </summary>
    Private XbrlRefrence As DataSet
    ''' <summary>
    ''' Fiscal year stamped on the first record saved for each derived total. RefenceflagCell also
    ''' uses it to find the already-tagged row for that year.
    ''' </summary>
    Private XBRLReadingFromYear As Integer
    ''' <summary>
    ''' Fiscal year stamped on the second record saved for each derived total. RefenceflagCell uses
    ''' it to find the second existing tag ID.
    ''' </summary>
    Private XBRLReadingToYear As Integer
    ''' <summary>
    ''' Already-saved tags. RefenceflagCell searches them by reference and year to get the IDs of
    ''' the records that the save must mark.
    ''' </summary>
    Private XbrlTaggedelementDS As DataSet
    ''' <summary>
    ''' Copied into FlagN2 on each second-year record queued in this region.
    ''' </summary>
    Private XBRLFileAutoSave As Integer


#Region "Method"

    ''' <summary>
    ''' Recomputes the two aggregate rows in the tree grid: first the equity-changes total, then
    ''' paid-up capital, which depends on it. Each result is written into the grid, then queued as
    ''' tag records. One Insert call saves everything, and the grid is reloaded. The order matters
    ''' because the paid-up capital step subtracts the values just written into tmprwDbr.
    ''' </summary>
    Private Sub XBRLHeaderMTC()

        Dim tmpDbrObj As New W23ACBLL.FinancialTag_BLL
        Dim tmprwDbr As AdvancedDataGridView.TreeGridNode
        Dim tmprwCdr As AdvancedDataGridView.TreeGridNode
        Dim IDCellChq As Integer
        Dim IDCellMts As Integer
        Dim tmpstrRef As String
        Dim ObjExc As BrasatiaException.BrasatiaException

        ' Cleared here, but RefenceflagCell resets both values itself before each lookup, so the
        ' second section never sees IDs left over from the first.
        IDCellChq = 0
        IDCellMts = 0

        ' An empty reference means the label is not in XbrlRefrence. In that case the whole equity
        ' section is skipped, and tmprwDbr stays Nothing for the paid-up capital step below.
        tmpstrRef = RefereceValueFunc("إجمالي المتغيرات في حقوق الملكية")

        If tmpstrRef.Trim.Length > 0 Then

            ' Finds any records already saved for this reference in both years, so they can be
            ' queued again below with FlagN1 cleared.
            RefenceflagCell(tmpstrRef, IDCellChq, IDCellMts)

            ' The target node is resolved before anything is summed. If it is missing, nothing is
            ' computed or queued for this section.
            tmprwDbr = RefereceParentNode(tmpstrRef)

            If tmprwDbr IsNot Nothing Then

                Dim tmpDbr As Double = 0
                Dim tmpCdr As Double = 0

                ' Repeats the target's own lookup, so the running totals start from the target
                ' row's current two amounts rather than from zero.
                Dim tmpPrvRwDbr = RefereceParentNode(RefereceValueFunc("إجمالي المتغيرات في حقوق الملكية"))
                Dim tmpRFprvRwDbr As AdvancedDataGridView.TreeGridNode
                Dim tmpPrvRwCdr5 As AdvancedDataGridView.TreeGridNode
                Dim tmpPrvRwDbr6 As AdvancedDataGridView.TreeGridNode
                ' Each contributing line item is looked up independently. A label that is missing
                ' from the reference table or the grid simply adds nothing.
                Dim tmpPrvRwCdr = RefereceParentNode(RefereceValueFunc("صافي العجز"))

                Dim tmpPrvRwDbr3 = RefereceParentNode(RefereceValueFunc("وإيرادات شاملة أخرى"))
                Dim tmpPrvRwCdr1 = RefereceParentNode(RefereceValueFunc("المحول إلى الاحتياطي"))
                Dim tmpPrvRwDbr4 = RefereceParentNode(RefereceValueFunc("المحول إلى الاحتياطي الاتفاقي"))
                Dim tmpPrvRwDbr2 = RefereceParentNode(RefereceValueFunc("المحول إلى الاحتياطي النظامي"))

                Dim tmpPrvRwCdr2 = RefereceParentNode(RefereceValueFunc("إيرادات أخرى"))

                Dim tmpPrvRwDbr5 = RefereceParentNode(RefereceValueFunc("وهب - إدارة العملية"))

                ' These four lookups follow the same pattern as the labelled ones above. Each one
                ' contributes only if RefereceParentNode returns a node.
                Dim tmpPrvRwCdr3 = RefereceParentNode(RefereceValueFunc(""))

                tmpRFprvRwDbr = RefereceParentNode(RefereceValueFunc(""))
                tmpPrvRwCdr5 = RefereceParentNode(RefereceValueFunc(""))
                tmpPrvRwDbr6 = RefereceParentNode(RefereceValueFunc(""))

                ' Both amount columns are accumulated in parallel. Each term is rounded, and each
                ' running sum is rounded again, so rounding happens at every step rather than once
                ' at the end.
                If tmpPrvRwDbr IsNot Nothing Then
                    tmpDbr = RoundAmount(CommonBLL.GetDecimalValue(tmpPrvRwDbr.Cells(CostumerActionsIDC1.Name).Value))
                    tmpCdr = RoundAmount(CommonBLL.GetDecimalValue(tmpPrvRwDbr.Cells(CostumerActionsIDC2.Name).Value))
                End If

                If tmpPrvRwCdr IsNot Nothing Then
                    ' Val over the decimal value gives a Double for the running total. Example: a
                    ' starting 100, then -30, then 20 gives 90 in that column.
                    tmpDbr = RoundAmount(tmpDbr + RoundAmount(Val(CommonBLL.GetDecimalValue(tmpPrvRwCdr.Cells(CostumerActionsIDC1.Name).Value))))
                    tmpCdr = RoundAmount(tmpCdr + RoundAmount(Val(CommonBLL.GetDecimalValue(tmpPrvRwCdr.Cells(CostumerActionsIDC2.Name).Value))))
                End If

                If tmpPrvRwDbr3 IsNot Nothing Then
                    tmpDbr = RoundAmount(tmpDbr + RoundAmount(Val(CommonBLL.GetDecimalValue(tmpPrvRwDbr3.Cells(CostumerActionsIDC1.Name).Value))))
                    tmpCdr = RoundAmount(tmpCdr + RoundAmount(Val(CommonBLL.GetDecimalValue(tmpPrvRwDbr3.Cells(CostumerActionsIDC2.Name).Value))))
                End If

                If tmpPrvRwCdr1 IsNot Nothing Then
                    tmpDbr = RoundAmount(tmpDbr + RoundAmount(Val(CommonBLL.GetDecimalValue(tmpPrvRwCdr1.Cells(CostumerActionsIDC1.Name).Value))))
                    tmpCdr = RoundAmount(tmpCdr + RoundAmount(Val(CommonBLL.GetDecimalValue(tmpPrvRwCdr1.Cells(CostumerActionsIDC2.Name).Value))))
                End If

                If tmpPrvRwDbr4 IsNot Nothing Then
                    tmpDbr = RoundAmount(tmpDbr + RoundAmount(Val(CommonBLL.GetDecimalValue(tmpPrvRwDbr4.Cells(CostumerActionsIDC1.Name).Value))))
                    tmpCdr = RoundAmount(tmpCdr + RoundAmount(Val(CommonBLL.GetDecimalValue(tmpPrvRwDbr4.Cells(CostumerActionsIDC2.Name).Value))))
                End If

                If tmpPrvRwDbr2 IsNot Nothing Then
                    tmpDbr = RoundAmount(tmpDbr + RoundAmount(Val(CommonBLL.GetDecimalValue(tmpPrvRwDbr2.Cells(CostumerActionsIDC1.Name).Value))))
                    tmpCdr = RoundAmount(tmpCdr + RoundAmount(Val(CommonBLL.GetDecimalValue(tmpPrvRwDbr2.Cells(CostumerActionsIDC2.Name).Value))))
                End If

                If tmpPrvRwCdr2 IsNot Nothing Then
                    tmpDbr = RoundAmount(tmpDbr + RoundAmount(Val(CommonBLL.GetDecimalValue(tmpPrvRwCdr2.Cells(CostumerActionsIDC1.Name).Value))))
                    tmpCdr = RoundAmount(tmpCdr + RoundAmount(Val(CommonBLL.GetDecimalValue(tmpPrvRwCdr2.Cells(CostumerActionsIDC2.Name).Value))))
                End If

                If tmpPrvRwDbr5 IsNot Nothing Then
                    tmpDbr = RoundAmount(tmpDbr + RoundAmount(Val(CommonBLL.GetDecimalValue(tmpPrvRwDbr5.Cells(CostumerActionsIDC1.Name).Value))))
                    tmpCdr = RoundAmount(tmpCdr + RoundAmount(Val(CommonBLL.GetDecimalValue(tmpPrvRwDbr5.Cells(CostumerActionsIDC2.Name).Value))))
                End If

                If tmpPrvRwCdr3 IsNot Nothing Then
                    tmpDbr = RoundAmount(tmpDbr + RoundAmount(Val(CommonBLL.GetDecimalValue(tmpPrvRwCdr3.Cells(CostumerActionsIDC1.Name).Value))))
                    tmpCdr = RoundAmount(tmpCdr + RoundAmount(Val(CommonBLL.GetDecimalValue(tmpPrvRwCdr3.Cells(CostumerActionsIDC2.Name).Value))))
                End If

                If tmpRFprvRwDbr IsNot Nothing Then
                    tmpDbr = RoundAmount(tmpDbr + RoundAmount(Val(CommonBLL.GetDecimalValue(tmpRFprvRwDbr.Cells(CostumerActionsIDC1.Name).Value))))
                    tmpCdr = RoundAmount(tmpCdr + RoundAmount(Val(CommonBLL.GetDecimalValue(tmpRFprvRwDbr.Cells(CostumerActionsIDC2.Name).Value))))
                End If

                If tmpPrvRwCdr5 IsNot Nothing Then
                    tmpDbr = RoundAmount(tmpDbr + RoundAmount(Val(CommonBLL.GetDecimalValue(tmpPrvRwCdr5.Cells(CostumerActionsIDC1.Name).Value))))
                    tmpCdr = RoundAmount(tmpCdr + RoundAmount(Val(CommonBLL.GetDecimalValue(tmpPrvRwCdr5.Cells(CostumerActionsIDC2.Name).Value))))
                End If

                If tmpPrvRwDbr6 IsNot Nothing Then
                    tmpDbr = RoundAmount(tmpDbr + RoundAmount(Val(CommonBLL.GetDecimalValue(tmpPrvRwDbr6.Cells(CostumerActionsIDC1.Name).Value))))
                    tmpCdr = RoundAmount(tmpCdr + RoundAmount(Val(CommonBLL.GetDecimalValue(tmpPrvRwDbr6.Cells(CostumerActionsIDC2.Name).Value))))
                End If

                ' The target row is overwritten with the summed values. The records below take
                ' their Amount from other cells of the same row.
                tmprwDbr.Cells(CostumerActionsIDC1.Name).Value = tmpDbr
                tmprwDbr.Cells(CostumerActionsIDC2.Name).Value = tmpCdr

                ' ID 0 queues a new record for the first year. The element name is read from the
                ' row's DataDGVCT cell.
                tmpDbrObj.Data_finTag.ID = 0
                tmpDbrObj.Data_finTag.Amount = CommonBLL.GetDecimalValue(tmprwDbr.Cells(AccountID_.Name).Value)
                tmpDbrObj.Data_finTag.FYear = XBRLReadingFromYear
                tmpDbrObj.Data_finTag.ParentElementName = ""
                tmpDbrObj.Data_finTag.AccountName = ""
                tmpDbrObj.Data_finTag.RoleName = ""
                tmpDbrObj.Data_finTag.ElementName = CommonBLL.DatabaseValue(tmprwDbr.Cells(FinancialTagGridView.DataDGVCT.Name).Value)
                tmpDbrObj.AddfinTag()

                ' Second-year record. It takes its amount from the CostumerActionsCC2 cell and its
                ' element name from CostumerCC2. FlagN2 is set only on this record.
                tmpDbrObj.Data_finTag.ID = 0
                tmpDbrObj.Data_finTag.Amount = CommonBLL.GetDecimalValue(tmprwDbr.Cells(CostumerActionsCC2.Name).Value)
                tmpDbrObj.Data_finTag.FYear = XBRLReadingToYear
                tmpDbrObj.Data_finTag.ParentElementName = ""
                tmpDbrObj.Data_finTag.AccountName = ""
                tmpDbrObj.Data_finTag.RoleName = ""
                tmpDbrObj.Data_finTag.ElementName = CommonBLL.DatabaseValue(tmprwDbr.Cells(CostumerCC2.Name).Value)
                tmpDbrObj.Data_finTag.FlagN2 = XBRLFileAutoSave
                tmpDbrObj.AddfinTag()

                ' Only IDs above zero came from a matching saved tag. Each one is queued again
                ' under its own ID with FlagN1 set to 0.
                If IDCellChq > 0 Then
                    tmpDbrObj.Data_finTag.ID = IDCellChq
                    tmpDbrObj.Data_finTag.FlagN1 = 0
                    tmpDbrObj.AddfinTag()
                End If

                If IDCellMts > 0 Then
                    tmpDbrObj.Data_finTag.ID = IDCellMts
                    tmpDbrObj.Data_finTag.FlagN1 = 0
                    tmpDbrObj.AddfinTag()
                End If

            End If

        End If

        ' Paid-up capital follows the same skip rules as the equity section: no reference or no
        ' node means nothing is written or queued.
        tmpstrRef = RefereceValueFunc("رأس المال المدفوع")

        If tmpstrRef.Trim.Length > 0 Then

            ' Overwrites both ID variables with the paid-up capital matches, or with 0 where there
            ' is none.
            RefenceflagCell(tmpstrRef, IDCellChq, IDCellMts)

            tmprwCdr = RefereceParentNode(tmpstrRef)

            If tmprwCdr IsNot Nothing Then

                Dim tmpDbr As Double = 0
                Dim tmpCdr As Double = 0

                ' The starting values come from the paid-up capital row itself. Unlike the equity
                ' section, they are not passed through RoundAmount.
                Dim tmpPrvRwDbr = RefereceParentNode(RefereceValueFunc("رأس المال المدفوع"))

                If tmpPrvRwDbr IsNot Nothing Then
                    tmpDbr = CommonBLL.GetDecimalValue(tmpPrvRwDbr.Cells(CostumerActionsIDC1.Name).Value)
                    tmpCdr = CommonBLL.GetDecimalValue(tmpPrvRwDbr.Cells(CostumerActionsIDC2.Name).Value)
                End If

                ' tmprwDbr holds the equity total written above, so this step depends on running
                ' after it. Example: 1000 paid-up and 200 of equity changes leaves 800. If the
                ' equity section found no node, nothing is subtracted.
                If tmprwDbr IsNot Nothing Then
                    tmpDbr -= Val(CommonBLL.GetDecimalValue(tmprwDbr.Cells(CostumerActionsIDC1.Name).Value))
                    tmpCdr -= Val(CommonBLL.GetDecimalValue(tmprwDbr.Cells(CostumerActionsIDC2.Name).Value))
                End If

                ' The difference replaces the row's amounts. The records below are queued with the
                ' same fields as in the equity section.
                tmprwCdr.Cells(CostumerActionsIDC1.Name).Value = tmpDbr
                tmprwCdr.Cells(CostumerActionsIDC2.Name).Value = tmpCdr

                ' First-year record for paid-up capital. It is built in the same shape as the
                ' equity record so that one Insert call saves both.
                tmpDbrObj.Data_finTag.ID = 0
                tmpDbrObj.Data_finTag.Amount = CommonBLL.GetDecimalValue(tmprwCdr.Cells(AccountID_.Name).Value)
                tmpDbrObj.Data_finTag.FYear = XBRLReadingFromYear
                tmpDbrObj.Data_finTag.ParentElementName = ""
                tmpDbrObj.Data_finTag.AccountName = ""
                tmpDbrObj.Data_finTag.RoleName = ""
                tmpDbrObj.Data_finTag.ElementName = CommonBLL.DatabaseValue(tmprwCdr.Cells(FinancialTagGridView.DataDGVCT.Name).Value)
                tmpDbrObj.AddfinTag()

                tmpDbrObj.Data_finTag.ID = 0
                tmpDbrObj.Data_finTag.Amount = CommonBLL.GetDecimalValue(tmprwCdr.Cells(CostumerActionsCC2.Name).Value)
                tmpDbrObj.Data_finTag.FYear = XBRLReadingToYear
                tmpDbrObj.Data_finTag.ParentElementName = ""
                tmpDbrObj.Data_finTag.AccountName = ""
                tmpDbrObj.Data_finTag.RoleName = ""
                tmpDbrObj.Data_finTag.ElementName = CommonBLL.DatabaseValue(tmprwCdr.Cells(CostumerCC2.Name).Value)
                tmpDbrObj.Data_finTag.FlagN2 = XBRLFileAutoSave
                tmpDbrObj.AddfinTag()

                If IDCellChq > 0 Then
                    tmpDbrObj.Data_finTag.ID = IDCellChq
                    tmpDbrObj.Data_finTag.FlagN1 = 0
                    tmpDbrObj.AddfinTag()
                End If

                If IDCellMts > 0 Then
                    tmpDbrObj.Data_finTag.ID = IDCellMts
                    tmpDbrObj.Data_finTag.FlagN1 = 0
                    tmpDbrObj.AddfinTag()
                End If

            End If

        End If

        ' A fresh exception object collects any database error message from the Insert call.
        ObjExc = BrasatiaException.BrasatiaException.getNewObject()

        ' Insert runs whether or not any records were queued. On success, XBRLLoadingXBRLFIN
        ' reloads the grid, so the screen shows what was saved.
        If tmpDbrObj.Insert(ObjExc, SSAUserID) Then

            Call XBRLLoadingXBRLFIN()
        Else
            ' On failure the method exits early, so tmpDbrObj and ObjExc are not cleared here.
            MessageBox.Show(ObjExc.DatabaseError, SSAMessageText, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub

        End If
        tmpDbrObj = Nothing
        ObjExc = Nothing

    End Sub

    ''' <summary>
    ''' Returns, through the two ByRef arguments, the IDs of saved tags that match reference e: one
    ''' for XBRLReadingFromYear and one for XBRLReadingToYear. Each is 0 when there is no match.
    ''' </summary>
    Private Sub RefenceflagCell(ByVal e As String, ByRef IDflaCellChq As Integer, ByRef IDflaCellMts As Integer)
        ' Zeroing first means callers can treat 0 as "no saved tag", even when the dataset or
        ' table is missing.
        IDflaCellChq = 0
        IDflaCellMts = 0
        If XbrlTaggedelementDS IsNot Nothing Then
            If XbrlTaggedelementDS.Tables(BrasatiaSAACliTable) IsNot Nothing Then
                Try
                    ' The filter is built from the string pieces, the trimmed reference and the
                    ' first year. Only the first matching row's ChequesStatus value is used.
                    Dim CusCodeRow() As DataRow = XbrlTaggedelementDS.Tables(BrasatiaSAACliTable).Select(ChequesNbrCN & e.Trim & ChequesStatusCN & XBRLReadingFromYear)

                    ' A row is read only when there are more matches than RecordNo. A value that
                    ' is null or not numeric falls back to 0.
                    If CusCodeRow.Length > RecordNo Then
                        IDflaCellChq = CInt(CommonBLL.GetDecimalValue(CusCodeRow(FirstRow).Item(ChequesStatus), "0"))
                    End If


                    ' Same lookup with the second year. Any exception is swallowed, which leaves
                    ' whatever value was assigned before the failure.
                    Dim CusCodeRow1() As DataRow = XbrlTaggedelementDS.Tables(BrasatiaSAACliTable).Select(ChequesNbrCN & e.Trim & ChequesStatusCN & XBRLReadingToYear)

                    If CusCodeRow1.Length > RecordNo Then
                        IDflaCellMts = CInt(CommonBLL.GetDecimalValue(CusCodeRow1(FirstRow).Item(ChequesStatus), "0"))
                    End If

                Catch Exc As Exception


                End Try
            End If
        End If
    End Sub


    ''' <summary>
    ''' Maps a label to its reference string through XbrlRefrence. It returns an empty string when
    ''' the dataset, the table or the match is missing.
    ''' </summary>
    Private Function RefereceValueFunc(ByVal e As String) As String

        RefereceValueFunc = ""
        If XbrlRefrence IsNot Nothing Then
            If XbrlRefrence.Tables(T_D) IsNot Nothing Then
                ' The trimmed label is passed through CommonBLL.SQLValue before it goes between
                ' FrF1 and FrBack in the Select filter.
                Dim CusCodeRowRefVal() As DataRow = XbrlRefrence.Tables(T_D).Select(FrF1 & CommonBLL.SQLValue(e.Trim) & FrBack)

                If CusCodeRowRefVal.Length > RecordNo Then
                    ' When several rows match, only the first one's ChequesStatus value is
                    ' returned.
                    RefereceValueFunc = CommonBLL.DatabaseValue(CusCodeRowRefVal(FirstRow).Item(ChequesStatus))
                End If
            End If
        End If


    End Function

    ''' <summary>
    ''' Adds AddFrom and AddTo to the two amount columns of the node found by reference. It queues
    ''' the same pair of tag records plus any existing IDs, saves them, and reloads the grid.
    ''' </summary>
    Private Sub XBRLUpdateNetTotal(ByVal tmpRw As AdvancedDataGridView.TreeGridNode, ByVal AddFrom As Double, ByVal AddTo As Double)

        Dim tmprwDbr As AdvancedDataGridView.TreeGridNode
        Dim IDCellChq As Integer
        Dim IDCellMts As Integer
        Dim tmpstrRef As String
        Dim tmpDbrObj As New W23ACBLL.FinancialTag_BLL
        Dim ObjExc As BrasatiaException.BrasatiaException

        IDCellChq = 0
        IDCellMts = 0

        ' If the reference is empty, nothing is recomputed or queued, but Insert below still runs.
        tmpstrRef = RefereceValueFunc("")

        If tmpstrRef.Trim.Length > 0 Then

            RefenceflagCell(tmpstrRef, IDCellChq, IDCellMts)

            tmprwDbr = RefereceParentNode(tmpstrRef)

            If tmprwDbr IsNot Nothing Then

                Dim tmpDbr As Double = 0
                Dim tmpCdr As Double = 0

                ' Starts from the node's current rounded amounts.
                Dim tmpPrvRwDbr = RefereceParentNode(RefereceValueFunc(""))

                If tmpPrvRwDbr IsNot Nothing Then
                    tmpDbr = RoundAmount(CommonBLL.GetDecimalValue(tmpPrvRwDbr.Cells(CostumerActionsIDC1.Name).Value))
                    tmpCdr = RoundAmount(CommonBLL.GetDecimalValue(tmpPrvRwDbr.Cells(CostumerActionsIDC2.Name).Value))
                End If

                ' The deltas are added once and the results rounded. Example: 500 and 300 with
                ' AddFrom 50 and AddTo -20 become 550 and 280.
                tmprwDbr.Cells(CostumerActionsIDC1.Name).Value = RoundAmount(tmpDbr + AddFrom)
                tmprwDbr.Cells(CostumerActionsIDC2.Name).Value = RoundAmount(tmpCdr + AddTo)

                tmpDbrObj.Data_finTag.ID = 0
                tmpDbrObj.Data_finTag.Amount = CommonBLL.GetDecimalValue(tmprwDbr.Cells(AccountID_.Name).Value)
                tmpDbrObj.Data_finTag.FYear = XBRLReadingFromYear
                tmpDbrObj.Data_finTag.ParentElementName = ""
                tmpDbrObj.Data_finTag.AccountName = ""
                tmpDbrObj.Data_finTag.RoleName = ""
                tmpDbrObj.Data_finTag.ElementName = CommonBLL.DatabaseValue(tmprwDbr.Cells(FinancialTagGridView.DataDGVCT.Name).Value)
                tmpDbrObj.AddfinTag()

                ' Second-year record, taken from the same cells as in XBRLHeaderMTC, with FlagN2
                ' from XBRLFileAutoSave.
                tmpDbrObj.Data_finTag.ID = 0
                tmpDbrObj.Data_finTag.Amount = CommonBLL.GetDecimalValue(tmprwDbr.Cells(CostumerActionsCC2.Name).Value)
                tmpDbrObj.Data_finTag.FYear = XBRLReadingToYear
                tmpDbrObj.Data_finTag.ParentElementName = ""
                tmpDbrObj.Data_finTag.AccountName = ""
                tmpDbrObj.Data_finTag.RoleName = ""
                tmpDbrObj.Data_finTag.ElementName = CommonBLL.DatabaseValue(tmprwDbr.Cells(CostumerCC2.Name).Value)
                tmpDbrObj.Data_finTag.FlagN2 = XBRLFileAutoSave
                tmpDbrObj.AddfinTag()

                ' Saved tags matched for either year are queued again under their own IDs with
                ' FlagN1 set to 0.
                If IDCellChq > 0 Then
                    tmpDbrObj.Data_finTag.ID = IDCellChq
                    tmpDbrObj.Data_finTag.FlagN1 = 0
                    tmpDbrObj.AddfinTag()
                End If

                If IDCellMts > 0 Then
                    tmpDbrObj.Data_finTag.ID = IDCellMts
                    tmpDbrObj.Data_finTag.FlagN1 = 0
                    tmpDbrObj.AddfinTag()
                End If

            End If

        End If

        ' One Insert call commits every record queued above.
        ObjExc = BrasatiaException.BrasatiaException.getNewObject()

        If tmpDbrObj.Insert(ObjExc, SSAUserID) Then

            Call XBRLLoadingXBRLFIN()
        Else
            ' The cursor is restored before the error is shown, since this method can return
            ' without reaching the reload.
            Me.Cursor = Cursors.Default
            MessageBox.Show(ObjExc.DatabaseError, SSAMessageText, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub

        End If
        tmpDbrObj = Nothing
        ObjExc = Nothing

    End Sub
#End Region

End Class
