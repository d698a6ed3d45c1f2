Imports System.Data
Partial Public Class Frm_Share_Capital
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the share-capital and equity-change text boxes from the "FS" table of the dataset in
    ''' dsTableFS whenever tbxReload's text changes. Each value is looked up with a key made by
    ''' joining a row control's Tag to a column control's Tag. The column controls are
    ''' tbxincreasereduce, tbxend, tbxpreviousquarterend and tbxAfter, and each result goes into the
    ''' named target box. Is_AC_Complete_Base_on_Version picks between SetTextValueToTextBox and
    ''' SeTXTVToTextbox, and the two branches key the first capital rows differently. Only the
    ''' SeTXTVToTextbox branch then totals three columns by reading back the boxes it has just
    ''' filled, so dsTableFS must be set before tbxReload's text changes, or nothing is filled.
    ''' </summary>
    Dim dsTableFS As DataSet

#Region "Assign data to textBox"
    ''' <summary>
    ''' Because it handles tbxReload.TextChanged, any code that changes tbxReload's text triggers a
    ''' full refill of every field listed below.
    ''' </summary>
    Private Sub AssignDataToTextbox() Handles tbxReload.TextChanged
        'Load data to textBox
        If dsTableFS IsNot Nothing Then
            ' With no dataset or no table named "FS", the method returns without touching any box,
            ' so every field keeps the text it showed before.
            If dsTableFS.Tables("FS") IsNot Nothing Then
                ' The version check decides both the lookup helper and the key layout. Both
                ' branches fill the same boxes, except the sum boxes, which only the Else branch
                ' writes.
                If Is_AC_Complete_Base_on_Version() = True Then
                    ' In this layout the four paid-up-capital row Tags (Share, Value, Premium,
                    ' Total), each joined to the tbxincreasereduce Tag, fill the first four change
                    ' boxes in order. Every Tag read in this method must be non-Nothing, since
                    ' Tag.ToString on Nothing throws NullReferenceException and stops the fill
                    ' partway, leaving later boxes unchanged.
                    SetTextValueToTextBox(tbxRegisterdPaidUpCapital_Share.Tag.ToString & tbxincreasereduce.Tag.ToString, tbxPaidUpCapital_Value)
                    SetTextValueToTextBox(tbxRegisterdPaidUpCapital_Value.Tag.ToString & tbxincreasereduce.Tag.ToString, tbxTreasuryShare_Value)
                    SetTextValueToTextBox(tbxRegisterdPaidUpCapital_Premium.Tag.ToString & tbxincreasereduce.Tag.ToString, tbxShareRedeemableConvertible_Value)
                    SetTextValueToTextBox(tbxRegisterdPaidUpCapital_Total.Tag.ToString & tbxincreasereduce.Tag.ToString, tbxOtherParticipation_Value)

                    ' Here and on the tbxEndQuarter_Value line the row Tag is used alone, with no
                    ' column suffix, so these keys differ from the joined keys built from the same
                    ' rows.
                    SetTextValueToTextBox(tbxDifferenceShareMore.Tag.ToString, tbxExtendOfParticipation_Value)
                    SetTextValueToTextBox(tbxDifferenceShareMore.Tag.ToString & tbxincreasereduce.Tag.ToString, tbxExtendOfParticipation_Share)

                    SetTextValueToTextBox(tbx_RevaluationSurplusGains_share.Tag.ToString & tbxincreasereduce.Tag.ToString, tbx_RevaluationSurplusGains_value)

                    SetTextValueToTextBox(tbxCurrencyDifference.Tag.ToString & tbxincreasereduce.Tag.ToString, tbxCurrencyDifference_Value)
                    SetTextValueToTextBox(tbxOtherInternalBudget.Tag.ToString & tbxincreasereduce.Tag.ToString, tbxOtherInternalBudget_Value)
                    SetTextValueToTextBox(tbxProfitCurrentYearUnallocated.Tag.ToString & tbxincreasereduce.Tag.ToString, tbxProfitCurrentYearUnallocated_Value)
                    SetTextValueToTextBox(tbxProfitPreviousYearUnallocated.Tag.ToString & tbxincreasereduce.Tag.ToString, tbxProfitPreviousYearUnallocated_Value)

                    SetTextValueToTextBox(tbxProfitPreviousYearUnallocated.Tag.ToString, tbxEndQuarter_Value)

                    ' For the tbxend column, ten row Tags joined to the tbxend Tag fill the
                    ' period-end boxes, one box per row.
                    SetTextValueToTextBox(tbxRegisterdPaidUpCapital_Share.Tag.ToString & tbxend.Tag.ToString, tbxeQuarterEnd_Share)
                    SetTextValueToTextBox(tbxRegisterdPaidUpCapital_Value.Tag.ToString & tbxend.Tag.ToString, tbxeQuarterEnd_value)
                    SetTextValueToTextBox(tbxRegisterdPaidUpCapital_Premium.Tag.ToString & tbxend.Tag.ToString, tbxeQuarterEnd_Premium)
                    SetTextValueToTextBox(tbxRegisterdPaidUpCapital_Total.Tag.ToString & tbxend.Tag.ToString, tbxeQuarterEnd_Total)
                    SetTextValueToTextBox(tbxDifferenceShareMore.Tag.ToString & tbxend.Tag.ToString, tbxeQuarterEnd_ExtendOfParticipation)
                    SetTextValueToTextBox(tbx_RevaluationSurplusGains_share.Tag.ToString & tbxend.Tag.ToString, tbx_eQuarterEnd_RevaluationSurplusGains_value)
                    SetTextValueToTextBox(tbxCurrencyDifference.Tag.ToString & tbxend.Tag.ToString, tbxeQuarterEnd_CurrencyDifference)
                    SetTextValueToTextBox(tbxOtherInternalBudget.Tag.ToString & tbxend.Tag.ToString, tbxeQuarterEnd_OtherInternalBudget)
                    SetTextValueToTextBox(tbxProfitCurrentYearUnallocated.Tag.ToString & tbxend.Tag.ToString, tbxeQuarterEnd_SecretProfit)
                    SetTextValueToTextBox(tbxProfitPreviousYearUnallocated.Tag.ToString & tbxend.Tag.ToString, tbxeQuarterEnd_)

                    ' The same ten rows, keyed with the tbxpreviousquarterend Tag, fill the
                    ' previous-quarter-end boxes.
                    SetTextValueToTextBox(tbxRegisterdPaidUpCapital_Share.Tag.ToString & tbxpreviousquarterend.Tag.ToString, tbxpreviousquarterend_Share)
                    SetTextValueToTextBox(tbxRegisterdPaidUpCapital_Value.Tag.ToString & tbxpreviousquarterend.Tag.ToString, tbxpreviousquarterend_value)
                    SetTextValueToTextBox(tbxRegisterdPaidUpCapital_Premium.Tag.ToString & tbxpreviousquarterend.Tag.ToString, tbxpreviousquarterend_Premium)
                    SetTextValueToTextBox(tbxRegisterdPaidUpCapital_Total.Tag.ToString & tbxpreviousquarterend.Tag.ToString, tbxpreviousquarterend_Total)
                    SetTextValueToTextBox(tbxDifferenceShareMore.Tag.ToString & tbxpreviousquarterend.Tag.ToString, tbxpreviousquarterend_ExtendOfParticipation)
                    SetTextValueToTextBox(tbx_RevaluationSurplusGains_share.Tag.ToString & tbxpreviousquarterend.Tag.ToString, tbx_pre_RevaluationSurplusGains_value)
                    SetTextValueToTextBox(tbxCurrencyDifference.Tag.ToString & tbxpreviousquarterend.Tag.ToString, tbxpreviousquarterend_CurrencyDifference)
                    SetTextValueToTextBox(tbxOtherInternalBudget.Tag.ToString & tbxpreviousquarterend.Tag.ToString, tbxpreviousquarterend_OtherInternalBudget)
                    SetTextValueToTextBox(tbxProfitCurrentYearUnallocated.Tag.ToString & tbxpreviousquarterend.Tag.ToString, tbxpreviousquarterend_SecretProfi)
                    SetTextValueToTextBox(tbxProfitPreviousYearUnallocated.Tag.ToString & tbxpreviousquarterend.Tag.ToString, tbxpreviousquarterend_)

                    ' The tbxAfter column has nine rows, with no key built from
                    ' tbxRegisterdPaidUpCapital_Share, and they come in a different order from the
                    ' other columns. The order does not affect the result, since each call writes
                    ' only its own box.
                    SetTextValueToTextBox(tbx_RevaluationSurplusGains_share.Tag.ToString & tbxAfter.Tag.ToString, tbx_After_RevaluationSurplusGains_value)
                    SetTextValueToTextBox(tbxCurrencyDifference.Tag.ToString & tbxAfter.Tag.ToString, tbxAfter_CurrencyDifference)
                    SetTextValueToTextBox(tbxOtherInternalBudget.Tag.ToString & tbxAfter.Tag.ToString, tbxAfter_OtherInternalBudget)
                    SetTextValueToTextBox(tbxProfitCurrentYearUnallocated.Tag.ToString & tbxAfter.Tag.ToString, tbxAfter_SecretProfit)
                    SetTextValueToTextBox(tbxProfitPreviousYearUnallocated.Tag.ToString & tbxAfter.Tag.ToString, tbxAfter_PreviousProfit)
                    SetTextValueToTextBox(tbxRegisterdPaidUpCapital_Value.Tag.ToString & tbxAfter.Tag.ToString, tbxAfter_value)
                    SetTextValueToTextBox(tbxRegisterdPaidUpCapital_Premium.Tag.ToString & tbxAfter.Tag.ToString, tbxAfter_Premium)
                    SetTextValueToTextBox(tbxRegisterdPaidUpCapital_Total.Tag.ToString & tbxAfter.Tag.ToString, tbxAfter_Total)
                    SetTextValueToTextBox(tbxDifferenceShareMore.Tag.ToString & tbxAfter.Tag.ToString, tbxAfter_ExtendOfParticipation)
                Else
                    ' In the other layout the first three change boxes are keyed from the single
                    ' tbxPaidUpCapital Tag, joined in turn to the tbxincreasereduce, tbxend and
                    ' tbxpreviousquarterend Tags, rather than from the separate Share, Value and
                    ' Premium rows.
                    SeTXTVToTextbox(tbxPaidUpCapital.Tag.ToString & tbxincreasereduce.Tag.ToString, tbxPaidUpCapital_Value)
                    SeTXTVToTextbox(tbxPaidUpCapital.Tag.ToString & tbxend.Tag.ToString, tbxTreasuryShare_Value)
                    SeTXTVToTextbox(tbxPaidUpCapital.Tag.ToString & tbxpreviousquarterend.Tag.ToString, tbxShareRedeemableConvertible_Value)
                    ' From here on the keys and target boxes match the first branch line for line,
                    ' and only the helper differs.
                    SeTXTVToTextbox(tbxRegisterdPaidUpCapital_Total.Tag.ToString & tbxincreasereduce.Tag.ToString, tbxOtherParticipation_Value)
                    SeTXTVToTextbox(tbxDifferenceShareMore.Tag.ToString, tbxExtendOfParticipation_Value)
                    SeTXTVToTextbox(tbxDifferenceShareMore.Tag.ToString & tbxincreasereduce.Tag.ToString, tbxExtendOfParticipation_Share)
                    SeTXTVToTextbox(tbx_RevaluationSurplusGains_share.Tag.ToString & tbxincreasereduce.Tag.ToString, tbx_RevaluationSurplusGains_value)
                    SeTXTVToTextbox(tbxCurrencyDifference.Tag.ToString & tbxincreasereduce.Tag.ToString, tbxCurrencyDifference_Value)
                    SeTXTVToTextbox(tbxOtherInternalBudget.Tag.ToString & tbxincreasereduce.Tag.ToString, tbxOtherInternalBudget_Value)
                    SeTXTVToTextbox(tbxProfitCurrentYearUnallocated.Tag.ToString & tbxincreasereduce.Tag.ToString, tbxProfitCurrentYearUnallocated_Value)
                    SeTXTVToTextbox(tbxProfitPreviousYearUnallocated.Tag.ToString & tbxincreasereduce.Tag.ToString, tbxProfitPreviousYearUnallocated_Value)
                    SeTXTVToTextbox(tbxProfitPreviousYearUnallocated.Tag.ToString, tbxEndQuarter_Value)

                    ' The period-end, previous-quarter-end and tbxAfter boxes are filled before
                    ' the totals at the end, which read them back.
                    SeTXTVToTextbox(tbxRegisterdPaidUpCapital_Share.Tag.ToString & tbxend.Tag.ToString, tbxeQuarterEnd_Share)
                    SeTXTVToTextbox(tbxRegisterdPaidUpCapital_Value.Tag.ToString & tbxend.Tag.ToString, tbxeQuarterEnd_value)
                    SeTXTVToTextbox(tbxRegisterdPaidUpCapital_Premium.Tag.ToString & tbxend.Tag.ToString, tbxeQuarterEnd_Premium)
                    SeTXTVToTextbox(tbxRegisterdPaidUpCapital_Total.Tag.ToString & tbxend.Tag.ToString, tbxeQuarterEnd_Total)
                    SeTXTVToTextbox(tbxDifferenceShareMore.Tag.ToString & tbxend.Tag.ToString, tbxeQuarterEnd_ExtendOfParticipation)
                    SeTXTVToTextbox(tbx_RevaluationSurplusGains_share.Tag.ToString & tbxend.Tag.ToString, tbx_eQuarterEnd_RevaluationSurplusGains_value)
                    SeTXTVToTextbox(tbxCurrencyDifference.Tag.ToString & tbxend.Tag.ToString, tbxeQuarterEnd_CurrencyDifference)
                    SeTXTVToTextbox(tbxOtherInternalBudget.Tag.ToString & tbxend.Tag.ToString, tbxeQuarterEnd_OtherInternalBudget)
                    SeTXTVToTextbox(tbxProfitCurrentYearUnallocated.Tag.ToString & tbxend.Tag.ToString, tbxeQuarterEnd_SecretProfit)
                    SeTXTVToTextbox(tbxProfitPreviousYearUnallocated.Tag.ToString & tbxend.Tag.ToString, tbxeQuarterEnd_)

                    SeTXTVToTextbox(tbxRegisterdPaidUpCapital_Share.Tag.ToString & tbxpreviousquarterend.Tag.ToString, tbxpreviousquarterend_Share)
                    SeTXTVToTextbox(tbxRegisterdPaidUpCapital_Value.Tag.ToString & tbxpreviousquarterend.Tag.ToString, tbxpreviousquarterend_value)
                    SeTXTVToTextbox(tbxRegisterdPaidUpCapital_Premium.Tag.ToString & tbxpreviousquarterend.Tag.ToString, tbxpreviousquarterend_Premium)
                    SeTXTVToTextbox(tbxRegisterdPaidUpCapital_Total.Tag.ToString & tbxpreviousquarterend.Tag.ToString, tbxpreviousquarterend_Total)
                    SeTXTVToTextbox(tbxDifferenceShareMore.Tag.ToString & tbxpreviousquarterend.Tag.ToString, tbxpreviousquarterend_ExtendOfParticipation)
                    SeTXTVToTextbox(tbx_RevaluationSurplusGains_share.Tag.ToString & tbxpreviousquarterend.Tag.ToString, tbx_pre_RevaluationSurplusGains_value)
                    SeTXTVToTextbox(tbxCurrencyDifference.Tag.ToString & tbxpreviousquarterend.Tag.ToString, tbxpreviousquarterend_CurrencyDifference)
                    SeTXTVToTextbox(tbxOtherInternalBudget.Tag.ToString & tbxpreviousquarterend.Tag.ToString, tbxpreviousquarterend_OtherInternalBudget)
                    SeTXTVToTextbox(tbxProfitCurrentYearUnallocated.Tag.ToString & tbxpreviousquarterend.Tag.ToString, tbxpreviousquarterend_SecretProfi)
                    SeTXTVToTextbox(tbxProfitPreviousYearUnallocated.Tag.ToString & tbxpreviousquarterend.Tag.ToString, tbxpreviousquarterend_)

                    SeTXTVToTextbox(tbx_RevaluationSurplusGains_share.Tag.ToString & tbxAfter.Tag.ToString, tbx_After_RevaluationSurplusGains_value)
                    SeTXTVToTextbox(tbxCurrencyDifference.Tag.ToString & tbxAfter.Tag.ToString, tbxAfter_CurrencyDifference)
                    SeTXTVToTextbox(tbxOtherInternalBudget.Tag.ToString & tbxAfter.Tag.ToString, tbxAfter_OtherInternalBudget)
                    SeTXTVToTextbox(tbxProfitCurrentYearUnallocated.Tag.ToString & tbxAfter.Tag.ToString, tbxAfter_SecretProfit)
                    SeTXTVToTextbox(tbxProfitPreviousYearUnallocated.Tag.ToString & tbxAfter.Tag.ToString, tbxAfter_PreviousProfit)
                    SeTXTVToTextbox(tbxRegisterdPaidUpCapital_Value.Tag.ToString & tbxAfter.Tag.ToString, tbxAfter_value)
                    SeTXTVToTextbox(tbxRegisterdPaidUpCapital_Premium.Tag.ToString & tbxAfter.Tag.ToString, tbxAfter_Premium)
                    SeTXTVToTextbox(tbxRegisterdPaidUpCapital_Total.Tag.ToString & tbxAfter.Tag.ToString, tbxAfter_Total)
                    SeTXTVToTextbox(tbxDifferenceShareMore.Tag.ToString & tbxAfter.Tag.ToString, tbxAfter_ExtendOfParticipation)

                    ' The net change is computed with Val, which reads the leading number of each
                    ' box's text. Val gives 0 for empty or non-numeric text and stops at the first
                    ' character it cannot parse, so "1,500" counts as 1. Four boxes are added and
                    ' four subtracted, for example 100 + 20 + 5 + 0 − (3 + 2 + 10 + 4) = 106.
                    ' tbxTreasuryShare_Value and tbx_RevaluationSurplusGains_value are not part of
                    ' this total. The Double result is converted to text when it is assigned.
                    Me.tbxincreasereduce_Sum.Text = Val(Me.tbxPaidUpCapital_Value.Text) + Val(Me.tbxShareRedeemableConvertible_Value.Text) + Val(Me.tbxOtherParticipation_Value.Text) + Val(Me.tbxExtendOfParticipation_Share.Text) - (Val(Me.tbxCurrencyDifference_Value.Text) + Val(Me.tbxOtherInternalBudget_Value.Text) + Val(Me.tbxProfitCurrentYearUnallocated_Value.Text) + Val(Me.tbxProfitPreviousYearUnallocated_Value.Text))
                    ' The period-end total adds Share, Premium, Total and ExtendOfParticipation
                    ' and subtracts the four reserve and profit boxes. The extra parentheses
                    ' around the middle terms do not change the result. It must run after the
                    ' tbxend fills above, because it reads those boxes, for example 50 + (10 + 60
                    ' + 0) − (1 + 2 + 3 + 4) = 110.
                    Me.tbxeQuarterEnd_Sum.Text = Val(Me.tbxeQuarterEnd_Share.Text) + (Val(Me.tbxeQuarterEnd_Premium.Text) + Val(Me.tbxeQuarterEnd_Total.Text) + Val(Me.tbxeQuarterEnd_ExtendOfParticipation.Text)) - (Val(Me.tbxeQuarterEnd_CurrencyDifference.Text) + Val(Me.tbxeQuarterEnd_OtherInternalBudget.Text) + Val(Me.tbxeQuarterEnd_SecretProfit.Text) + Val(Me.tbxeQuarterEnd_.Text))
                    ' The previous-quarter-end total uses the same terms as the period-end line,
                    ' taken from the tbxpreviousquarterend boxes. No total is computed for the
                    ' tbxAfter column or in the first branch, so those sum boxes keep their
                    ' earlier text there.
                    Me.tbxpreviousquarterend_Sum.Text = Val(Me.tbxpreviousquarterend_Share.Text) + Val(Me.tbxpreviousquarterend_Premium.Text) + Val(Me.tbxpreviousquarterend_Total.Text) + Val(Me.tbxpreviousquarterend_ExtendOfParticipation.Text) - (Val(Me.tbxpreviousquarterend_CurrencyDifference.Text) + Val(Me.tbxpreviousquarterend_OtherInternalBudget.Text) + Val(Me.tbxpreviousquarterend_SecretProfi.Text) + Val(Me.tbxpreviousquarterend_.Text))
                End If
            End If
        End If

    End Sub
#End Region
End Class
