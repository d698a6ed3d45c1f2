Imports Microsoft.VisualBasic


Imports System.Xml.XPath
Imports W23ACBLL.XBRL.ProfitLoss.ProfitLoss_BLL
Imports W23ACBLL.XBRL.CashFlowStatement.CashFlowStatement_BLL
Imports W23ACBLL.XBRL.BalanceSheet.BalanceSheet_BLL
Imports W23ACBLL.XBRL.StatementofAccountsValidation.StatementofAccountsValidationByMCA_BLL
Imports W23ACBLL.XBRL.StatementofAccountsValidation.StatementofAccountsValidationByBoardMeeting_BLL
Imports W23ACBLL.XBRL.StatementofAccountsValidation.StatementofAccountsValidationByAuditCommittee_BLL
Imports W23ACBLL.XBRL.StatementofAccountsValidation.StatementofAccountsValidationByCEO_BLL

Partial Public Class frm_FinancialTaggingAOC4
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Financial year stamped on every current-year row that the three handlers queue, the rows
    ''' whose Amount comes from column 3. Nothing in these handlers assigns it, so it must already
    ''' hold the right year before any button is clicked.
    ''' </summary>
    Private Fyear_cyr As Integer
    ''' <summary>
    ''' Financial year stamped on every previous-year row, the rows whose Amount comes from column
    ''' 4. Like Fyear_cyr, it is read here but never written.
    ''' </summary>
    Private Fyear_pyr As Integer
    ''' <summary>
    ''' Copied into FlagN2 only when a previous-year row is built, never when a current-year row is
    ''' built. These handlers read the value but do not change it.
    ''' </summary>
    Private currperiodcnt As Integer

    ''' <summary>
    ''' Rebuilds the profit and loss closing balance from individual tagged rows and writes it into
    ''' the StatementofProfitandLossAbstract row. It queues that row and the
    ''' TransitionProvisionsMember row on one FinancialTag_BLL and pushes related figures to the
    ''' MCA, audit committee and CEO validation objects. It then commits the queued rows with a
    ''' single Insert call and rebinds the grid. Column 3 of each node holds the current-year amount
    ''' and column 4 the previous-year amount; every step below works on that pair side by side.
    ''' </summary>
    Private Sub btn_ProfitandLoss_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ProfitandLoss_Insert.Click
        ''Add ltd
        Dim profitloss_BLL As New W23ACBLL.FinancialTag_BLL()
        ' Both ids start at 0, and the attachment rows below are queued only for values above 0.
        ' An id that is still 0 after the lookup therefore adds no attachment row.
        Dim ProfitLossAttachmentId1 As Integer = 0
        Dim ProfitLossAttachmentId2 As Integer = 0
        
        ' The wait cursor stays on through the whole computation and the database write.
        Me.Cursor = Cursors.WaitCursor
        Dim mcaprofitTreeNode As AdvancedDataGridView.TreeGridNode
        Dim boardmeetingprofitTreeNode As AdvancedDataGridView.TreeGridNode
        Dim auditprofitTreeNode As AdvancedDataGridView.TreeGridNode
        Dim ceoprofitTreeNode As AdvancedDataGridView.TreeGridNode
        Dim profitTreeNode As String = "ProfitandLossStatement"
        ' The key is a non-empty literal, so this block always runs.
        If profitTreeNode.Trim.Length > 0 Then
            ' Looks up attachment ids under the same key that locates the statement node, so the
            ' attachments queued below belong to the profit and loss statement.
            GetAttachmentId(profitTreeNode, ProfitLossAttachmentId1, ProfitLossAttachmentId2)
            ' GetNode is treated as returning Nothing for an absent element, which is why every
            ' node found below is tested before its cells are read.
            mcaprofitTreeNode = GetNode("ProfitandLossStatement")
            boardmeetingprofitTreeNode = GetNode("StatementofAccountsValidationByBoardMeeting")
            auditprofitTreeNode = GetNode("StatementofAccountsValidationByAuditCommittee")
            ceoprofitTreeNode = GetNode("StatementofAccountsValidationByCEO")

            ' Without the ProfitandLossStatement node, nothing is computed and no row is queued.
            ' Insert below still runs on the empty FinancialTag_BLL, and the grid is rebound.
            If (Not mcaprofitTreeNode Is Nothing) Then
                ' currentyear and previousyear hold the main running total. Each validation body
                ' (board meeting, audit committee, CEO) keeps its own pair, fed by a different
                ' subset of rows.
                Dim currentyear As Double = 0.0
                Dim previousyear As Double = 0.0
                Dim boardmeetingcurrentyear As Double = 0.0
                Dim boardmeetingpreviousyear As Double = 0.0
                Dim auditcurrentyear As Double = 0.0
                Dim auditpreviousyear As Double = 0.0
                Dim ceocurrentyear As Double = 0.0
                Dim ceopreviousyear As Double = 0.0
                Dim remainDetail_TreeNode As AdvancedDataGridView.TreeGridNode
                Dim ESRemainNode As AdvancedDataGridView.TreeGridNode

                ' The next several rows simply add into the main pair. A row that is absent
                ' contributes nothing, so the total is whatever subset of rows the grid holds.
                remainDetail_TreeNode = GetNode("DetailsofAuditorsRemunerationMember")
                If Not remainDetail_TreeNode Is Nothing Then
                    currentyear += GetReqDoubleValue(remainDetail_TreeNode.Cells(3).Value)
                    previousyear += GetReqDoubleValue(remainDetail_TreeNode.Cells(4).Value)
                End If


                ESRemainNode = GetNode("EmployeeStockOptionPlanMember")
                If Not ESRemainNode Is Nothing Then
                    currentyear += GetReqDoubleValue(ESRemainNode.Cells(3).Value)
                    previousyear += GetReqDoubleValue(ESRemainNode.Cells(4).Value)
                End If

                Dim taxRecs_TreeNode As AdvancedDataGridView.TreeGridNode
                taxRecs_TreeNode = GetNode("DeferredTaxRecognisedMember")
                If Not taxRecs_TreeNode Is Nothing Then
                    currentyear += GetReqDoubleValue(taxRecs_TreeNode.Cells(3).Value)
                    previousyear += GetReqDoubleValue(taxRecs_TreeNode.Cells(4).Value)

                End If

                Dim gstSettledAtOthers_TreeNode As AdvancedDataGridView.TreeGridNode
                gstSettledAtOthers_TreeNode = GetNode("GainsLossesFromSecuritiesMember")
                If Not gstSettledAtOthers_TreeNode Is Nothing Then
                    currentyear += GetReqDoubleValue(gstSettledAtOthers_TreeNode.Cells(3).Value)
                    previousyear += GetReqDoubleValue(gstSettledAtOthers_TreeNode.Cells(4).Value)

                End If

                Dim otherdeductions_TreeNode As AdvancedDataGridView.TreeGridNode
                otherdeductions_TreeNode = GetNode("OtherAdvancesMember")
                If Not otherdeductions_TreeNode Is Nothing Then
                    currentyear += GetReqDoubleValue(otherdeductions_TreeNode.Cells(3).Value)
                    previousyear += GetReqDoubleValue(otherdeductions_TreeNode.Cells(4).Value)

                End If

                Dim ProvisionTax_TreeNode As AdvancedDataGridView.TreeGridNode
                ProvisionTax_TreeNode = GetNode("ProvisionsMember")
                ' Provisions are subtracted from the main pair and the board-meeting pair, and
                ' from the previous-year figure only of the audit and CEO pairs. Example: with
                ' Provisions at 300 / 250, the main pair drops by 300 / 250 and auditpreviousyear
                ' becomes -250.
                If Not ProvisionTax_TreeNode Is Nothing Then
                    currentyear -= GetReqDoubleValue(ProvisionTax_TreeNode.Cells(3).Value)
                    previousyear -= GetReqDoubleValue(ProvisionTax_TreeNode.Cells(4).Value)

                    boardmeetingcurrentyear -= GetReqDoubleValue(ProvisionTax_TreeNode.Cells(3).Value)
                    boardmeetingpreviousyear -= GetReqDoubleValue(ProvisionTax_TreeNode.Cells(4).Value)

                    auditpreviousyear -= GetReqDoubleValue(ProvisionTax_TreeNode.Cells(4).Value)

                    ceopreviousyear -= GetReqDoubleValue(ProvisionTax_TreeNode.Cells(4).Value)
                End If


                Dim OtherCurrentGovernmentsales33_TreeNode As AdvancedDataGridView.TreeGridNode
                OtherCurrentGovernmentsales33_TreeNode = GetNode("OthersMember")
                If Not OtherCurrentGovernmentsales33_TreeNode Is Nothing Then
                    currentyear += GetReqDoubleValue(OtherCurrentGovernmentsales33_TreeNode.Cells(3).Value)
                    previousyear += GetReqDoubleValue(OtherCurrentGovernmentsales33_TreeNode.Cells(4).Value)

                End If

                
                Dim ProfitandLossStatement As AdvancedDataGridView.TreeGridNode
                Dim row As AdvancedDataGridView.TreeGridNode
                ' IncomeForCurrentPeriodMember takes priority. BalanceofProfitandLossAccountMember
                ' is read only when that row is absent, so the two are never added together.
                ProfitandLossStatement = GetNode("IncomeForCurrentPeriodMember")
                If Not ProfitandLossStatement Is Nothing Then
                    currentyear += GetReqDoubleValue(ProfitandLossStatement.Cells(3).Value)
                    previousyear += GetReqDoubleValue(ProfitandLossStatement.Cells(4).Value)

                Else
                    row = GetNode("BalanceofProfitandLossAccountMember")
                    If Not row Is Nothing Then
                        currentyear += GetReqDoubleValue(row.Cells(3).Value)
                        previousyear += GetReqDoubleValue(row.Cells(4).Value)

                    End If

                End If
                Dim amountransfrom_TreeNode As AdvancedDataGridView.TreeGridNode
                amountransfrom_TreeNode = GetNode("AmountTransferredFromDebtRedemptionReserveMember")
                If Not amountransfrom_TreeNode Is Nothing Then
                    currentyear += GetReqDoubleValue(amountransfrom_TreeNode.Cells(3).Value)
                    previousyear += GetReqDoubleValue(amountransfrom_TreeNode.Cells(4).Value)

                End If

                Dim Furboardmeetingr_TreeNode As AdvancedDataGridView.TreeGridNode
                ' This assigns instead of adding, so everything accumulated above is discarded
                ' once FundsAvailableForAppropriationsMember exists. Its amounts become the new
                ' base that the dividends and transfers below reduce. Example: earlier rows
                ' summing to 900 are replaced by funds of 1000.
                Furboardmeetingr_TreeNode = GetNode("FundsAvailableForAppropriationsMember")
                If Not Furboardmeetingr_TreeNode Is Nothing Then
                    currentyear = GetReqDoubleValue(Furboardmeetingr_TreeNode.Cells(3).Value)
                    previousyear = GetReqDoubleValue(Furboardmeetingr_TreeNode.Cells(4).Value)

                End If


                Dim divide_TreeNode As AdvancedDataGridView.TreeGridNode
                ' Interim dividend, final dividend and tax on dividend each reduce the main pair
                ' only. Example: funds 1000, less 100, 200 and 40, leaves 660.
                divide_TreeNode = GetNode("InterimDividendMember")
                If Not divide_TreeNode Is Nothing Then
                    currentyear -= GetReqDoubleValue(divide_TreeNode.Cells(3).Value)
                    previousyear -= GetReqDoubleValue(divide_TreeNode.Cells(4).Value)

                End If

                Dim FinaDividen_TreeNode As AdvancedDataGridView.TreeGridNode
                FinaDividen_TreeNode = GetNode("FinalDividendMember")
                If Not FinaDividen_TreeNode Is Nothing Then
                    currentyear -= GetReqDoubleValue(FinaDividen_TreeNode.Cells(3).Value)
                    previousyear -= GetReqDoubleValue(FinaDividen_TreeNode.Cells(4).Value)

                End If

                Dim taxondividendTreeNode As AdvancedDataGridView.TreeGridNode
                taxondividendTreeNode = GetNode("TaxOnDividendMember")
                If Not taxondividendTreeNode Is Nothing Then
                    currentyear -= GetReqDoubleValue(taxondividendTreeNode.Cells(3).Value)
                    previousyear -= GetReqDoubleValue(taxondividendTreeNode.Cells(4).Value)

                End If

                Dim Transfer_TreeNode As AdvancedDataGridView.TreeGridNode
                Transfer_TreeNode = GetNode("TransferToReservesMember")
                ' Transfer to reserves reduces both the main pair and the board-meeting pair.
                ' Continuing the example, 660 less 60 gives 600.
                If Not Transfer_TreeNode Is Nothing Then
                    currentyear -= GetReqDoubleValue(Transfer_TreeNode.Cells(3).Value)
                    previousyear -= GetReqDoubleValue(Transfer_TreeNode.Cells(4).Value)

                    boardmeetingcurrentyear -= GetReqDoubleValue(Transfer_TreeNode.Cells(3).Value)
                    boardmeetingpreviousyear -= GetReqDoubleValue(Transfer_TreeNode.Cells(4).Value)

                End If


                Dim total_TreeNode As AdvancedDataGridView.TreeGridNode
                ' This assigns the carried-to-balance-sheet amounts to the main and board pairs,
                ' replacing the chain above. Because the write-back sits inside this If, the
                ' figure stored on StatementofProfitandLossAbstract is always this row's own pair.
                ' The running chain reaches the database only through the MCA update below, and
                ' only when both this row and the soa41 row are absent.
                total_TreeNode = GetNode("BalanceCarriedToBalanceSheetMember")
                If Not total_TreeNode Is Nothing Then
                    currentyear = GetReqDoubleValue(total_TreeNode.Cells(3).Value)
                    previousyear = GetReqDoubleValue(total_TreeNode.Cells(4).Value)

                    boardmeetingcurrentyear = GetReqDoubleValue(total_TreeNode.Cells(3).Value)
                    boardmeetingpreviousyear = GetReqDoubleValue(total_TreeNode.Cells(4).Value)


                    Dim ProfitandLossCurrentperiod As AdvancedDataGridView.TreeGridNode
                    Dim columnResolution As AdvancedDataGridView.TreeGridColumn
                    Dim index As Integer

                    ' The abstract row is the target that receives the computed total. If it is
                    ' absent, neither the total nor its attachment rows are queued.
                    ProfitandLossCurrentperiod = GetNode("StatementofProfitandLossAbstract")
                    index = GetSeleComboBoxColIndex(dgv_CurrentPeriod.Columns)
                    columnResolution = GetSeleComboBoxCol(index)


                    If Not ProfitandLossCurrentperiod Is Nothing Then

                        ' The totals are written into the grid cells first, so the Amount values
                        ' copied on the next lines are the formatted strings shown to the user,
                        ' not the raw Doubles.
                        ProfitandLossCurrentperiod.Cells(3).Value = GetStringfromDouble(currentyear)
                        ProfitandLossCurrentperiod.Cells(4).Value = GetStringfromDouble(previousyear)
                        ' Column 1 supplies the tag id and column 2 the element name. Parent
                        ' element, account and role are blanked for this computed row.
                        profitloss_BLL.Data_finTag.ID = ProfitandLossCurrentperiod.Cells(1).Value
                        profitloss_BLL.Data_finTag.Amount = ProfitandLossCurrentperiod.Cells(3).Value
                        profitloss_BLL.Data_finTag.FYear = Fyear_cyr
                        profitloss_BLL.Data_finTag.ParentElementName = ""
                        profitloss_BLL.Data_finTag.AccountName = ""
                        profitloss_BLL.Data_finTag.RoleName = ""
                        profitloss_BLL.Data_finTag.ElementName = GetStringfromUnknown(ProfitandLossCurrentperiod.Cells(2).Value)
                        ' Queues the current-year row, which carries Fyear_cyr and the column 3
                        ' amount.
                        profitloss_BLL.AddfinTag()

                        ' The previous-year row reuses the same Data_finTag. Only it sets FlagN2,
                        ' so FlagN2 keeps that value for every later row that does not reassign
                        ' it.
                        profitloss_BLL.Data_finTag.ID = ProfitandLossCurrentperiod.Cells(1).Value
                        profitloss_BLL.Data_finTag.Amount = ProfitandLossCurrentperiod.Cells(4).Value
                        profitloss_BLL.Data_finTag.FYear = Fyear_pyr
                        profitloss_BLL.Data_finTag.ParentElementName = ""
                        profitloss_BLL.Data_finTag.AccountName = ""
                        profitloss_BLL.Data_finTag.RoleName = ""
                        profitloss_BLL.Data_finTag.ElementName = GetStringfromUnknown(ProfitandLossCurrentperiod.Cells(2).Value)
                        profitloss_BLL.Data_finTag.FlagN2 = currperiodcnt
                        profitloss_BLL.AddfinTag()

                        ' Only ID and FlagN1 are assigned for an attachment row. The other
                        ' Data_finTag fields keep the values left by the previous-year row above,
                        ' and FlagN1 is 1 for the first attachment and 2 for the second.
                        If ProfitLossAttachmentId1 > 0 Then
                            profitloss_BLL.Data_finTag.ID = ProfitLossAttachmentId1
                            profitloss_BLL.Data_finTag.FlagN1 = 1
                            profitloss_BLL.AddfinTag()
                        End If
                        If ProfitLossAttachmentId2 > 0 Then
                            profitloss_BLL.Data_finTag.ID = ProfitLossAttachmentId2
                            profitloss_BLL.Data_finTag.FlagN1 = 2
                            profitloss_BLL.AddfinTag()
                        End If


                    End If

                    Dim oB_BLL As New W23ACBLL.XBRL.StatementofAccountsValidation.StatementofAccountsValidationByBoardMeeting_BLL
                    If (Not boardmeetingprofitTreeNode Is Nothing) Then

                        ' The board-meeting pair computed above goes into the profit and loss
                        ' fields of this object, and only when the board-meeting node exists.
                        oB_BLL.Data_soav.StmtofProfitnLoss_CYR = GetStringfromDouble(boardmeetingcurrentyear)
                        oB_BLL.Data_soav.StmtofProfitnLoss_PYR = GetStringfromDouble(boardmeetingpreviousyear)
                        oB_BLL.UpdatestmtofAccountsValidation()

                        
                    End If
                End If

                Dim soa41_TreeNode As AdvancedDataGridView.TreeGridNode
                ' When this row exists, it overrides both the main pair and the audit pair. That
                ' makes it the source of the MCA figure and of the audit committee balance.
                soa41_TreeNode = GetNode("SoaBsLblProposedByMemberOfCompanyAsPerApplicableLawMember")
                If Not soa41_TreeNode Is Nothing Then
                    currentyear = GetReqDoubleValue(soa41_TreeNode.Cells(3).Value)
                    previousyear = GetReqDoubleValue(soa41_TreeNode.Cells(4).Value)

                    auditcurrentyear = GetReqDoubleValue(soa41_TreeNode.Cells(3).Value)
                    auditpreviousyear = GetReqDoubleValue(soa41_TreeNode.Cells(4).Value)

                End If

                ' Only the current-year figure is passed to the MCA object. Because this code is
                ' already inside the check on mcaprofitTreeNode, the If always holds, and the
                ' update on the following line runs on every pass through this block.
                Dim oA_BLL As New W23ACBLL.XBRL.StatementofAccountsValidation.StatementofAccountsValidationByMCA_BLL
                If (Not mcaprofitTreeNode Is Nothing) Then

                    oA_BLL.Data_soav.AmtTransferredFromDebtRedmptnRsv = GetStringfromDouble(currentyear)

                End If
                oA_BLL.UpdatestmtofAccountsValidation()

                Dim soavByAuditCmteBL As New W23ACBLL.XBRL.StatementofAccountsValidation.StatementofAccountsValidationByAuditCommittee_BLL
                ' The audit committee balance is sent only when its validation node exists in the
                ' grid. Otherwise the update is not called at all.
                If (Not auditprofitTreeNode Is Nothing) Then

                    soavByAuditCmteBL.Data_soav.BalanceOfPnlAcCurrent = GetStringfromDouble(auditcurrentyear)
                    soavByAuditCmteBL.Data_soav.BalanceOfPnlAcPrevious = GetStringfromDouble(auditpreviousyear)
                    soavByAuditCmteBL.UpdatestmtofAccountsValidation()

                End If

                Dim ceosoavByAuditCmteBL As New W23ACBLL.XBRL.StatementofAccountsValidation.StatementofAccountsValidationByCEO_BLL
                ' The CEO balance follows the same rule as the audit committee: it is written only
                ' when the CEO validation node is present.
                If (Not ceoprofitTreeNode Is Nothing) Then

                    ceosoavByAuditCmteBL.Data_soav.BalanceOfPnlAcCurrent = GetStringfromDouble(ceocurrentyear)
                    ceosoavByAuditCmteBL.Data_soav.BalanceOfPnlAcPrevious = GetStringfromDouble(ceopreviousyear)
                    ceosoavByAuditCmteBL.UpdatestmtofAccountsValidation()

                End If


                Dim faminorTreeNode As AdvancedDataGridView.TreeGridNode
                ' TransitionProvisionsMember is stored as its own pair, independent of the totals
                ' above, but it is reached only when the ProfitandLossStatement node exists.
                faminorTreeNode = GetNode("TransitionProvisionsMember")
                If (Not faminorTreeNode Is Nothing) Then
                    ' Each amount is passed through GetReqDoubleValue and then
                    ' GetStringfromDouble. This rewrites the cell, and the Amount copied from it,
                    ' in the same formatted form that the computed totals use.
                    faminorTreeNode.Cells(3).Value = GetStringfromDouble(GetReqDoubleValue(faminorTreeNode.Cells(3).Value))
                    faminorTreeNode.Cells(4).Value = GetStringfromDouble(GetReqDoubleValue(faminorTreeNode.Cells(4).Value))

                    profitloss_BLL.Data_finTag.ID = faminorTreeNode.Cells(1).Value
                    profitloss_BLL.Data_finTag.Amount = faminorTreeNode.Cells(3).Value
                    profitloss_BLL.Data_finTag.FYear = Fyear_cyr
                    profitloss_BLL.Data_finTag.ParentElementName = ""
                    profitloss_BLL.Data_finTag.AccountName = ""
                    profitloss_BLL.Data_finTag.RoleName = ""
                    profitloss_BLL.Data_finTag.ElementName = GetStringfromUnknown(faminorTreeNode.Cells(2).Value)
                    profitloss_BLL.AddfinTag()

                    ' Same reuse of Data_finTag as for the abstract row: FYear switches to
                    ' Fyear_pyr, the amount comes from column 4, and FlagN2 is set again.
                    profitloss_BLL.Data_finTag.ID = faminorTreeNode.Cells(1).Value
                    profitloss_BLL.Data_finTag.Amount = faminorTreeNode.Cells(4).Value
                    profitloss_BLL.Data_finTag.FYear = Fyear_pyr
                    profitloss_BLL.Data_finTag.ParentElementName = ""
                    profitloss_BLL.Data_finTag.AccountName = ""
                    profitloss_BLL.Data_finTag.RoleName = ""
                    profitloss_BLL.Data_finTag.ElementName = GetStringfromUnknown(faminorTreeNode.Cells(2).Value)
                    profitloss_BLL.Data_finTag.FlagN2 = currperiodcnt
                    profitloss_BLL.AddfinTag()

                    ' The same attachment ids are queued a second time here, tied to this row,
                    ' whenever this row is present.
                    If ProfitLossAttachmentId1 > 0 Then
                        profitloss_BLL.Data_finTag.ID = ProfitLossAttachmentId1
                        profitloss_BLL.Data_finTag.FlagN1 = 1
                        profitloss_BLL.AddfinTag()
                    End If
                    If ProfitLossAttachmentId2 > 0 Then
                        profitloss_BLL.Data_finTag.ID = ProfitLossAttachmentId2
                        profitloss_BLL.Data_finTag.FlagN1 = 2
                        profitloss_BLL.AddfinTag()
                    End If


                End If
            End If
        End If


     
        ' One Insert call commits everything queued by AddfinTag, using the error object and
        ' objWebUtil.ConnString. A True result rebinds the grid; any other result leaves the grid
        ' as it is.
        Dim ErrObjPA As BrasatiaException.BrasatiaException = BrasatiaException.BrasatiaException.getNewObject()
        If profitloss_BLL.Insert(ErrObjPA, objWebUtil.ConnString) = True Then
            ' Reloads the profit and loss data into the grid after a successful insert.
            BindData_ProfitandLoss()
        Else
            ' On failure, the cursor is restored and the database error text is shown under
            ' MsgTitle. The handler then returns before the references are cleared.
            Me.Cursor = Cursors.Default
            System.Windows.Forms.MessageBox.Show(ErrObjPA.DatabaseError, MsgTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' Drops the references to the BLL and the error object once the insert has succeeded.
        profitloss_BLL = Nothing
        ErrObjPA = Nothing

    End Sub

    ''' <summary>
    ''' Derives the cash flow closing figure from the operating, investing and financing rows and
    ''' the balance rows, then writes it into StatementOfCashFlowsAbstract. It queues that row and
    ''' its attachments on one FinancialTag_BLL and updates the board-meeting and audit committee
    ''' validation records. The insert and the grid rebind sit inside the always-true key check, so
    ''' they run whether or not the cash flow node was found.
    ''' </summary>
    Private Sub btnCashFlow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_cashInsert.Click
        ''Add ltd
        Dim cashflow_BLL As New W23ACBLL.FinancialTag_BLL()
       
        Me.Cursor = Cursors.WaitCursor
        Dim mCAcashTreeNode As AdvancedDataGridView.TreeGridNode
        Dim boardmeetingcashTreeNode As AdvancedDataGridView.TreeGridNode
        Dim auditCashTreeNode As AdvancedDataGridView.TreeGridNode
        Dim ceocashTreeNode As AdvancedDataGridView.TreeGridNode
        Dim MCAcashn As String = "CashFlowStatementMember"
        ' The key is a non-empty literal, so this block, including the Insert at its end, always
        ' runs.
        If MCAcashn.Trim.Length > 0 Then
            mCAcashTreeNode = GetNode(MCAcashn)
            boardmeetingcashTreeNode = GetNode("StatementofAccountsValidationByBoardMeeting")
            auditCashTreeNode = GetNode("StatementofAccountsValidationByAuditCommittee")
            ceocashTreeNode = GetNode("StatementofAccountsValidationByCEO")

            ' Everything computed and queued in this handler depends on CashFlowStatementMember
            ' being present in the grid. Without it, Insert runs with nothing queued.
            If (Not mCAcashTreeNode Is Nothing) Then
                Dim currentyear As Double = 0.0
                Dim previousyear As Double = 0.0

                Dim boardmeetingcurrentyear As Double = 0.0
                Dim boardmeetingpreviousyear As Double = 0.0
                Dim auditcurrentyear As Double = 0.0
                Dim auditpreviousyear As Double = 0.0
                Dim ceocurrentyear As Double = 0.0
                Dim ceopreviousyear As Double = 0.0

                Dim OneCashFlowAttachmentId1 As Integer = 0
                Dim OneCashFlowAttachmentId2 As Integer = 0
                ' Unlike the other two handlers, this one looks up attachments only after the
                ' statement node has been found.
                GetAttachmentId(MCAcashn, OneCashFlowAttachmentId1, OneCashFlowAttachmentId2)

                Dim TwoCashFlowAttachmentId1 As Integer = 0
                Dim TwoCashFlowAttachmentId2 As Integer = 0
                GetAttachmentId(MCAcashn, TwoCashFlowAttachmentId1, TwoCashFlowAttachmentId2)


                Dim totalaj_TreeNode As AdvancedDataGridView.TreeGridNode
                ' The operating figure is assigned, not added, so it is the base of both the main
                ' pair and the board-meeting pair.
                totalaj_TreeNode = GetNode("NetCashGeneratedFromOperatingActivitiesBeforeCurrentTaxImpactsMember")
                If Not totalaj_TreeNode Is Nothing Then
                    currentyear = GetReqDoubleValue(totalaj_TreeNode.Cells(3).Value)
                    previousyear = GetReqDoubleValue(totalaj_TreeNode.Cells(4).Value)

                    boardmeetingcurrentyear = GetReqDoubleValue(totalaj_TreeNode.Cells(3).Value)
                    boardmeetingpreviousyear = GetReqDoubleValue(totalaj_TreeNode.Cells(4).Value)
                End If

                Dim fun As AdvancedDataGridView.TreeGridNode
                ' Investing cash is added to the main pair only. The board-meeting pair does not
                ' include it.
                fun = GetNode("NetCashGeneratedFromInvestingActivitiesMember")
                If Not fun Is Nothing Then
                    currentyear += GetReqDoubleValue(fun.Cells(3).Value)
                    previousyear += GetReqDoubleValue(fun.Cells(4).Value)

                End If

                Dim as_TreeNode As AdvancedDataGridView.TreeGridNode
                as_TreeNode = GetNode("NetCashGeneratedFromFinancingActivitiesMember")
                ' Financing cash is added to both the main pair and the board-meeting pair.
                If Not as_TreeNode Is Nothing Then
                    currentyear += GetReqDoubleValue(as_TreeNode.Cells(3).Value)
                    previousyear += GetReqDoubleValue(as_TreeNode.Cells(4).Value)

                    boardmeetingcurrentyear += GetReqDoubleValue(as_TreeNode.Cells(3).Value)
                    boardmeetingpreviousyear += GetReqDoubleValue(as_TreeNode.Cells(4).Value)

                End If

                Dim totalS_TreeNode As AdvancedDataGridView.TreeGridNode
                totalS_TreeNode = GetNode("CashBankBalancesAtEndPeriodOtherMember")
                ' The other end-of-period balances are added to the main and board pairs. The
                ' audit and CEO pairs are set to this row alone, so the audit committee sees only
                ' these balances.
                If Not totalS_TreeNode Is Nothing Then
                    currentyear += GetReqDoubleValue(totalS_TreeNode.Cells(3).Value)
                    previousyear += GetReqDoubleValue(totalS_TreeNode.Cells(4).Value)

                    boardmeetingcurrentyear += GetReqDoubleValue(totalS_TreeNode.Cells(3).Value)
                    boardmeetingpreviousyear += GetReqDoubleValue(totalS_TreeNode.Cells(4).Value)

                    auditcurrentyear = GetReqDoubleValue(totalS_TreeNode.Cells(3).Value)
                    auditpreviousyear = GetReqDoubleValue(totalS_TreeNode.Cells(4).Value)

                    ceocurrentyear = GetReqDoubleValue(totalS_TreeNode.Cells(3).Value)
                    ceopreviousyear = GetReqDoubleValue(totalS_TreeNode.Cells(4).Value)

                End If

                Dim ts_TreeNode As AdvancedDataGridView.TreeGridNode
                ts_TreeNode = GetNode("CashBankBalancesAtBeginningPeriodOtherMember")
                ' The other beginning-of-period balances are subtracted from both the main pair
                ' and the board-meeting pair.
                If Not ts_TreeNode Is Nothing Then
                    currentyear -= GetReqDoubleValue(ts_TreeNode.Cells(3).Value)
                    previousyear -= GetReqDoubleValue(ts_TreeNode.Cells(4).Value)

                    boardmeetingcurrentyear -= GetReqDoubleValue(ts_TreeNode.Cells(3).Value)
                    boardmeetingpreviousyear -= GetReqDoubleValue(ts_TreeNode.Cells(4).Value)

                End If


                Dim totaltS_TreeNode As AdvancedDataGridView.TreeGridNode

                ' The exchange-difference effect is added to the main pair only.
                totaltS_TreeNode = GetNode("NetEffectOfExchangeDifferenceMember")
                If Not totaltS_TreeNode Is Nothing Then
                    currentyear += GetReqDoubleValue(totaltS_TreeNode.Cells(3).Value)
                    previousyear += GetReqDoubleValue(totaltS_TreeNode.Cells(4).Value)

                End If


                Dim F_BeginningPeriod_TreeNode As AdvancedDataGridView.TreeGridNode
                ' Example for the main pair: operating 500, investing -200, financing 100, other
                ' end 50, other beginning 20, exchange 5 and beginning 300 give
                ' 500-200+100+50-20+5-300 = 135. The board pair skips investing and exchange:
                ' 500+100+50-20-300 = 330.
                F_BeginningPeriod_TreeNode = GetNode("CashBankBalancesAtBeginningPeriodMember")
                If Not F_BeginningPeriod_TreeNode Is Nothing Then
                    currentyear -= GetReqDoubleValue(F_BeginningPeriod_TreeNode.Cells(3).Value)
                    previousyear -= GetReqDoubleValue(F_BeginningPeriod_TreeNode.Cells(4).Value)

                    boardmeetingcurrentyear -= GetReqDoubleValue(F_BeginningPeriod_TreeNode.Cells(3).Value)
                    boardmeetingpreviousyear -= GetReqDoubleValue(F_BeginningPeriod_TreeNode.Cells(4).Value)

                End If



                Dim totalL As AdvancedDataGridView.TreeGridNode
                Dim columnResolution As AdvancedDataGridView.TreeGridColumn
                Dim index As Integer
                ' All writing and queuing below happens only when the abstract row exists. Without
                ' it, the computed totals are dropped and only the empty Insert remains.
                totalL = GetNode("StatementOfCashFlowsAbstract")
                index = GetSeleComboBoxColIndex(dgv_CurrentPeriod.Columns)
                columnResolution = GetSeleComboBoxCol(index)

                If Not totalL Is Nothing Then
                    ' The cells are set before Data_finTag is filled, so the Amount values are the
                    ' formatted strings shown in the grid.
                    totalL.Cells(3).Value = GetStringfromDouble(currentyear)
                    totalL.Cells(4).Value = GetStringfromDouble(previousyear)

                    ' The current-year row uses column 1 as the id, column 3 as the amount,
                    ' Fyear_cyr as the year and the column 2 element name, with parent, account
                    ' and role blanked.
                    cashflow_BLL.Data_finTag.ID = totalL.Cells(1).Value
                    cashflow_BLL.Data_finTag.Amount = totalL.Cells(3).Value
                    cashflow_BLL.Data_finTag.FYear = Fyear_cyr
                    cashflow_BLL.Data_finTag.ParentElementName = ""
                    cashflow_BLL.Data_finTag.AccountName = ""
                    cashflow_BLL.Data_finTag.RoleName = ""
                    cashflow_BLL.Data_finTag.ElementName = GetStringfromUnknown(totalL.Cells(2).Value)
                    cashflow_BLL.AddfinTag()

                    ' The previous-year row differs only in taking its amount from column 4, using
                    ' Fyear_pyr and setting FlagN2 to currperiodcnt.
                    cashflow_BLL.Data_finTag.ID = totalL.Cells(1).Value
                    cashflow_BLL.Data_finTag.Amount = totalL.Cells(4).Value
                    cashflow_BLL.Data_finTag.FYear = Fyear_pyr
                    cashflow_BLL.Data_finTag.ParentElementName = ""
                    cashflow_BLL.Data_finTag.AccountName = ""
                    cashflow_BLL.Data_finTag.RoleName = ""
                    cashflow_BLL.Data_finTag.ElementName = GetStringfromUnknown(totalL.Cells(2).Value)
                    cashflow_BLL.Data_finTag.FlagN2 = currperiodcnt
                    cashflow_BLL.AddfinTag()

                    ' Attachment rows change only ID and FlagN1, where 1 marks the first
                    ' attachment and 2 the second. All other fields keep the previous-year row's
                    ' values.
                    If OneCashFlowAttachmentId1 > 0 Then
                        cashflow_BLL.Data_finTag.ID = OneCashFlowAttachmentId1
                        cashflow_BLL.Data_finTag.FlagN1 = 1
                        cashflow_BLL.AddfinTag()
                    End If
                    If OneCashFlowAttachmentId2 > 0 Then
                        cashflow_BLL.Data_finTag.ID = OneCashFlowAttachmentId2
                        cashflow_BLL.Data_finTag.FlagN1 = 2
                        cashflow_BLL.AddfinTag()
                    End If


                    Dim oB_BLL As New W23ACBLL.XBRL.StatementofAccountsValidation.StatementofAccountsValidationByBoardMeeting_BLL
                    ' The board-meeting validation record is updated only when its node exists.
                    ' The board pair is converted to text with GetStringfromDouble before it is
                    ' stored.
                    If (Not boardmeetingcashTreeNode Is Nothing) Then


                        oB_BLL.Data_soav.CashAndCashEquivalntsAtEndOfYear = GetStringfromDouble(boardmeetingpreviousyear)
                        oB_BLL.Data_soav.CashAndCashEquivalntsAtEndOfYear = GetStringfromDouble(boardmeetingcurrentyear)
                        oB_BLL.UpdatestmtofAccountsValidation()

                    End If

                    Dim oCM_BLL As New W23ACBLL.XBRL.StatementofAccountsValidation.StatementofAccountsValidationByAuditCommittee_BLL
                    ' The audit committee validation record is updated only when its node exists.
                    ' The audit pair holds just the other end-of-period balances.
                    If (Not auditCashTreeNode Is Nothing) Then

                        oCM_BLL.Data_soav.CashAndCashEquivalntsAtEndOfYear = GetStringfromDouble(auditpreviousyear)
                        oCM_BLL.Data_soav.CashAndCashEquivalntsAtEndOfYear = GetStringfromDouble(auditcurrentyear)
                        oCM_BLL.UpdatestmtofAccountsValidation()

                    End If


                End If
            End If


            'Add


            Dim ErrObjCF As BrasatiaException.BrasatiaException = BrasatiaException.BrasatiaException.getNewObject()
            ' A True result rebinds the cash flow grid. Otherwise the cursor is restored,
            ' DatabaseError is shown, and the handler exits before clearing its references.
            If cashflow_BLL.Insert(ErrObjCF, objWebUtil.ConnString) = True Then
                BindData_CashFlow()
            Else
                Me.Cursor = Cursors.Default
                System.Windows.Forms.MessageBox.Show(ErrObjCF.DatabaseError, MsgTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            cashflow_BLL = Nothing
            ErrObjCF = Nothing

        End If
    End Sub

    ''' <summary>
    ''' Sets the equity-and-liabilities total of the balance sheet from TotalLiabilitiesMember and
    ''' queues it, with its attachments, on one FinancialTag_BLL. It updates the board-meeting and
    ''' audit committee validation records from the same figures. It always queues
    ''' ShareApplicationMoneyPendingAllotmentMember when that row exists, then inserts and rebinds.
    ''' </summary>
    Private Sub btnbtnBalanceSheet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_balanceSheetInsert.Click
        ''Add ltd
        Dim Balancesheet_BLL As New W23ACBLL.FinancialTag_BLL()
        ' Both ids start at 0, and an id that is not raised above 0 by the lookup adds no
        ' attachment row.
        Dim BalanceSheetAttachmentId1 As Integer = 0
        Dim BalanceSheetAttachmentId2 As Integer = 0
      
        Me.Cursor = Cursors.WaitCursor
        Dim mcabalanceTreeNode As AdvancedDataGridView.TreeGridNode
        Dim boardmeetingbalanceTreeNode As AdvancedDataGridView.TreeGridNode
        Dim auditbalanceTreeNode As AdvancedDataGridView.TreeGridNode
        Dim ceobalanceTreeNode As AdvancedDataGridView.TreeGridNode
        Dim balance As String = "BalanceSheetMember"
        ' The key is a non-empty literal, so this block always runs.
        If balance.Trim.Length > 0 Then
            ' Attachments are looked up under the same key that locates the balance sheet node.
            GetAttachmentId(balance, BalanceSheetAttachmentId1, BalanceSheetAttachmentId2)
            mcabalanceTreeNode = GetNode(balance)
            boardmeetingbalanceTreeNode = GetNode("StatementofAccountsValidationByBoardMeeting")
            auditbalanceTreeNode = GetNode("StatementofAccountsValidationByAuditCommittee")
            ceobalanceTreeNode = GetNode("StatementofAccountsValidationByCEO")

            ' The total and both validation updates depend on BalanceSheetMember being present in
            ' the grid.
            If (Not mcabalanceTreeNode Is Nothing) Then
                Dim currentyear As Double = 0.0
                Dim previousyear As Double = 0.0
                Dim boardmeetingcurrentyear As Double = 0.0
                Dim boardmeetingpreviousyear As Double = 0.0
                Dim auditcurrentyear As Double = 0.0
                Dim auditpreviousyear As Double = 0.0
                Dim ceocurrentyear As Double = 0.0
                Dim ceopreviousyear As Double = 0.0

                Dim totalas_wf_TreeNode As AdvancedDataGridView.TreeGridNode
                totalas_wf_TreeNode = GetNode("TotalLiabilitiesMember")
                If Not totalas_wf_TreeNode Is Nothing Then
                    ' TotalLiabilitiesMember is the only source of the total, copied into the
                    ' main, board and audit pairs. Example: 5000 / 4200 becomes the figure for all
                    ' three. If the row is absent, every pair stays 0, and 0 / 0 is what gets
                    ' written and queued.
                    currentyear = GetReqDoubleValue(totalas_wf_TreeNode.Cells(3).Value)
                    previousyear = GetReqDoubleValue(totalas_wf_TreeNode.Cells(4).Value)

                    boardmeetingcurrentyear = GetReqDoubleValue(totalas_wf_TreeNode.Cells(3).Value)
                    boardmeetingpreviousyear = GetReqDoubleValue(totalas_wf_TreeNode.Cells(4).Value)

                    auditcurrentyear = GetReqDoubleValue(totalas_wf_TreeNode.Cells(3).Value)
                    auditpreviousyear = GetReqDoubleValue(totalas_wf_TreeNode.Cells(4).Value)

                End If

                Dim total_TreeNode As AdvancedDataGridView.TreeGridNode
                Dim row As AdvancedDataGridView.TreeGridNode
                Dim columnResolution As AdvancedDataGridView.TreeGridColumn


                Dim lyear As Integer = GetSeleComboBoxColIndex(dgv_CurrentPeriod.Columns)
                columnResolution = GetSeleComboBoxCol(lyear)
                total_TreeNode = GetNode("EquityAndLiabilitiesAbstract")
                ' The abstract row receives the total. Without it, nothing from this block is
                ' queued or sent to the validation records.
                If Not total_TreeNode Is Nothing Then

                    ' The cells are written first, so the Amount copied on the next lines is the
                    ' formatted text shown in the grid.
                    total_TreeNode.Cells(3).Value = GetStringfromDouble(currentyear)
                    total_TreeNode.Cells(4).Value = GetStringfromDouble(previousyear)

                    '''''Start ADD

                    Balancesheet_BLL.Data_finTag.ID = total_TreeNode.Cells(1).Value
                    ' The current-year row uses the column 3 amount with Fyear_cyr; the
                    ' previous-year row below uses column 4 with Fyear_pyr and also sets FlagN2.
                    Balancesheet_BLL.Data_finTag.Amount = total_TreeNode.Cells(3).Value
                    Balancesheet_BLL.Data_finTag.FYear = Fyear_cyr
                    Balancesheet_BLL.Data_finTag.ParentElementName = ""
                    Balancesheet_BLL.Data_finTag.AccountName = ""
                    Balancesheet_BLL.Data_finTag.RoleName = ""
                    Balancesheet_BLL.Data_finTag.ElementName = GetStringfromUnknown(total_TreeNode.Cells(2).Value)
                    Balancesheet_BLL.AddfinTag()

                    ' Data_finTag is reused, so every field is reassigned here except FlagN1,
                    ' which keeps whatever an earlier call in this handler left.
                    Balancesheet_BLL.Data_finTag.ID = total_TreeNode.Cells(1).Value
                    Balancesheet_BLL.Data_finTag.Amount = total_TreeNode.Cells(4).Value
                    Balancesheet_BLL.Data_finTag.FYear = Fyear_pyr
                    Balancesheet_BLL.Data_finTag.ParentElementName = ""
                    Balancesheet_BLL.Data_finTag.AccountName = ""
                    Balancesheet_BLL.Data_finTag.RoleName = ""
                    Balancesheet_BLL.Data_finTag.ElementName = GetStringfromUnknown(total_TreeNode.Cells(2).Value)
                    Balancesheet_BLL.Data_finTag.FlagN2 = currperiodcnt
                    Balancesheet_BLL.AddfinTag()

                    ' Attachment rows assign only ID and FlagN1, where 1 marks the first
                    ' attachment and 2 the second, inheriting all other fields from the
                    ' previous-year row.
                    If BalanceSheetAttachmentId1 > 0 Then
                        Balancesheet_BLL.Data_finTag.ID = BalanceSheetAttachmentId1
                        Balancesheet_BLL.Data_finTag.FlagN1 = 1
                        Balancesheet_BLL.AddfinTag()
                    End If
                    If BalanceSheetAttachmentId2 > 0 Then
                        Balancesheet_BLL.Data_finTag.ID = BalanceSheetAttachmentId2
                        Balancesheet_BLL.Data_finTag.FlagN1 = 2
                        Balancesheet_BLL.AddfinTag()
                    End If

                    Dim oB_BLL As New W23ACBLL.XBRL.StatementofAccountsValidation.StatementofAccountsValidationByBoardMeeting_BLL
                    ' The board-meeting validation record is updated only when its node exists.
                    ' Its figures come entirely from TotalLiabilitiesMember.
                    If (Not boardmeetingbalanceTreeNode Is Nothing) Then

                        oB_BLL.Data_soav.TotalEquityAndLiabilities = GetStringfromDouble(boardmeetingpreviousyear)
                        oB_BLL.Data_soav.TotalEquityAndLiabilities = GetStringfromDouble(boardmeetingcurrentyear)
                        oB_BLL.UpdatestmtofAccountsValidation()
                    End If

                    Dim oCM_BLL As New W23ACBLL.XBRL.StatementofAccountsValidation.StatementofAccountsValidationByAuditCommittee_BLL
                    ' The audit committee validation record is updated only when its node exists,
                    ' with the same figures as the board-meeting record.
                    If Not auditbalanceTreeNode Is Nothing Then


                        oCM_BLL.Data_soav.TotalEquityAndLiabilities = GetStringfromDouble(auditpreviousyear)
                        oCM_BLL.Data_soav.TotalEquityAndLiabilities = GetStringfromDouble(auditcurrentyear)
                        oCM_BLL.UpdatestmtofAccountsValidation()
                    End If

                    '''''End Add
                End If
            End If

            ' This block sits outside the BalanceSheetMember check, so this row is queued even
            ' when the balance sheet node is absent.
            Dim nandn_TreeNode As AdvancedDataGridView.TreeGridNode
            nandn_TreeNode = GetNode("ShareApplicationMoneyPendingAllotmentMember")
            If Not nandn_TreeNode Is Nothing Then
                ' Each amount is passed through GetReqDoubleValue and then GetStringfromDouble, so
                ' the cell and the Amount copied from it share the totals' number format.
                nandn_TreeNode.Cells(3).Value = GetStringfromDouble(GetReqDoubleValue(nandn_TreeNode.Cells(3).Value))
                nandn_TreeNode.Cells(4).Value = GetStringfromDouble(GetReqDoubleValue(nandn_TreeNode.Cells(4).Value))

                ' The current-year row takes its amount from column 3 and uses Fyear_cyr.
                Balancesheet_BLL.Data_finTag.ID = nandn_TreeNode.Cells(1).Value
                Balancesheet_BLL.Data_finTag.Amount = nandn_TreeNode.Cells(3).Value
                Balancesheet_BLL.Data_finTag.FYear = Fyear_cyr
                Balancesheet_BLL.Data_finTag.ParentElementName = ""
                Balancesheet_BLL.Data_finTag.AccountName = ""
                Balancesheet_BLL.Data_finTag.RoleName = ""
                Balancesheet_BLL.Data_finTag.ElementName = GetStringfromUnknown(nandn_TreeNode.Cells(2).Value)
                Balancesheet_BLL.AddfinTag()

                ' The previous-year row takes its amount from column 4, uses Fyear_pyr and sets
                ' FlagN2 from currperiodcnt.
                Balancesheet_BLL.Data_finTag.ID = nandn_TreeNode.Cells(1).Value
                Balancesheet_BLL.Data_finTag.Amount = nandn_TreeNode.Cells(4).Value
                Balancesheet_BLL.Data_finTag.FYear = Fyear_pyr
                Balancesheet_BLL.Data_finTag.ParentElementName = ""
                Balancesheet_BLL.Data_finTag.AccountName = ""
                Balancesheet_BLL.Data_finTag.RoleName = ""
                Balancesheet_BLL.Data_finTag.ElementName = GetStringfromUnknown(nandn_TreeNode.Cells(2).Value)
                Balancesheet_BLL.Data_finTag.FlagN2 = currperiodcnt
                Balancesheet_BLL.AddfinTag()

                ' The attachment ids found for BalanceSheetMember are queued again here, after
                ' this row.
                If BalanceSheetAttachmentId1 > 0 Then
                    Balancesheet_BLL.Data_finTag.ID = BalanceSheetAttachmentId1
                    Balancesheet_BLL.Data_finTag.FlagN1 = 1
                    Balancesheet_BLL.AddfinTag()
                End If
                If BalanceSheetAttachmentId2 > 0 Then
                    Balancesheet_BLL.Data_finTag.ID = BalanceSheetAttachmentId2
                    Balancesheet_BLL.Data_finTag.FlagN1 = 2
                    Balancesheet_BLL.AddfinTag()
                End If
            End If
        End If
        ' One Insert commits every row queued in this handler. On success the balance sheet grid
        ' is rebound.
        Dim ErrObjBS As BrasatiaException.BrasatiaException = BrasatiaException.BrasatiaException.getNewObject()
        If Balancesheet_BLL.Insert(ErrObjBS, objWebUtil.ConnString) = True Then
            BindData_BalanceSheet()
        Else
            Me.Cursor = Cursors.Default
            ' On failure, the cursor is restored and the database error text is shown under
            ' MsgTitle. The handler then exits before releasing its references.
            System.Windows.Forms.MessageBox.Show(ErrObjBS.DatabaseError, MsgTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        Balancesheet_BLL = Nothing
        ErrObjBS = Nothing

    End Sub


End Class
