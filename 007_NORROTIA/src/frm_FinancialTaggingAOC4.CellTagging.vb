Imports W23ACBLL
Imports W23ACEntity
Imports Brasatia.Web.WebUtil23AC

Imports WebWinFormsUI.Docking

Partial Public Class frm_FinancialTaggingAOC4
    Inherits System.Windows.Forms.Form

#Region "Methods"


    ''' <summary>
    ''' Runs when btnTag is clicked. Nothing happens unless IsValidTagCell accepts the current
    ''' tree row together with TreeComponent11's active cell. GetTagAction then picks the
    ''' action: 1 saves a tag and recalculates totals, 2 deletes after confirmation, 3 deletes
    ''' and re-saves with recalculation, and 4 only reopens the context menu.
    ''' </summary>
    Private Sub TagSelectedCell() Handles btnTag.Click
        Try
            If IsValidTagCell(Me.TreeMain1.CurrentNode, TreeComponent11.ActiveCell) Then
                ' Rows drawn with a DimGray fore colour are passed over. The empty Then branch
                ' means no save, delete or menu happens for them. CurrentNode is cast to
                ' DataGridViewRow here, so the tree node type must be one.
                If CType(TreeMain1.CurrentNode, System.Windows.Forms.DataGridViewRow).DefaultCellStyle.ForeColor = Color.DimGray Then
                Else
                    ' Any value other than 1 to 4 matches no Case, so the click does nothing
                    ' further.
                    Select Case GetTagAction()
                        Case 1
                            Me.Cursor = Cursors.WaitCursor
                            Dim mve As Double, mvs As Double, curAmountID As Double, curAmountUSDID As Double

                            ' The amount and foreign-currency amount cells are read before
                            ' FillTagEntity and SaveTagging run. The sum cells are read after.
                            ' Any cell change made by those calls therefore appears in mve and
                            ' mvs but not in curAmountID and curAmountUSDID.
                            curAmountID = FixNumDBNull(TreeMain1.CurrentNode.Cells(COL_ID_AMOUNT).Value, "Double")
                            curAmountUSDID = FixNumDBNull(TreeMain1.CurrentNode.Cells(COL_ID_AMOUNTUSD).Value, "Double")
                            ' A new FinancialTag_BLL is assigned on every tagging action, so
                            ' nothing carries over from an earlier click.
                            objFinancialTagBLL = New FinancialTag_BLL

                            ' The entity is filled from the current row and active cell before
                            ' SaveTagging is called, because the save depends on the fill
                            ' having run first.
                            FillTagEntity(TreeMain1.CurrentNode, TreeComponent11.ActiveCell)
                            ' A failed save leaves the method here, before any parent total or
                            ' view is touched.
                            If SaveTagging() = False Then Me.Cursor = Cursors.Default : Exit Sub

                            ' These sums and the amounts read above are handed to the total
                            ' helpers. For example, an amount cell of 100 and a sum cell of
                            ' 250 give curAmountID 100 and mve 250.
                            mve = FixNumDBNull(TreeMain1.CurrentNode.Cells(COL_ID_SUMCURRENT).Value, "Double")
                            mvs = FixNumDBNull(TreeMain1.CurrentNode.Cells(COL_ID_SUMCURRENTUSD).Value, "Double")

                            ' The chain below is first-match-wins, so each row triggers at
                            ' most one kind of total update. For example, a row whose
                            ' total-group cell is in lstTotalGroups goes to UpdateGroupTotal
                            ' even if its deposit columns also match. Each cell is passed
                            ' through FixNullDBNull and trimmed before it is compared.
                            If lstTotalGroups.Contains(FixNullDBNull(TreeMain1.CurrentNode.Cells(COL_ID_TOTALGROUP).Value).Trim) Then
                                ' Group totals and sub-group totals receive both the sums and
                                ' the pre-save amounts. Most of the deposit and investment
                                ' helpers below receive only the sums.
                                UpdateGroupTotal(TreeMain1.CurrentNode.Parent, mve, mvs, curAmountID, curAmountUSDID)
                            ElseIf lstSkipGroups.Contains(FixNullDBNull(TreeMain1.CurrentNode.Cells(COL_ID_SKIPGROUP).Value).Trim) Then
                                ' Rows in a skip group get no total update at all. Control
                                ' jumps straight to the refresh at lanjut.
                                GoTo lanjut
                            ElseIf lstSubTotalGroups.Contains(FixNullDBNull(TreeMain1.CurrentNode.Cells(COL_ID_SUBTOTALGROUP).Value).Trim) Then
                                ' Sub-group rows are tested only after the total-group and
                                ' skip-group lists, so membership in either of those lists
                                ' takes precedence.
                                UpdateSubGroupTotal(TreeMain1.CurrentNode.Parent, mve, mvs, curAmountID, curAmountUSDID)

                            ElseIf FixNullDBNull(TreeMain1.CurrentNode.Cells(COL_ID_CURRENTACCOUNT).Value).Trim =
                                FS_DEPOSIT_CURRENT_ACCOUNT Then
                                ' Each deposit-type branch compares one marker column with its
                                ' own constant. The helper it calls works from the row's
                                ' parent node.
                                UpdateCurrentAccountTotal(TreeMain1.CurrentNode.Parent, mve, mvs)

                            ElseIf FixNullDBNull(TreeMain1.CurrentNode.Cells(COL_ID_SAVINGACCOUNT).Value).Trim =
                                  FS_DEPOSIT_SAVING_ACCOUNT Then
                                ' Saving-account rows are tested only when the current-account
                                ' column did not match.
                                UpdateSavingAccountTotal(TreeMain1.CurrentNode.Parent, mve, mvs)
                            ElseIf FixNullDBNull(TreeMain1.CurrentNode.Cells(COL_ID_TIMEDEPOSIT).Value).Trim =
                                FS_DEPOSIT_TIME_DEPOSIT Or
                                 FixNullDBNull(TreeMain1.CurrentNode.Cells(COL_ID_CHECKINGACCOUNT).Value).Trim =
                                FS_DEPOSIT_CHECKING_ACCOUNT Or
                                 FixNullDBNull(TreeMain1.CurrentNode.Cells(COL_ID_OTHERDEPOSIT).Value).Trim =
                                FS_DEPOSIT_OTHER_DEPOSIT Then
                                ' Time deposit, checking account and other deposit share one
                                ' helper. Any one of the three columns matching is enough.
                                UpdateDepositTotal(TreeMain1.CurrentNode.Parent, mve, mvs)
                            ElseIf FixNullDBNull(TreeMain1.CurrentNode.Cells(COL_ID_DEPOSITLIABILITIES).Value).Trim =
                                FS_DEPOSIT_LIABILITIES Or
                                 FixNullDBNull(TreeMain1.CurrentNode.Cells(COL_ID_DEPOSITFROMBANKS).Value).Trim =
                                FS_DEPOSIT_LIABILITIES_DEPOSIT_FROM_BANKS Then

                                ' Deposit liabilities and deposits from banks go to the same
                                ' UpdateDepositTotal as the time, checking and other deposit
                                ' rows above.
                                UpdateDepositTotal(TreeMain1.CurrentNode.Parent, mve, mvs)
                            ElseIf FixNullDBNull(TreeMain1.CurrentNode.Cells(COL_ID_CURRENTACCOUNTOTHERS).Value).Trim =
                                FS_DEPOSIT_CURRENT_ACCOUNT_OTHERS Or
                                 FixNullDBNull(TreeMain1.CurrentNode.Cells(COL_ID_CURRENTACCOUNTOTHERBANKS).Value).Trim =
                                FS_DEPOSIT_CURRENT_ACCOUNT_FROM_OTHER_BANKS Then
                                ' Both current-account-others columns feed
                                ' UpdateOtherBanksTotal with the sums only.
                                UpdateOtherBanksTotal(TreeMain1.CurrentNode.Parent, mve, mvs)
                            ElseIf FixNullDBNull(TreeMain1.CurrentNode.Cells(COL_ID_SUKUKREPONAME).Value).Trim =
                                FS_SUKUK_INVESTMENT_SECURED_WITH_REPO_CONTRACTS_NAME Or
                               FixNullDBNull(TreeMain1.CurrentNode.Cells(COL_ID_SUKUKREPOCODE).Value).Trim =
                                FS_SUKUK_INVESTMENT_SECURED_WITH_REPO_CONTRACTS_CODE Then
                                ' Sukuk rows secured with repo contracts update the
                                ' other-banks total first and then the repo-contract figures
                                ' under the same parent, in that order.
                                UpdateOtherBanksTotal(TreeMain1.CurrentNode.Parent, mve, mvs)
                                UpdateRepoContracts(TreeMain1.CurrentNode.Parent)
                            ElseIf FixNullDBNull(TreeMain1.CurrentNode.Cells(COL_ID_SUKUKINVESTMENT).Value).Trim = FS_SUKUK_INVESTMENT Or
                                FixNullDBNull(TreeMain1.CurrentNode.Cells(COL_ID_SUKUKAFSLIABILITIES).Value).Trim =
                                FS_SUKUK_INVESTMENT_AVAILABLE_FOR_SALE_LIABILITIES Or
                                FixNullDBNull(TreeMain1.CurrentNode.Cells(COL_ID_SUKUKFVLIABILITIES).Value).Trim =
                                FS_SUKUK_INVESTMENT_FAIR_VALUE_LIABILITIES Or
                                FixNullDBNull(TreeMain1.CurrentNode.Cells(COL_ID_SUKUKFVASSETSNAME).Value).Trim =
                                FS_SUKUK_INVESTMENT_FAIR_VALUE_ASSETS_NAME Or
                                FixNullDBNull(TreeMain1.CurrentNode.Cells(COL_ID_SUKUKFVASSETS).Value).Trim =
                                FS_SUKUK_INVESTMENT_FAIR_VALUE_ASSETS Then
                                ' Any one of the five sukuk marker columns matching sends the
                                ' row to UpdateSukukTotal.
                                UpdateSukukTotal(TreeMain1.CurrentNode.Parent, mve, mvs)
                            ElseIf FixNullDBNull(TreeMain1.CurrentNode.Cells(COL_ID_FIXEDINCOMENAME).Value).Trim =
                                FS_FIXED_INCOME_INVESTMENT_NAME_SUB Or
                               FixNullDBNull(TreeMain1.CurrentNode.Cells(COL_ID_FIXEDINCOMEREPO).Value).Trim =
                                FS_FIXED_INCOME_INVESTMENT_WITH_REPO Or
                               FixNullDBNull(TreeMain1.CurrentNode.Cells(COL_ID_SUKUKFVASSETSNAME).Value).Trim =
                                FS_AFS_LIABILTY Or
                               FixNullDBNull(TreeMain1.CurrentNode.Cells(COL_ID_PROFITRATESWAP).Value).Trim =
                                FS_PROFIT_RATE_SWAP_WITH_SELLING_RECEIVED_CONTRACTS Then
                                ' Fixed-income rows, including profit-rate-swap rows with
                                ' selling received contracts, go to UpdateFixedIncomeTotal.
                                UpdateFixedIncomeTotal(TreeMain1.CurrentNode.Parent, mve, mvs)
                            ElseIf FixNullDBNull(TreeMain1.CurrentNode.Cells(COL_ID_FXSWAPNAME).Value).Trim =
                                FS_FX_SWAP_WITH_SELLING_RECEIVED_CONTRACTS_NAME Or
                                FixNullDBNull(TreeMain1.CurrentNode.Cells(COL_ID_PRSFIXEDFLOATINGNAME).Value).Trim =
                                FS_PROFIT_RATE_SWAP_PAY_FIXED_RECEIVE_FLOATING_NAME Or
                               FixNullDBNull(TreeMain1.CurrentNode.Cells(COL_ID_PRSFLOATINGFIXEDNAME).Value).Trim =
                               FS_PROFIT_RATE_SWAP_PAY_FLOATING_RECEIVE_FIXED_NAME Then
                                ' Swap rows pass only the parent node. The sums and amounts
                                ' read above are not used on this path.
                                UpdateSwapContracts(TreeMain1.CurrentNode.Parent)
                            Else
                                ' Rows that match no marker column fall back to
                                ' UpdateParentTotal, which gets the same four values as the
                                ' group updates.
                                UpdateParentTotal(TreeMain1.CurrentNode.Parent, mve, mvs, curAmountID, curAmountUSDID)
                            End If
' Every branch, including the skip-group jump, ends here. The tagged grid and the tag views are
' therefore always reloaded after a successful save.
lanjut:
                            RefreshTaggedGrid()

                            ' Detail tag type reloads five panes in order: names, values,
                            ' contexts, units, then summary. Otherwise intTextboxMode chooses
                            ' the textbox view, with 0 meaning multiple and any other value
                            ' meaning single.
                            If cmb_tagtype.Text = modListTagType.tagtypedetail Then
                                LoadDetailTagNames()
                                LoadDetailTagValues()
                                LoadDetailTagContexts()
                                LoadDetailTagUnits()
                                LoadDetailTagSummary()
                            ElseIf intTextboxMode = 0 Then
                                'multiple textbox
                                LoadMultipleTextboxTags()
                            Else
                                LoadSingleTextboxTags()
                            End If

                            ' Reset only on the path that reaches the end of Case 1.
                            Me.Cursor = Cursors.Default
                        Case 2
                            ' Deletion needs an explicit Yes; any other answer leaves the tag
                            ' and the cursor untouched.
                            Dim dr = MessageBox.Show(MsgYesNoDeleteTagging, FORM_NAME, MessageBoxButtons.YesNo,
                                                     MessageBoxIcon.Warning)
                            If dr = System.Windows.Forms.DialogResult.Yes Then
                                Me.Cursor = Cursors.WaitCursor
                                objFinancialTagBLL = New FinancialTag_BLL
                                ' The delete entity is built from the active cell alone, not
                                ' the current row.
                                FillDeleteTagEntity(TreeComponent11.ActiveCell)
                                ' A new exception object is taken before Insert so that
                                ' DatabaseError shown below belongs to this call only.
                                objException = BrasatiaException.BrasatiaException.getNewObject()
                                ' Insert with EnumMode.Delete performs the removal. Only on
                                ' success is the tagged grid refreshed; no parent total is
                                ' recalculated on this path.
                                If objFinancialTagBLL.Insert(objException, EnumMode.Delete) Then
                                    RefreshTaggedGrid()
                                Else
                                    ' The cursor is reset before the error box so that the
                                    ' dialog is not shown under a wait cursor.
                                    Me.Cursor = Cursors.Default
                                    Dim dr2 = MessageBox.Show(objException.DatabaseError, FORM_NAME, MessageBoxButtons.OK,
                                                              MessageBoxIcon.Error)
                                End If
                                Me.Cursor = Cursors.Default
                                ' On both outcomes the context menu is reopened over TreeMain1
                                ' at the stored intMenuX and intMenuY, so the user returns to
                                ' the menu.
                                ContextMenuStrip2.Show(Me.TreeMain1, intMenuX, intMenuY)
                            End If
                        ' Retagging runs the same confirmation, then fills the delete entity
                        ' and the new tag entity in that order before SaveTagging.
                        Case 3
                            Dim dr = MessageBox.Show(MsgYesNoDeleteTagging, FORM_NAME, MessageBoxButtons.YesNo,
                                                     MessageBoxIcon.Warning)
                            If dr = System.Windows.Forms.DialogResult.Yes Then
                                Me.Cursor = Cursors.WaitCursor
                                objFinancialTagBLL = New FinancialTag_BLL
                                FillDeleteTagEntity(TreeComponent11.ActiveCell)
                                Dim mve As Double, mvs As Double, curAmountID As Double, curAmountUSDID As Double

                                ' As in Case 1, the amounts are captured before FillTagEntity
                                ' and SaveTagging, and the sums are read after them.
                                curAmountID = FixNumDBNull(TreeMain1.CurrentNode.Cells(COL_ID_AMOUNT).Value, "Double")
                                curAmountUSDID = FixNumDBNull(TreeMain1.CurrentNode.Cells(COL_ID_AMOUNTUSD).Value, "Double")
                                FillTagEntity(TreeMain1.CurrentNode, TreeComponent11.ActiveCell)
                                If SaveTagging() = False Then Me.Cursor = Cursors.Default : Exit Sub

                                mve = FixNumDBNull(TreeMain1.CurrentNode.Cells(COL_ID_SUMCURRENT).Value, "Double")
                                mvs = FixNumDBNull(TreeMain1.CurrentNode.Cells(COL_ID_SUMCURRENTUSD).Value, "Double")

                                ' This chain repeats Case 1's branch order exactly, so a
                                ' change to one chain must be mirrored in the other to keep
                                ' add and retag totals consistent.
                                If lstTotalGroups.Contains(FixNullDBNull(TreeMain1.CurrentNode.Cells(COL_ID_TOTALGROUP).Value).Trim) Then
                                    UpdateGroupTotal(TreeMain1.CurrentNode.Parent, mve, mvs, curAmountID, curAmountUSDID)
                                ElseIf lstSkipGroups.Contains(FixNullDBNull(TreeMain1.CurrentNode.Cells(COL_ID_SKIPGROUP).Value).Trim) Then
                                    ' The label has a different name from lanjut because
                                    ' Visual Basic requires labels to be unique within one
                                    ' procedure.
                                    GoTo lanjut2
                                ElseIf lstSubTotalGroups.Contains(FixNullDBNull(TreeMain1.CurrentNode.Cells(COL_ID_SUBTOTALGROUP).Value).Trim) Then
                                    UpdateSubGroupTotal(TreeMain1.CurrentNode.Parent, mve, mvs, curAmountID, curAmountUSDID)
                                ElseIf FixNullDBNull(TreeMain1.CurrentNode.Cells(COL_ID_CURRENTACCOUNT).Value).Trim =
                                    FS_DEPOSIT_CURRENT_ACCOUNT Then
                                    UpdateCurrentAccountTotal(TreeMain1.CurrentNode.Parent, mve, mvs)
                                ElseIf FixNullDBNull(TreeMain1.CurrentNode.Cells(COL_ID_SAVINGACCOUNT).Value).Trim =
                                    FS_DEPOSIT_SAVING_ACCOUNT Then
                                    UpdateSavingAccountTotal(TreeMain1.CurrentNode.Parent, mve, mvs)
                                ElseIf FixNullDBNull(TreeMain1.CurrentNode.Cells(COL_ID_TIMEDEPOSIT).Value).Trim =
                                    FS_DEPOSIT_TIME_DEPOSIT Or
                                     FixNullDBNull(TreeMain1.CurrentNode.Cells(COL_ID_CHECKINGACCOUNT).Value).Trim =
                                    FS_DEPOSIT_CHECKING_ACCOUNT Or
                                     FixNullDBNull(TreeMain1.CurrentNode.Cells(COL_ID_OTHERDEPOSIT).Value).Trim =
                                    FS_DEPOSIT_OTHER_DEPOSIT Then
                                    UpdateDepositTotal(TreeMain1.CurrentNode.Parent, mve, mvs)
                                ElseIf FixNullDBNull(TreeMain1.CurrentNode.Cells(COL_ID_DEPOSITLIABILITIES).Value).Trim =
                                    FS_DEPOSIT_LIABILITIES Or
                                     FixNullDBNull(TreeMain1.CurrentNode.Cells(COL_ID_DEPOSITFROMBANKS).Value).Trim =
                                    FS_DEPOSIT_LIABILITIES_DEPOSIT_FROM_BANKS Then
                                    ' Same helper as the time, checking and other deposit
                                    ' branch, called with the sums only.
                                    UpdateDepositTotal(
                                       TreeMain1.CurrentNode.Parent, mve, mvs)
                                ElseIf FixNullDBNull(TreeMain1.CurrentNode.Cells(COL_ID_CURRENTACCOUNTOTHERS).Value).Trim =
                                    FS_DEPOSIT_CURRENT_ACCOUNT_OTHERS Or
                                     FixNullDBNull(TreeMain1.CurrentNode.Cells(COL_ID_CURRENTACCOUNTOTHERBANKS).Value).Trim =
                                    FS_DEPOSIT_CURRENT_ACCOUNT_FROM_OTHER_BANKS Then
                                    UpdateOtherBanksTotal(TreeMain1.CurrentNode.Parent, mve, mvs)
                                ElseIf FixNullDBNull(TreeMain1.CurrentNode.Cells(COL_ID_SUKUKREPONAME).Value).Trim =
                                    FS_SUKUK_INVESTMENT_SECURED_WITH_REPO_CONTRACTS_NAME Or
                                   FixNullDBNull(TreeMain1.CurrentNode.Cells(COL_ID_SUKUKREPOCODE).Value).Trim =
                                    FS_SUKUK_INVESTMENT_SECURED_WITH_REPO_CONTRACTS_CODE Then
                                    UpdateOtherBanksTotal(TreeMain1.CurrentNode.Parent, mve, mvs)
                                    ' Repo contracts are recalculated after the other-banks
                                    ' total, matching the order used in Case 1.
                                    UpdateRepoContracts(TreeMain1.CurrentNode.Parent)
                                ElseIf FixNullDBNull(TreeMain1.CurrentNode.Cells(COL_ID_SUKUKINVESTMENT).Value).Trim = FS_SUKUK_INVESTMENT Or
                                    FixNullDBNull(TreeMain1.CurrentNode.Cells(COL_ID_SUKUKAFSLIABILITIES).Value).Trim =
                                    FS_SUKUK_INVESTMENT_AVAILABLE_FOR_SALE_LIABILITIES Or
                                    FixNullDBNull(TreeMain1.CurrentNode.Cells(COL_ID_SUKUKFVLIABILITIES).Value).Trim =
                                    FS_SUKUK_INVESTMENT_FAIR_VALUE_LIABILITIES Or
                                    FixNullDBNull(TreeMain1.CurrentNode.Cells(COL_ID_SUKUKFVASSETSNAME).Value).Trim =
                                    FS_SUKUK_INVESTMENT_FAIR_VALUE_ASSETS_NAME Or
                                    FixNullDBNull(TreeMain1.CurrentNode.Cells(COL_ID_SUKUKFVASSETS).Value).Trim =
                                    FS_SUKUK_INVESTMENT_FAIR_VALUE_ASSETS Then
                                    UpdateSukukTotal(TreeMain1.CurrentNode.Parent, mve, mvs)
                                ElseIf FixNullDBNull(TreeMain1.CurrentNode.Cells(COL_ID_FIXEDINCOMENAME).Value).Trim =
                                    FS_FIXED_INCOME_INVESTMENT_NAME_SUB Or
                                   FixNullDBNull(TreeMain1.CurrentNode.Cells(COL_ID_FIXEDINCOMEREPO).Value).Trim =
                                    FS_FIXED_INCOME_INVESTMENT_WITH_REPO Or
                                   FixNullDBNull(TreeMain1.CurrentNode.Cells(COL_ID_SUKUKFVASSETSNAME).Value).Trim =
                                    FS_AFS_LIABILTY Or
                                   FixNullDBNull(TreeMain1.CurrentNode.Cells(COL_ID_PROFITRATESWAP).Value).Trim =
                                    FS_PROFIT_RATE_SWAP_WITH_SELLING_RECEIVED_CONTRACTS Then
                                    UpdateFixedIncomeTotal(TreeMain1.CurrentNode.Parent, mve, mvs)
                                ElseIf FixNullDBNull(TreeMain1.CurrentNode.Cells(COL_ID_FXSWAPNAME).Value).Trim =
                                    FS_FX_SWAP_WITH_SELLING_RECEIVED_CONTRACTS_NAME Or
                                    FixNullDBNull(TreeMain1.CurrentNode.Cells(COL_ID_PRSFIXEDFLOATINGNAME).Value).Trim =
                                    FS_PROFIT_RATE_SWAP_PAY_FIXED_RECEIVE_FLOATING_NAME Or
                                   FixNullDBNull(TreeMain1.CurrentNode.Cells(COL_ID_PRSFLOATINGFIXEDNAME).Value).Trim =
                                   FS_PROFIT_RATE_SWAP_PAY_FLOATING_RECEIVE_FIXED_NAME Then
                                    ' As in Case 1, swap rows pass only the parent node.
                                    UpdateSwapContracts(TreeMain1.CurrentNode.Parent)
                                Else
                                    UpdateParentTotal(TreeMain1.CurrentNode.Parent, mve, mvs, curAmountID, curAmountUSDID)
                                End If
lanjut2:
                                ' The refresh and view reload match Case 1, so the tag panes
                                ' reflect the retag whatever branch was taken.
                                RefreshTaggedGrid()
                                If cmb_tagtype.Text = modListTagType.tagtypedetail Then
                                    LoadDetailTagNames()
                                    LoadDetailTagValues()
                                    LoadDetailTagContexts()
                                    LoadDetailTagUnits()
                                    LoadDetailTagSummary()
                                ElseIf intTextboxMode = 0 Then
                                    'multiple textbox
                                    LoadMultipleTextboxTags()
                                Else
                                    LoadSingleTextboxTags()
                                End If
                                ' Unlike Case 2, the context menu is not reopened after a
                                ' retag.
                                Me.Cursor = Cursors.Default
                            End If

                        Case 4
                            ' This action only reopens the context menu at the stored
                            ' position. No tag is saved or deleted.
                            ContextMenuStrip2.Show(
                                Me.TreeMain1, intMenuX, intMenuY)
                    End Select
                End If
            End If

        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MessageBox.Show(ex.Message, FORM_NAME, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region

End Class
