Imports system.io
Imports System.Data.OleDb
Imports VB = Microsoft.VisualBasic
Imports System.Security.Permissions
Imports WebWinFormsUI.Docking
Imports System.text

Partial Public Class Frm_Share_Capital
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Keeps three totals in step with the share-capital entry boxes. The ten gross boxes are
    ''' summed into ctextbox_Reset82, the four deduction boxes are summed into
    ''' Total___Camp201TextBox, and gross minus deductions goes to tbxCamp101. Each TextChanged
    ''' handler reads every source box afresh through Val and overwrites the totals, so no running
    ''' state is carried between calls and the handlers may fire in any order. The gross-box
    ''' handlers refresh the gross total and the net, and the share-premium handler refreshes the
    ''' deduction total and the net. Because every total is rebuilt from the boxes, a box that is
    ''' cleared simply contributes zero.
    ''' </summary>
    Private Sub CChildren_s_Ireland_Child_Trust_Fund_TextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CChildren_s_Ireland_Child_Trust_Fund_TextBox.TextChanged
        ' Val reads only the leading number in each box and yields 0 for an empty box or one
        ' starting with a letter, so partly typed input such as "12." or "-" adds 12 or 0 instead
        ' of raising an error. For example, boxes holding 100 and 50 with the other eight empty
        ' give 150. The Double sum becomes text by implicit conversion on assignment.
        ctextbox_Reset82.Text = Val(CLong_dated_shares_TextBox.Text) + Val(CLong_dated_loan_stock_TextBox.Text) + Val(CBring_forward_TextBox.Text) + Val(CChildren_s_Ireland_Child_Trust_Fund_TextBox.Text) + Val(CFinnish_risk_capital_schemes__High_risk_Venture_Capital_Market__shares_TextBox.Text) + Val(CThailand_the_Market_for_Alternative_Investments__shares_TextBox.Text) + Val(COther_short_dated_shares____Shares_TextBox.Text) + Val(CSingapore_Newgrow_Market__Instruments_TextBox.Text) + Val(CTaiwan_Emerging_Stock_Market_and_Stock_Market__shares_TextBox.Text) + Val(CBritish_Government_www_data_TextBox.Text)
        ' The net re-adds all ten gross boxes instead of reading ctextbox_Reset82, and re-adds the
        ' four deduction boxes instead of reading Total___Camp201TextBox, so its result does not
        ' depend on whether those total boxes are current. The parentheses make every deduction
        ' subtract: with gross 150 and deductions of 20 and 5, tbxCamp101 shows 125, and it goes
        ' negative when deductions exceed gross.
        tbxCamp101.Text = Val(CLong_dated_shares_TextBox.Text) + Val(CLong_dated_loan_stock_TextBox.Text) + Val(CBring_forward_TextBox.Text) + Val(CChildren_s_Ireland_Child_Trust_Fund_TextBox.Text) + Val(CFinnish_risk_capital_schemes__High_risk_Venture_Capital_Market__shares_TextBox.Text) + Val(CThailand_the_Market_for_Alternative_Investments__shares_TextBox.Text) + Val(COther_short_dated_shares____Shares_TextBox.Text) + Val(CSingapore_Newgrow_Market__Instruments_TextBox.Text) + Val(CTaiwan_Emerging_Stock_Market_and_Stock_Market__shares_TextBox.Text) + Val(CBritish_Government_www_data_TextBox.Text) - (Val(CVariable_rate_loan_stock_TextBox.Text) + Val(CShare_premiums_TextBox.Text) + Val(CVariable_rate_Capital_contingent__Shares__TextBox.Text) + Val(CShare_premiums_TextBox_Less.Text))

    End Sub

    ''' <summary>
    ''' TextChanged fires on any change to Text, whether typed or set from code, so the totals
    ''' follow this box both while it is edited and when it is filled in.
    ''' </summary>
    Private Sub CFinnish_risk_capital_schemes__High_risk_Venture_Capital_Market__shares_TextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CFinnish_risk_capital_schemes__High_risk_Venture_Capital_Market__shares_TextBox.TextChanged
        ' Same gross formula as the other gross handlers; a box added to the gross group has to be
        ' added to this sum and to the net in every handler for the totals to agree.
        ctextbox_Reset82.Text = Val(CLong_dated_shares_TextBox.Text) + Val(CLong_dated_loan_stock_TextBox.Text) + Val(CBring_forward_TextBox.Text) + Val(CChildren_s_Ireland_Child_Trust_Fund_TextBox.Text) + Val(CFinnish_risk_capital_schemes__High_risk_Venture_Capital_Market__shares_TextBox.Text) + Val(CThailand_the_Market_for_Alternative_Investments__shares_TextBox.Text) + Val(COther_short_dated_shares____Shares_TextBox.Text) + Val(CSingapore_Newgrow_Market__Instruments_TextBox.Text) + Val(CTaiwan_Emerging_Stock_Market_and_Stock_Market__shares_TextBox.Text) + Val(CBritish_Government_www_data_TextBox.Text)
        ' Identical to the net in the other handlers, so tbxCamp101 ends with the same value
        ' whichever gross box changed.
        tbxCamp101.Text = Val(CLong_dated_shares_TextBox.Text) + Val(CLong_dated_loan_stock_TextBox.Text) + Val(CBring_forward_TextBox.Text) + Val(CChildren_s_Ireland_Child_Trust_Fund_TextBox.Text) + Val(CFinnish_risk_capital_schemes__High_risk_Venture_Capital_Market__shares_TextBox.Text) + Val(CThailand_the_Market_for_Alternative_Investments__shares_TextBox.Text) + Val(COther_short_dated_shares____Shares_TextBox.Text) + Val(CSingapore_Newgrow_Market__Instruments_TextBox.Text) + Val(CTaiwan_Emerging_Stock_Market_and_Stock_Market__shares_TextBox.Text) + Val(CBritish_Government_www_data_TextBox.Text) - (Val(CVariable_rate_loan_stock_TextBox.Text) + Val(CShare_premiums_TextBox.Text) + Val(CVariable_rate_Capital_contingent__Shares__TextBox.Text) + Val(CShare_premiums_TextBox_Less.Text))

    End Sub

    Private Sub CThailand_the_Market_for_Alternative_Investments__shares_TextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CThailand_the_Market_for_Alternative_Investments__shares_TextBox.TextChanged
        ' Val drops spaces inside the text and stops at the first other character it cannot use,
        ' so "1 000" counts as 1000 while "1,000" counts as 1.
        ctextbox_Reset82.Text = Val(CLong_dated_shares_TextBox.Text) + Val(CLong_dated_loan_stock_TextBox.Text) + Val(CBring_forward_TextBox.Text) + Val(CChildren_s_Ireland_Child_Trust_Fund_TextBox.Text) + Val(CFinnish_risk_capital_schemes__High_risk_Venture_Capital_Market__shares_TextBox.Text) + Val(CThailand_the_Market_for_Alternative_Investments__shares_TextBox.Text) + Val(COther_short_dated_shares____Shares_TextBox.Text) + Val(CSingapore_Newgrow_Market__Instruments_TextBox.Text) + Val(CTaiwan_Emerging_Stock_Market_and_Stock_Market__shares_TextBox.Text) + Val(CBritish_Government_www_data_TextBox.Text)
        ' Val always takes a period as the decimal separator, so "2.5" adds 2.5 while "2,5" adds
        ' 2.
        tbxCamp101.Text = Val(CLong_dated_shares_TextBox.Text) + Val(CLong_dated_loan_stock_TextBox.Text) + Val(CBring_forward_TextBox.Text) + Val(CChildren_s_Ireland_Child_Trust_Fund_TextBox.Text) + Val(CFinnish_risk_capital_schemes__High_risk_Venture_Capital_Market__shares_TextBox.Text) + Val(CThailand_the_Market_for_Alternative_Investments__shares_TextBox.Text) + Val(COther_short_dated_shares____Shares_TextBox.Text) + Val(CSingapore_Newgrow_Market__Instruments_TextBox.Text) + Val(CTaiwan_Emerging_Stock_Market_and_Stock_Market__shares_TextBox.Text) + Val(CBritish_Government_www_data_TextBox.Text) - (Val(CVariable_rate_loan_stock_TextBox.Text) + Val(CShare_premiums_TextBox.Text) + Val(CVariable_rate_Capital_contingent__Shares__TextBox.Text) + Val(CShare_premiums_TextBox_Less.Text))

    End Sub

    ''' <summary>
    ''' Other short-dated shares count toward gross, not deductions, so raising this box by 10
    ''' raises both ctextbox_Reset82 and tbxCamp101 by 10.
    ''' </summary>
    Private Sub COther_short_dated_shares____Shares_TextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles COther_short_dated_shares____Shares_TextBox.TextChanged
        ctextbox_Reset82.Text = Val(CLong_dated_shares_TextBox.Text) + Val(CLong_dated_loan_stock_TextBox.Text) + Val(CBring_forward_TextBox.Text) + Val(CChildren_s_Ireland_Child_Trust_Fund_TextBox.Text) + Val(CFinnish_risk_capital_schemes__High_risk_Venture_Capital_Market__shares_TextBox.Text) + Val(CThailand_the_Market_for_Alternative_Investments__shares_TextBox.Text) + Val(COther_short_dated_shares____Shares_TextBox.Text) + Val(CSingapore_Newgrow_Market__Instruments_TextBox.Text) + Val(CTaiwan_Emerging_Stock_Market_and_Stock_Market__shares_TextBox.Text) + Val(CBritish_Government_www_data_TextBox.Text)
        ' A value typed with a leading minus sign is added as a negative amount, so in the gross
        ' group it lowers both the gross total and the net.
        tbxCamp101.Text = Val(CLong_dated_shares_TextBox.Text) + Val(CLong_dated_loan_stock_TextBox.Text) + Val(CBring_forward_TextBox.Text) + Val(CChildren_s_Ireland_Child_Trust_Fund_TextBox.Text) + Val(CFinnish_risk_capital_schemes__High_risk_Venture_Capital_Market__shares_TextBox.Text) + Val(CThailand_the_Market_for_Alternative_Investments__shares_TextBox.Text) + Val(COther_short_dated_shares____Shares_TextBox.Text) + Val(CSingapore_Newgrow_Market__Instruments_TextBox.Text) + Val(CTaiwan_Emerging_Stock_Market_and_Stock_Market__shares_TextBox.Text) + Val(CBritish_Government_www_data_TextBox.Text) - (Val(CVariable_rate_loan_stock_TextBox.Text) + Val(CShare_premiums_TextBox.Text) + Val(CVariable_rate_Capital_contingent__Shares__TextBox.Text) + Val(CShare_premiums_TextBox_Less.Text))

    End Sub

    ''' <summary>
    ''' Changing this box leaves Total___Camp201TextBox untouched, because none of the gross boxes
    ''' is part of the deduction sum.
    ''' </summary>
    Private Sub CSingapore_Newgrow_Market__Instruments_TextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CSingapore_Newgrow_Market__Instruments_TextBox.TextChanged
        ctextbox_Reset82.Text = Val(CLong_dated_shares_TextBox.Text) + Val(CLong_dated_loan_stock_TextBox.Text) + Val(CBring_forward_TextBox.Text) + Val(CChildren_s_Ireland_Child_Trust_Fund_TextBox.Text) + Val(CFinnish_risk_capital_schemes__High_risk_Venture_Capital_Market__shares_TextBox.Text) + Val(CThailand_the_Market_for_Alternative_Investments__shares_TextBox.Text) + Val(COther_short_dated_shares____Shares_TextBox.Text) + Val(CSingapore_Newgrow_Market__Instruments_TextBox.Text) + Val(CTaiwan_Emerging_Stock_Market_and_Stock_Market__shares_TextBox.Text) + Val(CBritish_Government_www_data_TextBox.Text)
        tbxCamp101.Text = Val(CLong_dated_shares_TextBox.Text) + Val(CLong_dated_loan_stock_TextBox.Text) + Val(CBring_forward_TextBox.Text) + Val(CChildren_s_Ireland_Child_Trust_Fund_TextBox.Text) + Val(CFinnish_risk_capital_schemes__High_risk_Venture_Capital_Market__shares_TextBox.Text) + Val(CThailand_the_Market_for_Alternative_Investments__shares_TextBox.Text) + Val(COther_short_dated_shares____Shares_TextBox.Text) + Val(CSingapore_Newgrow_Market__Instruments_TextBox.Text) + Val(CTaiwan_Emerging_Stock_Market_and_Stock_Market__shares_TextBox.Text) + Val(CBritish_Government_www_data_TextBox.Text) - (Val(CVariable_rate_loan_stock_TextBox.Text) + Val(CShare_premiums_TextBox.Text) + Val(CVariable_rate_Capital_contingent__Shares__TextBox.Text) + Val(CShare_premiums_TextBox_Less.Text))

    End Sub

    ''' <summary>
    ''' Like the other gross handlers, this recomputes from all fourteen boxes, so a single
    ''' keystroke here costs fourteen Val calls but needs no cached totals.
    ''' </summary>
    Private Sub CTaiwan_Emerging_Stock_Market_and_Stock_Market__shares_TextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CTaiwan_Emerging_Stock_Market_and_Stock_Market__shares_TextBox.TextChanged
        ctextbox_Reset82.Text = Val(CLong_dated_shares_TextBox.Text) + Val(CLong_dated_loan_stock_TextBox.Text) + Val(CBring_forward_TextBox.Text) + Val(CChildren_s_Ireland_Child_Trust_Fund_TextBox.Text) + Val(CFinnish_risk_capital_schemes__High_risk_Venture_Capital_Market__shares_TextBox.Text) + Val(CThailand_the_Market_for_Alternative_Investments__shares_TextBox.Text) + Val(COther_short_dated_shares____Shares_TextBox.Text) + Val(CSingapore_Newgrow_Market__Instruments_TextBox.Text) + Val(CTaiwan_Emerging_Stock_Market_and_Stock_Market__shares_TextBox.Text) + Val(CBritish_Government_www_data_TextBox.Text)
        tbxCamp101.Text = Val(CLong_dated_shares_TextBox.Text) + Val(CLong_dated_loan_stock_TextBox.Text) + Val(CBring_forward_TextBox.Text) + Val(CChildren_s_Ireland_Child_Trust_Fund_TextBox.Text) + Val(CFinnish_risk_capital_schemes__High_risk_Venture_Capital_Market__shares_TextBox.Text) + Val(CThailand_the_Market_for_Alternative_Investments__shares_TextBox.Text) + Val(COther_short_dated_shares____Shares_TextBox.Text) + Val(CSingapore_Newgrow_Market__Instruments_TextBox.Text) + Val(CTaiwan_Emerging_Stock_Market_and_Stock_Market__shares_TextBox.Text) + Val(CBritish_Government_www_data_TextBox.Text) - (Val(CVariable_rate_loan_stock_TextBox.Text) + Val(CShare_premiums_TextBox.Text) + Val(CVariable_rate_Capital_contingent__Shares__TextBox.Text) + Val(CShare_premiums_TextBox_Less.Text))

    End Sub

    ''' <summary>
    ''' Last of the gross handlers; the order of the terms in the sums does not change the totals
    ''' for whole-number amounts.
    ''' </summary>
    Private Sub CBritish_Government_www_data_TextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBritish_Government_www_data_TextBox.TextChanged
        ctextbox_Reset82.Text = Val(CLong_dated_shares_TextBox.Text) + Val(CLong_dated_loan_stock_TextBox.Text) + Val(CBring_forward_TextBox.Text) + Val(CChildren_s_Ireland_Child_Trust_Fund_TextBox.Text) + Val(CFinnish_risk_capital_schemes__High_risk_Venture_Capital_Market__shares_TextBox.Text) + Val(CThailand_the_Market_for_Alternative_Investments__shares_TextBox.Text) + Val(COther_short_dated_shares____Shares_TextBox.Text) + Val(CSingapore_Newgrow_Market__Instruments_TextBox.Text) + Val(CTaiwan_Emerging_Stock_Market_and_Stock_Market__shares_TextBox.Text) + Val(CBritish_Government_www_data_TextBox.Text)
        tbxCamp101.Text = Val(CLong_dated_shares_TextBox.Text) + Val(CLong_dated_loan_stock_TextBox.Text) + Val(CBring_forward_TextBox.Text) + Val(CChildren_s_Ireland_Child_Trust_Fund_TextBox.Text) + Val(CFinnish_risk_capital_schemes__High_risk_Venture_Capital_Market__shares_TextBox.Text) + Val(CThailand_the_Market_for_Alternative_Investments__shares_TextBox.Text) + Val(COther_short_dated_shares____Shares_TextBox.Text) + Val(CSingapore_Newgrow_Market__Instruments_TextBox.Text) + Val(CTaiwan_Emerging_Stock_Market_and_Stock_Market__shares_TextBox.Text) + Val(CBritish_Government_www_data_TextBox.Text) - (Val(CVariable_rate_loan_stock_TextBox.Text) + Val(CShare_premiums_TextBox.Text) + Val(CVariable_rate_Capital_contingent__Shares__TextBox.Text) + Val(CShare_premiums_TextBox_Less.Text))

    End Sub

    ''' <summary>
    ''' Share premiums is one of the four deduction boxes, so this handler refreshes the deduction
    ''' total and the net but leaves ctextbox_Reset82 alone, since the gross sum does not include
    ''' it.
    ''' </summary>
    Private Sub CShare_premiums_TextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CShare_premiums_TextBox.TextChanged
        ' CShare_premiums_TextBox and CShare_premiums_TextBox_Less are both summed here as
        ' deductions. With 20 in the first, 5 in the second and both variable-rate boxes empty,
        ' the total shows 25.
        Me.Total___Camp201TextBox.Text = Val(Me.CVariable_rate_loan_stock_TextBox.Text) + Val(Me.CShare_premiums_TextBox.Text) + Val(Me.CVariable_rate_Capital_contingent__Shares__TextBox.Text) + Val(Me.CShare_premiums_TextBox_Less.Text)
        ' The net is rebuilt from all fourteen boxes rather than by subtracting from a total box,
        ' so raising share premiums by 10 lowers tbxCamp101 by exactly 10 whatever the total boxes
        ' currently show.
        tbxCamp101.Text = Val(CLong_dated_shares_TextBox.Text) + Val(CLong_dated_loan_stock_TextBox.Text) + Val(CBring_forward_TextBox.Text) + Val(CChildren_s_Ireland_Child_Trust_Fund_TextBox.Text) + Val(CFinnish_risk_capital_schemes__High_risk_Venture_Capital_Market__shares_TextBox.Text) + Val(CThailand_the_Market_for_Alternative_Investments__shares_TextBox.Text) + Val(COther_short_dated_shares____Shares_TextBox.Text) + Val(CSingapore_Newgrow_Market__Instruments_TextBox.Text) + Val(CTaiwan_Emerging_Stock_Market_and_Stock_Market__shares_TextBox.Text) + Val(CBritish_Government_www_data_TextBox.Text) - (Val(CVariable_rate_loan_stock_TextBox.Text) + Val(CShare_premiums_TextBox.Text) + Val(CVariable_rate_Capital_contingent__Shares__TextBox.Text) + Val(CShare_premiums_TextBox_Less.Text))
    End Sub

End Class
