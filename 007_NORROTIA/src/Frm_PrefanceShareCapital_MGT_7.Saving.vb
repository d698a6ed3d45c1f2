Imports W23ACEntity
Imports W23ACBLL

Partial Public Class Frm_PrefanceShareCapital_MGT_7
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Financial year copied into the Fyear of every entry that the two A_Handle methods build.
    ''' </summary>
    Private ffg As Integer
    ''' <summary>
    ''' Holds the entry being built. Each A_Handle call points it at a new FormMGT7 before filling
    ''' it in, so entries already added to the list are not changed by later calls.
    ''' </summary>
    Private ffk As FormMGT7

#Region "Add Listener Handle"


    ''' <summary>
    ''' Passes every text box, and the officer radio pair, with a key made by joining the Tag
    ''' strings of its row panel and its column. The joining order differs by section: the 1A rows
    ''' put the column tag first, while the breakup and before/after rows put the panel tag first,
    ''' so swapping the operands would produce a different key.
    ''' </summary>
    Private Sub Handle_SAVE_MGT7()

        ' When the list is Nothing, the Save handler has not built it yet, and returning here also
        ' skips the zeroing of the before/after boxes at the end.
        If alist_FormMGT7 Is Nothing Then 'Check calling 1 Save one time
            Exit Sub
        End If

  
        '________ 1 A. Regarding the Company’s Paid-up Share Capital as at the end of the financial year, and changes therein during the year, please state: ________
        'Authorized capital
        Load_MGT7DataInTextBox(Col_NumberOfShares.Tag.ToString() + Pnl_Authorized_Capital.Tag.ToString(), Txt_1A_CT_NumberOfShares)
        ' Each capital row has three boxes keyed by the same panel tag. The amount box holds the
        ' product that the TextChanged handlers below compute from the other two.
        Load_MGT7DataInTextBox(Col_NominalValuePerShare.Tag.ToString() + Pnl_Authorized_Capital.Tag.ToString(), Txt_1A_CT_NominalValuePerShare)
        Load_MGT7DataInTextBox(Col_AmountPerShare.Tag.ToString() + Pnl_Authorized_Capital.Tag.ToString(), Txt_1A_CT_AmountPerShare)
        'Issued capital
        Load_MGT7DataInTextBox(Col_NumberOfShares.Tag.ToString() + Pnl_Issued_Capital.Tag.ToString(), Txt_1A_IC_NumberOfShares)
        Load_MGT7DataInTextBox(Col_NominalValuePerShare.Tag.ToString() + Pnl_Issued_Capital.Tag.ToString(), Txt_1A_IC_NominalValuePerShare)
        Load_MGT7DataInTextBox(Col_AmountPerShare.Tag.ToString() + Pnl_Issued_Capital.Tag.ToString(), Txt_1A_IC_AmountPerShare)
        'Subscribed capital
        Load_MGT7DataInTextBox(Col_NumberOfShares.Tag.ToString() + Pnl_Subscribed_Capital.Tag.ToString(), Txt_1A_SC_NumberOfShares)
        Load_MGT7DataInTextBox(Col_NominalValuePerShare.Tag.ToString() + Pnl_Subscribed_Capital.Tag.ToString(), Txt_1A_SC_NominalValuePerShare)
        Load_MGT7DataInTextBox(Col_AmountPerShare.Tag.ToString() + Pnl_Subscribed_Capital.Tag.ToString(), Txt_1A_SC_AmountPerShare)
        'Paid-up capital
        Load_MGT7DataInTextBox(Col_NumberOfShares.Tag.ToString() + Pnl_Paidup_Capital.Tag.ToString(), Txt_1A_PC_NumberOfShares)
        Load_MGT7DataInTextBox(Col_NominalValuePerShare.Tag.ToString() + Pnl_Paidup_Capital.Tag.ToString(), Txt_1A_PC_NominalValuePerShare)
        Load_MGT7DataInTextBox(Col_AmountPerShare.Tag.ToString() + Pnl_Paidup_Capital.Tag.ToString(), Txt_1A_PC_AmountPerShare)

        '_____1A.b Increase in Share Capital during the year____
        Load_MGT7DataInTextBox(Col_NumberOfShares.Tag.ToString() + Pnl_Increase_Share_Capital.Tag.ToString(), Txt_1A_IS_NumberOfShares)
        Load_MGT7DataInTextBox(Col_NominalValuePerShare.Tag.ToString() + Pnl_Increase_Share_Capital.Tag.ToString(), Txt_1A_IS_NominalValuePerShare)
        Load_MGT7DataInTextBox(Col_AmountPerShare.Tag.ToString() + Pnl_Increase_Share_Capital.Tag.ToString(), Txt_1A_IS_AmountPerShare)

        'Number of shares
        Load_MGT7DataInTextBox(Pnl_BeginningOfYear.Tag.ToString() + Col_Breakup_NumberOfShares.Tag.ToString(), Txt_BY_NumberOfShares)
        ' In the breakup rows, the INC and DEC boxes are section totals, while INC1 to INC3 and
        ' DEC1 to DEC4 are the individual reasons.
        Load_MGT7DataInTextBox(Pnl_IncreaseDuringYear.Tag.ToString() + Col_Breakup_NumberOfShares.Tag.ToString(), Txt_INC_NumberOfShares)
        Load_MGT7DataInTextBox(Pnl_Increase_Issues.Tag.ToString() + Col_Breakup_NumberOfShares.Tag.ToString(), Txt_INC1_NumberOfShares)
        Load_MGT7DataInTextBox(Pnl_Increase_Reissue.Tag.ToString() + Col_Breakup_NumberOfShares.Tag.ToString(), Txt_INC2_NumberOfShares)
        ' The free-text Specify box is keyed by the Others panel tag alone, so its key differs
        ' from the share-count key on the next line, which adds the column tag.
        Load_MGT7DataInTextBox(Pnl_Increase_Others.Tag.ToString(), Txt_INC3_Specify)
        Load_MGT7DataInTextBox(Pnl_Increase_Others.Tag.ToString() + Col_Breakup_NumberOfShares.Tag.ToString(), Txt_INC3_NumberOfShares)
        Load_MGT7DataInTextBox(Pnl_DecreaseDuringYear.Tag.ToString() + Col_Breakup_NumberOfShares.Tag.ToString(), Txt_DEC_NumberOfShares)
        Load_MGT7DataInTextBox(Pnl_Decrease_Redemption.Tag.ToString() + Col_Breakup_NumberOfShares.Tag.ToString(), Txt_DEC1_NumberOfShares)
        Load_MGT7DataInTextBox(Pnl_Decrease_Forfeited.Tag.ToString() + Col_Breakup_NumberOfShares.Tag.ToString(), Txt_DEC2_NumberOfShares)
        Load_MGT7DataInTextBox(Pnl_Decrease_Reduction.Tag.ToString() + Col_Breakup_NumberOfShares.Tag.ToString(), Txt_DEC3_NumberOfShares)
        Load_MGT7DataInTextBox(Pnl_Decrease_Others.Tag.ToString() + Col_Breakup_NumberOfShares.Tag.ToString(), Txt_DEC4_NumberOfShares)
        Load_MGT7DataInTextBox(Pnl_Decrease_Others.Tag.ToString(), Txt_DEC4_Specify)

        'Total nominal amount
        Load_MGT7DataInTextBox(Pnl_BeginningOfYear.Tag.ToString() + Col_Breakup_TotalNominalAmount.Tag.ToString(), Txt_BY_TotalNominalAmount)
        Load_MGT7DataInTextBox(Pnl_IncreaseDuringYear.Tag.ToString() + Col_Breakup_TotalNominalAmount.Tag.ToString(), Txt_INC_TotalNominalAmount)
        Load_MGT7DataInTextBox(Pnl_Increase_Issues.Tag.ToString() + Col_Breakup_TotalNominalAmount.Tag.ToString(), Txt_INC1_TotalNominalAmount)
        Load_MGT7DataInTextBox(Pnl_Increase_Reissue.Tag.ToString() + Col_Breakup_TotalNominalAmount.Tag.ToString(), Txt_INC2_TotalNominalAmount)
        Load_MGT7DataInTextBox(Pnl_Increase_Others.Tag.ToString() + Col_Breakup_TotalNominalAmount.Tag.ToString(), Txt_INC3_TotalNominalAmount)
        Load_MGT7DataInTextBox(Pnl_DecreaseDuringYear.Tag.ToString() + Col_Breakup_TotalNominalAmount.Tag.ToString(), Txt_DEC_TotalNominalAmount)
        Load_MGT7DataInTextBox(Pnl_Decrease_Redemption.Tag.ToString() + Col_Breakup_TotalNominalAmount.Tag.ToString(), Txt_DEC1_TotalNominalAmount)
        Load_MGT7DataInTextBox(Pnl_Decrease_Forfeited.Tag.ToString() + Col_Breakup_TotalNominalAmount.Tag.ToString(), Txt_DEC2_TotalNominalAmount)
        Load_MGT7DataInTextBox(Pnl_Decrease_Reduction.Tag.ToString() + Col_Breakup_TotalNominalAmount.Tag.ToString(), Txt_DEC3_TotalNominalAmount)
        Load_MGT7DataInTextBox(Pnl_Decrease_Others.Tag.ToString() + Col_Breakup_TotalNominalAmount.Tag.ToString(), Txt_DEC4_TotalNominalAmount)

        'Total paid-up amount
        Load_MGT7DataInTextBox(Pnl_BeginningOfYear.Tag.ToString() + Col_Breakup_TotalPaidupAmount.Tag.ToString(), Txt_BY_TotalPaidupAmount)
        Load_MGT7DataInTextBox(Pnl_IncreaseDuringYear.Tag.ToString() + Col_Breakup_TotalPaidupAmount.Tag.ToString(), Txt_INC_TotalPaidupAmount)
        Load_MGT7DataInTextBox(Pnl_Increase_Issues.Tag.ToString() + Col_Breakup_TotalPaidupAmount.Tag.ToString(), Txt_INC1_TotalPaidupAmount)
        Load_MGT7DataInTextBox(Pnl_Increase_Reissue.Tag.ToString() + Col_Breakup_TotalPaidupAmount.Tag.ToString(), Txt_INC2_TotalPaidupAmount)
        Load_MGT7DataInTextBox(Pnl_Increase_Others.Tag.ToString() + Col_Breakup_TotalPaidupAmount.Tag.ToString(), Txt_INC3_TotalPaidupAmount)
        Load_MGT7DataInTextBox(Pnl_DecreaseDuringYear.Tag.ToString() + Col_Breakup_TotalPaidupAmount.Tag.ToString(), Txt_DEC_TotalPaidupAmount)
        Load_MGT7DataInTextBox(Pnl_Decrease_Redemption.Tag.ToString() + Col_Breakup_TotalPaidupAmount.Tag.ToString(), Txt_DEC1_TotalPaidupAmount)
        Load_MGT7DataInTextBox(Pnl_Decrease_Forfeited.Tag.ToString() + Col_Breakup_TotalPaidupAmount.Tag.ToString(), Txt_DEC2_TotalPaidupAmount)
        Load_MGT7DataInTextBox(Pnl_Decrease_Reduction.Tag.ToString() + Col_Breakup_TotalPaidupAmount.Tag.ToString(), Txt_DEC3_TotalPaidupAmount)
        Load_MGT7DataInTextBox(Pnl_Decrease_Others.Tag.ToString() + Col_Breakup_TotalPaidupAmount.Tag.ToString(), Txt_DEC4_TotalPaidupAmount)

        'Total premium
        Load_MGT7DataInTextBox(Pnl_IncreaseDuringYear.Tag.ToString() + Col_Breakup_TotalPremium.Tag.ToString(), Txt_INC_TotalPremium)
        ' The premium column has no beginning-of-year or end-of-year row, so only increase and
        ' decrease boxes are passed for it.
        Load_MGT7DataInTextBox(Pnl_Increase_Issues.Tag.ToString() + Col_Breakup_TotalPremium.Tag.ToString(), Txt_INC1_TotalPremium)
        Load_MGT7DataInTextBox(Pnl_Increase_Reissue.Tag.ToString() + Col_Breakup_TotalPremium.Tag.ToString(), Txt_INC2_TotalPremium)
        Load_MGT7DataInTextBox(Pnl_Increase_Others.Tag.ToString() + Col_Breakup_TotalPremium.Tag.ToString(), Txt_INC3_TotalPremium)
        Load_MGT7DataInTextBox(Pnl_DecreaseDuringYear.Tag.ToString() + Col_Breakup_TotalPremium.Tag.ToString(), Txt_DEC_TotalPremium)
        Load_MGT7DataInTextBox(Pnl_Decrease_Redemption.Tag.ToString() + Col_Breakup_TotalPremium.Tag.ToString(), Txt_DEC1_TotalPremium)
        Load_MGT7DataInTextBox(Pnl_Decrease_Forfeited.Tag.ToString() + Col_Breakup_TotalPremium.Tag.ToString(), Txt_DEC2_TotalPremium)
        Load_MGT7DataInTextBox(Pnl_Decrease_Reduction.Tag.ToString() + Col_Breakup_TotalPremium.Tag.ToString(), Txt_DEC3_TotalPremium)
        Load_MGT7DataInTextBox(Pnl_Decrease_Others.Tag.ToString() + Col_Breakup_TotalPremium.Tag.ToString(), Txt_DEC4_TotalPremium)

        'At the end of the year
        Load_MGT7DataInTextBox(Pnl_EndOfYear.Tag.ToString() + Col_Breakup_NumberOfShares.Tag.ToString(), Txt_EY_NumberOfShares)
        ' The year-end share count on the line above is the balance worked out in
        ' Txt_INC1_NumberOfShares_TextChanged. The two year-end amount boxes are passed as they
        ' stand.
        Load_MGT7DataInTextBox(Pnl_EndOfYear.Tag.ToString() + Col_Breakup_TotalNominalAmount.Tag.ToString(), Txt_EY_TotalNominalAmount)
        Load_MGT7DataInTextBox(Pnl_EndOfYear.Tag.ToString() + Col_Breakup_TotalPaidupAmount.Tag.ToString(), Txt_EY_TotalPaidupAmount)

        ' The officer answer comes from a radio pair rather than a text box, and its No state
        ' decides the zeroing step below.
        Load_MGT7DataInRadiobtn(CStr(Pnl_TND_Officer.Tag), Rdb_TND_Officer_Yes, Rdb_TND_Officer_No)

        Load_MGT7DataInTextBox(Pnl_TND_Before.Tag.ToString() + Col_TND_NumberOfShares.Tag.ToString(), Txt_TND_Before_NumberOfShares)
        Load_MGT7DataInTextBox(Pnl_TND_Before.Tag.ToString() + Col_TND_FaceValue.Tag.ToString(), Txt_TND_Before_FaceValue)
        Load_MGT7DataInTextBox(Pnl_TND_After.Tag.ToString() + Col_TND_NumberOfShares.Tag.ToString(), Txt_TND_After_NumberOfShares)
        Load_MGT7DataInTextBox(Pnl_TND_After.Tag.ToString() + Col_TND_FaceValue.Tag.ToString(), Txt_TND_After_FaceValue)

        ' This runs after the four before/after calls, so with No selected these boxes end at "0"
        ' whatever they held before.
        If Rdb_TND_Officer_No.Checked Then
            Txt_TND_Before_NumberOfShares.Text = "0"
            Txt_TND_Before_FaceValue.Text = "0"
            Txt_TND_After_NumberOfShares.Text = "0"
            Txt_TND_After_FaceValue.Text = "0"
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Builds one FormMGT7 entry from a text box and appends it to alist_FormMGT7. It needs that
    ''' list to exist already, which the Save handler ensures by creating it before calling ffn.
    ''' </summary>
    Private Sub A_Handle_SAVE_MGT7_Change_SubscribedCapital(ByVal Pnl_Tag As String, ByVal txt As TextBox)
        '======== Create New FormMGT7 from Form_Screen =========
        Me.ffk = New FormMGT7
        ' When both Tags are strings, + joins them as text and the result is converted to the
        ' numeric Id. For example, box tag "12" and panel tag "34" give 1234. A joined value that
        ' is not numeric makes CType throw InvalidCastException.
        Me.ffk.Id = CType(txt.Tag + Pnl_Tag, Long)
        Me.ffk.DataInput = txt.Text
        ' The panel tag is stored twice: once inside the Id and once on its own in TagId.
        Me.ffk.TagId = Pnl_Tag
        Me.ffk.Fyear = Me.ffg
        Me.ffk.FlagC1 = "C1_MGT7"

        alist_FormMGT7.Add(ffk)
    End Sub

    ''' <summary>
    ''' Works like the text-box version but stores "1" for Yes and "0" for No. The Id comes from the
    ''' Tag of the rdb argument, while the checked state is read from the form's own officer
    ''' buttons, not from rdb or rdb2.
    ''' </summary>
    Private Sub A_Handle_SAVE_MGT7_Change_SignedOfficer(ByVal Pnl_Tag As String, ByVal rdb As RadioButton, ByVal rdb2 As RadioButton)
        '======== Create New FormMGT7 from Form_Screen =========
        Me.ffk = New FormMGT7
        Me.ffk.Id = CType(rdb.Tag + Pnl_Tag, Long)
        ' If neither button is checked, DataInput is not assigned here and keeps whatever value
        ' the new FormMGT7 starts with.
        If Rdb_TND_Officer_Yes.Checked Then
            Me.ffk.DataInput = "1"
        ElseIf Rdb_TND_Officer_No.Checked Then
            Me.ffk.DataInput = "0"
        End If

        Me.ffk.TagId = Pnl_Tag
        Me.ffk.Fyear = Me.ffg
        Me.ffk.FlagC1 = "C1_MGT7"
        alist_FormMGT7.Add(ffk)
    End Sub

    ''' <summary>
    ''' The Save button handler. Only when aaqi returns True does it build a new entry list, run
    ''' ffn, flag the change and close the form; otherwise nothing here changes and the form stays
    ''' open.
    ''' </summary>
    Private Sub TxtClick_EnterSearch(sender As Object, e As EventArgs) Handles Btn_Save.Click
        If aaqi() Then
            Me.alist_FormMGT7 = New List(Of EntityBaseNew)

            ffn()

            ' The integer 1 converts to True for the Boolean field.
            Me.IsDatachange = 1
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Authorised amount equals number of shares times nominal value. It is recomputed from both
    ''' boxes, so an edit to either one refreshes it. Val reads the leading number and gives 0 for
    ''' empty or non-numeric text, so 1000 shares at 10 shows "10000", while a blank nominal value
    ''' shows "0".
    ''' </summary>
    Private Sub Txt_1A_CT_NumberOfShares_TextChanged(sender As Object, e As EventArgs) Handles Txt_1A_CT_NumberOfShares.TextChanged
        Txt_1A_CT_AmountPerShare.Text = CStr(Val(Txt_1A_CT_NumberOfShares.Text) * Val(Txt_1A_CT_NominalValuePerShare.Text))
    End Sub

    Private Sub Txt_1A_CT_NominalValuePerShare_TextChanged(sender As Object, e As EventArgs) Handles Txt_1A_CT_NominalValuePerShare.TextChanged
        Txt_1A_CT_AmountPerShare.Text = CStr(Val(Txt_1A_CT_NumberOfShares.Text) * Val(Txt_1A_CT_NominalValuePerShare.Text))
    End Sub

    ''' <summary>
    ''' Same product for the issued row. This handler and the one below keep the amount current
    ''' whichever input changes; the subscribed and paid-up pairs follow the same pattern.
    ''' </summary>
    Private Sub Txt_1A_IC_NumberOfShares_TextChanged(sender As Object, e As EventArgs) Handles Txt_1A_IC_NumberOfShares.TextChanged
        Txt_1A_IC_AmountPerShare.Text = CStr(Val(Txt_1A_IC_NumberOfShares.Text) * Val(Txt_1A_IC_NominalValuePerShare.Text))
    End Sub

    Private Sub Txt_1A_IC_NominalValuePerShare_TextChanged(sender As Object, e As EventArgs) Handles Txt_1A_IC_NominalValuePerShare.TextChanged
        Txt_1A_IC_AmountPerShare.Text = CStr(Val(Txt_1A_IC_NumberOfShares.Text) * Val(Txt_1A_IC_NominalValuePerShare.Text))
    End Sub

    Private Sub Txt_1A_SC_NumberOfShares_TextChanged(sender As Object, e As EventArgs) Handles Txt_1A_SC_NumberOfShares.TextChanged
        Txt_1A_SC_AmountPerShare.Text = CStr(Val(Txt_1A_SC_NumberOfShares.Text) * Val(Txt_1A_SC_NominalValuePerShare.Text))
    End Sub

    Private Sub Txt_1A_SC_NominalValuePerShare_TextChanged(sender As Object, e As EventArgs) Handles Txt_1A_SC_NominalValuePerShare.TextChanged
        Txt_1A_SC_AmountPerShare.Text = CStr(Val(Txt_1A_SC_NumberOfShares.Text) * Val(Txt_1A_SC_NominalValuePerShare.Text))
    End Sub

    Private Sub Txt_1A_PC_NumberOfShares_TextChanged(sender As Object, e As EventArgs) Handles Txt_1A_PC_NumberOfShares.TextChanged
        Txt_1A_PC_AmountPerShare.Text = CStr(Val(Txt_1A_PC_NumberOfShares.Text) * Val(Txt_1A_PC_NominalValuePerShare.Text))
    End Sub

    Private Sub Txt_1A_PC_NominalValuePerShare_TextChanged(sender As Object, e As EventArgs) Handles Txt_1A_PC_NominalValuePerShare.TextChanged
        Txt_1A_PC_AmountPerShare.Text = CStr(Val(Txt_1A_PC_NumberOfShares.Text) * Val(Txt_1A_PC_NominalValuePerShare.Text))
    End Sub

    ''' <summary>
    ''' The increase row's amount is recomputed when its share count changes, using the same Val
    ''' rules as the rows above.
    ''' </summary>
    Private Sub Txt_1A_IS_NumberOfShares_TextChanged(sender As Object, e As EventArgs) Handles Txt_1A_IS_NumberOfShares.TextChanged
        Txt_1A_IS_AmountPerShare.Text = CStr(Val(Txt_1A_IS_NumberOfShares.Text) * Val(Txt_1A_IS_NominalValuePerShare.Text))
    End Sub

    ''' <summary>
    ''' These totals rerun only when INC1 changes. Edits to INC2, INC3, the DEC boxes or the opening
    ''' count do not trigger this handler.
    ''' </summary>
    Private Sub Txt_INC1_NumberOfShares_TextChanged(sender As Object, e As EventArgs) Handles Txt_INC1_NumberOfShares.TextChanged
        ' The increase total is the sum of its three reasons; for example, 100 + 50 + 0 gives 150.
        Txt_INC_NumberOfShares.Text = CStr(Val(Txt_INC1_NumberOfShares.Text) + Val(Txt_INC2_NumberOfShares.Text) + Val(Txt_INC3_NumberOfShares.Text))
        ' Year-end count equals opening count plus all increase reasons minus all decrease
        ' reasons. It is summed from the individual boxes, not from the INC and DEC total boxes.
        ' For example, opening 500, increases 150 and decreases 20 + 0 + 0 + 10 = 30 give 620.
        Txt_EY_NumberOfShares.Text = CStr(Val(Txt_BY_NumberOfShares.Text) + Val(Txt_INC1_NumberOfShares.Text) + Val(Txt_INC2_NumberOfShares.Text) + Val(Txt_INC3_NumberOfShares.Text) - (Val(Txt_DEC1_NumberOfShares.Text) + Val(Txt_DEC2_NumberOfShares.Text) + Val(Txt_DEC3_NumberOfShares.Text) + Val(Txt_DEC4_NumberOfShares.Text)))
    End Sub
End Class
