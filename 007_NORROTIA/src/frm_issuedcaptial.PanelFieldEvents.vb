Imports W23ACBLL
Imports W23ACEntity
Imports WinFormsUI
Imports System.Drawing.Drawing2D
Imports WebUtilCs.Util
Imports [Global]
Imports WebUtilCs

Partial Public Class frm_issuedcaptial
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Unit flag set from the category combo: 0 for the first entry, 1 for any later entry and -1
    ''' when nothing is selected. It is passed straight to pn_sub_Unit_Populate.
    ''' </summary>
    Dim pc_Unit As Integer
    ''' <summary>
    ''' Data set whose C_TABLE_WP_COMBO_LIST table refills the unit combo; when it or that table is
    ''' Nothing, the combo holds only the placeholder.
    ''' </summary>
    Dim pdt_WPData As Data.DataSet

    ''' <summary>
    ''' Val turns each trimmed text into a number, so blank or non-numeric boxes count as 0.
    ''' </summary>
    Private Sub pn_txt_ControlExtract_leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles pn_txt_ControlExtract.Leave
        ' Example: extract 100, share premium 50, share option 30 and treasury 20 sum to 200. With
        ' a previous-year total of 180 focus is sent back here, with 200 expenditure is zeroed,
        ' and with 250 nothing changes.
        If Val(pn_txt_ControlExtract.Text.Trim) + Val(pn_txt_Option1SharePremiumNotes12.Text.Trim) + Val(pn_txt_ShareOptionNotes34.Text.Trim) + Val(pn_txt_Treasurysharescostreducedfromshareholdersequity.Text.Trim) > Val(pn_txt_ControlTotalPreviousYear.Text.Trim) Then
            pn_txt_ControlExtract.Focus()
        ElseIf Val(pn_txt_ControlExtract.Text.Trim) + Val(pn_txt_Option1SharePremiumNotes12.Text.Trim) + Val(pn_txt_ShareOptionNotes34.Text.Trim) + Val(pn_txt_Treasurysharescostreducedfromshareholdersequity.Text.Trim) = Val(pn_txt_ControlTotalPreviousYear.Text.Trim) Then
            ' Assigning 0 sets the text to "0"; when the parts already reach the total, no amount
            ' is left for expenditure.
            pn_txt_ControlExpenditure.Text = 0
        End If
    End Sub

    Private Sub pn_txt_ControlExpenditure_leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles pn_txt_ControlExpenditure.Leave
        ' Uses the same four parts as the extract check plus expenditure; only the over-total case
        ' is handled, by returning focus without any message.
        If Val(pn_txt_ControlExpenditure.Text.Trim) + Val(pn_txt_ControlExtract.Text.Trim) + Val(pn_txt_Option1SharePremiumNotes12.Text.Trim) + Val(pn_txt_ShareOptionNotes34.Text.Trim) + Val(pn_txt_Treasurysharescostreducedfromshareholdersequity.Text.Trim) > Val(pn_txt_ControlTotalPreviousYear.Text.Trim) Then
            pn_txt_ControlExpenditure.Focus()
        End If
    End Sub

    Private Sub pn_txt_TransferesReserve_leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles pn_txt_TransferesReserve.Leave

        ' Transfers alone above the previous-year balance pull focus back; a value equal to the
        ' balance means the whole balance is transferred.
        If Val(pn_txt_TransferesReserve.Text.Trim) > Val(pn_txt_BalanceasatPreviousYear.Text.Trim) Then
            pn_txt_TransferesReserve.Focus()
        ElseIf Val(pn_txt_TransferesReserve.Text.Trim) = Val(pn_txt_BalanceasatPreviousYear.Text.Trim) Then
            ' Each of these four boxes has a TextChanged handler, so every change here reruns
            ' pn_sub_GetTotal.
            pn_txt_ControlSubscriptions.Text = 0
            pn_txt_Option1SubscriptionsNoOfShares.Text = 0
            pn_txt_ControlPremiumReceived.Text = 0
            pn_txt_Option1PremiumReceivedNoOfShares.Text = 0
        End If
    End Sub

    Private Sub pn_txt_ControlSubscriptions_leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles pn_txt_ControlSubscriptions.Leave

        ' The fields form a chain of transfers, subscriptions, subscription shares, premium and
        ' premium shares. Once the running sum equals the previous-year balance, every later link
        ' is zeroed. Example: balance 500, transfers 300 and subscriptions 200 give 500, so the
        ' three later boxes become 0.
        If Val(pn_txt_TransferesReserve.Text.Trim) + Val(pn_txt_ControlSubscriptions.Text.Trim) = Val(pn_txt_BalanceasatPreviousYear.Text.Trim) Then
            pn_txt_Option1SubscriptionsNoOfShares.Text = 0
            pn_txt_ControlPremiumReceived.Text = 0
            pn_txt_Option1PremiumReceivedNoOfShares.Text = 0

        End If
    End Sub

    Private Sub pn_txt_Option1SubscriptionsNoOfShares_leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles pn_txt_Option1SubscriptionsNoOfShares.Leave
        ' Third link: when transfers, subscriptions and subscription shares total the balance,
        ' only the two premium boxes are cleared.
        If Val(pn_txt_TransferesReserve.Text.Trim) + Val(pn_txt_ControlSubscriptions.Text.Trim) + Val(pn_txt_Option1SubscriptionsNoOfShares.Text.Trim) = Val(pn_txt_BalanceasatPreviousYear.Text.Trim) Then
            pn_txt_ControlPremiumReceived.Text = 0
            pn_txt_Option1PremiumReceivedNoOfShares.Text = 0

        End If
    End Sub

    Private Sub pn_txt_ControlPremiumReceived_leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles pn_txt_ControlPremiumReceived.Leave
        ' Last link: only premium shares remain to be zeroed once the first four fields equal the
        ' balance.
        If Val(pn_txt_TransferesReserve.Text.Trim) + Val(pn_txt_ControlSubscriptions.Text.Trim) + Val(pn_txt_Option1SubscriptionsNoOfShares.Text.Trim) + Val(pn_txt_ControlPremiumReceived.Text.Trim) = Val(pn_txt_BalanceasatPreviousYear.Text.Trim) Then
            pn_txt_Option1PremiumReceivedNoOfShares.Text = 0

        End If
    End Sub

    ''' <summary>
    ''' Recalculation runs on every text change, including changes made by the leave handlers above.
    ''' </summary>
    Private Sub pn_txt_ControlSubscriptions_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles pn_txt_ControlSubscriptions.TextChanged
        pn_sub_GetTotal()
    End Sub

    Private Sub pn_txt_Option1SubscriptionsNoOfShares_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles pn_txt_Option1SubscriptionsNoOfShares.TextChanged
        pn_sub_GetTotal()
    End Sub

    Private Sub pn_txt_ControlPremiumReceived_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles pn_txt_ControlPremiumReceived.TextChanged
        pn_sub_GetTotal()
    End Sub

    Private Sub pn_txt_Option1PremiumReceivedNoOfShares_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles pn_txt_Option1PremiumReceivedNoOfShares.TextChanged
        pn_sub_GetTotal()
    End Sub

    Private Sub pn_txt_Option1PrivatePlacementExpenseNoOfShares_leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles pn_txt_Option1PrivatePlacementExpenseNoOfShares.Leave
        ' Only warns: focus is not moved and no value is changed, so the figures stay as entered.
        If pf_IsSharesTotalExceeded() Then
            MessageBox.Show(clsUserMessage.GetErrorMessage(ResourceKey.CO1_ERR_NO_162, MsgBoxStyle.OkOnly, "", "", ""), _
                                  clsUserMessage.GetTitle(ResourceKey.COMMON_ERR_TITLE), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub

    Private Sub pn_txt_OthersControl_leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles pn_txt_OthersControl.Leave
        If pf_IsSharesTotalExceeded() Then
            Dim _dlgResult As DialogResult = MessageBox.Show(clsUserMessage.GetErrorMessage(ResourceKey.CO1_ERR_NO_162, MsgBoxStyle.OkOnly, "", "", ""), _
                                  clsUserMessage.GetTitle(ResourceKey.COMMON_ERR_TITLE), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub

    ''' <summary>
    ''' Returns True when the four share parts together exceed issued capital; a sum equal to issued
    ''' capital is allowed.
    ''' </summary>
    Private Function pf_IsSharesTotalExceeded() As Boolean
        Dim _dblTotal, _dblSum As Double
        Dim _blnExceeded As Boolean = False
        _dblTotal = 0
        _dblSum = 0
        _dblTotal = Val(pn_txt_ControlIssuedCapital.Text.Trim)
        ' Example: issued capital 1000 with holder shares 600, placement expense 300, placement
        ' shares 50 and others 100 gives 1050, so the result is True. With others at 50 the sum is
        ' 1000 and the result is False.
        _dblSum = Val(pn_txt_Option1HolderNoOfShares.Text.Trim) + Val(pn_txt_ControlPrivatePlacementExpense.Text.Trim)
        _dblSum = _dblSum + Val(pn_txt_Option1PrivatePlacementExpenseNoOfShares.Text.Trim) + Val(pn_txt_OthersControl.Text.Trim)
        If _dblTotal < _dblSum Then
            _blnExceeded = True
        End If
        Return _blnExceeded
    End Function

    Private Sub pn_txt_BalanceasatPreviousYear_leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles pn_txt_BalanceasatPreviousYear.Leave
        Dim _dblShareOption As Double = 0
        ' Both share-option texts pass through pf_ret_WPData before Val, so the values that call
        ' returns are what get compared.
        _dblShareOption = Val(clsRES_02_WPDataCS.pf_ret_WPData(pn_txt_Option1ShareOptionNoOfShares.Text))
        Dim _dblShareOptionNotes As Double = 0
        _dblShareOptionNotes = Val(clsRES_02_WPDataCS.pf_ret_WPData(pn_txt_ShareOptionNotes34.Text))
        ' When the share-option figures match, the whole previous-year balance goes to transfers
        ' and the subscription and premium boxes are zeroed, each firing pn_sub_GetTotal.
        If _dblShareOption = _dblShareOptionNotes Then
            pn_txt_TransferesReserve.Text = pn_txt_BalanceasatPreviousYear.Text
            pn_txt_ControlSubscriptions.Text = 0
            pn_txt_Option1SubscriptionsNoOfShares.Text = 0
            pn_txt_ControlPremiumReceived.Text = 0
            pn_txt_Option1PremiumReceivedNoOfShares.Text = 0
        End If
    End Sub

    Private Sub cmb_TypeCategoriesColumnheader_selectedindexchanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_TypeCategoriesColumnheader.SelectedIndexChanged
        ' SelectedIndex is -1 when no item is chosen, which leads to the third branch.
        If cmb_TypeCategoriesColumnheader.SelectedIndex = 0 Then
            pc_Unit = 0
        ElseIf cmb_TypeCategoriesColumnheader.SelectedIndex > 0 Then
            pc_Unit = 1
        Else
            pc_Unit = -1
        End If
        pn_sub_Unit_Populate(pc_Unit)
    End Sub

    Private Sub pyf()
        ' Both checks read the same combo index, so the matching lock constant decides which rows
        ' refill the unit list. Any other index leaves the list unchanged.
        If cmb_TypeCategoriesColumnheader.SelectedIndex = C_WP_LOCKED_NO Then ''No
            pn_sub_WIPData_Reset(C_WP_LOCKED_NO)

        End If
        If cmb_TypeCategoriesColumnheader.SelectedIndex = C_WP_LOCKED_YES Then '' Yes
            pn_sub_WIPData_Reset(C_WP_LOCKED_YES)
        End If

    End Sub

    Private Sub pn_sub_WIPData_Reset(ByVal _intWP_Locked As Integer)
        ' Items and ItemData are cleared and then filled in the same order, so each display entry
        ' and its data value share an index.
        cmb_Unit.Items.Clear() 'Combo Box is reset
        cmb_Unit.ItemData.Clear() 'Combo Box is reset
        cmb_Unit.Items.Add(clsUserMessage.GetDefaultDropdownMessage(clsUserMessage.ENU_DDL_VALUE.DDL_VAL_SEL))
        ' DBNull pairs with the placeholder text, so index 0 carries no data value.
        cmb_Unit.ItemData.Add(System.DBNull.Value)

        If Not pdt_WPData Is Nothing Then
            If Not pdt_WPData.Tables(C_TABLE_WP_COMBO_LIST) Is Nothing Then
                Dim _drRows As Data.DataRow()
                ' The filter string is C_LOCKED_FLAG with the lock value appended, which keeps
                ' only rows whose lock flag matches.
                _drRows = pdt_WPData.Tables(C_TABLE_WP_COMBO_LIST).Select(C_LOCKED_FLAG & _intWP_Locked)
                Dim _drRow As Data.DataRow
                For _intCntr1 As Integer = 0 To _drRows.Length - 1
                    _drRow = _drRows(_intCntr1)
                    ' Display text comes from the C_WP_COMP_NAME column through pf_ret_WPData, and
                    ' the C_WP_DATA_INDEX value goes to ItemData at the same position.
                    cmb_Unit.Items.Add(clsRES_02_WPDataCS.pf_ret_WPData(_drRow.Item(C_WP_COMP_NAME)))
                    cmb_Unit.ItemData.Add(_drRow.Item(C_WP_DATA_INDEX))
                Next
            End If
        End If
        ' Always resets the selection to the placeholder, even when rows were added, so the user
        ' must choose a unit again.
        cmb_Unit.SelectedIndex = 0 'Selects the first item in combo box

    End Sub
End Class
