Partial Public Class Frm_ShareHolding
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Keeps running totals on a share-holding form in step with what is typed. Each handler fires
    ''' when one particular entry box changes, parses fourteen sibling boxes with Val, adds them as
    ''' Doubles and writes the sum into a total box. Separate groups cover other-shareholder
    ''' categories, promoter holdings and reconciliation items for the current-year (CY) and
    ''' previous-year (PY) columns, plus one unsuffixed other-holding group. Some handlers then call
    ''' PracExptnwithpublicsharehlidng, SHARESHOLDINGBYPROMOTERS or PromoterShareHoldingDeatails,
    ''' always after the total has been written. The handlers share no state beyond the controls
    ''' themselves, and the pledged-share handlers call their two helpers in a fixed order.
    ''' </summary>
    Private Sub txtIndividualgtrthnshares_CY_twe_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtIndividualgtrthnshares_CY_twe.TextChanged
        Me.txtNoofsharestakenallothershareholders_CY.Text = Val(Me.txtSubsidiariesofpromotershareheld_CY_twe.Text) + Val(Me.txtAssociatesofpromotershareheld_CY_twe.Text) + Val(Me.txtOthererelativesofpromotershareheld_CY_twe.Text) + Val(Me.txtAnyotherinterestingroup_CY_twe.Text) + Val(Me.txtOthersamegroup_CY_twe.Text) + Val(Me.txtCentralGovt_CY_twe.Text) + Val(Me.txtStateGovt_CY_twe.Text) + Val(Me.txtBankFinancialInst_CY_twe.Text) + Val(Me.txtInsuranceCompanies_CY_twe.Text) + Val(Me.txtForeignInstitutional_CY_twe.Text) + Val(Me.txtForeignstockexchanges_CY_twe.Text) + Val(Me.txtDirectorRelative_CY_twe.Text) + Val(Me.txtIndividualgtrthnshares_CY_twe.Text) + Val(Me.txtIndividualupthnshares_CY_twe.Text)
    End Sub

    ''' <summary>
    ''' Same fourteen-box sum as the greater-than handler, so a change to either individual box
    ''' yields one CY total. Val treats an empty or non-numeric box as 0 and reads only the leading
    ''' number: "250", "" and "1,500" add to 250 + 0 + 1 = 251, because Val stops at the comma.
    ''' </summary>
    Private Sub txtIndividualupthnshares_CY_twe_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtIndividualupthnshares_CY_twe.TextChanged
        Me.txtNoofsharestakenallothershareholders_CY.Text = Val(Me.txtSubsidiariesofpromotershareheld_CY_twe.Text) + Val(Me.txtAssociatesofpromotershareheld_CY_twe.Text) + Val(Me.txtOthererelativesofpromotershareheld_CY_twe.Text) + Val(Me.txtAnyotherinterestingroup_CY_twe.Text) + Val(Me.txtOthersamegroup_CY_twe.Text) + Val(Me.txtCentralGovt_CY_twe.Text) + Val(Me.txtStateGovt_CY_twe.Text) + Val(Me.txtBankFinancialInst_CY_twe.Text) + Val(Me.txtInsuranceCompanies_CY_twe.Text) + Val(Me.txtForeignInstitutional_CY_twe.Text) + Val(Me.txtForeignstockexchanges_CY_twe.Text) + Val(Me.txtDirectorRelative_CY_twe.Text) + Val(Me.txtIndividualgtrthnshares_CY_twe.Text) + Val(Me.txtIndividualupthnshares_CY_twe.Text)
    End Sub

    ''' <summary>
    ''' PY counterpart that reads the _PY_twe boxes; unlike the CY pair, it also calls
    ''' PracExptnwithpublicsharehlidng once the total is refreshed.
    ''' </summary>
    Private Sub txtIndividualgtrthnshares_PY_twe_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtIndividualgtrthnshares_PY_twe.TextChanged
        Me.txtNoofsharestakenallothershareholders_PY.Text = Val(Me.txtSubsidiariesofpromotershareheld_PY_twe.Text) + Val(Me.txtAssociatesofpromotershareheld_PY_twe.Text) + Val(Me.txtOthererelativesofpromotershareheld_PY_twe.Text) + Val(Me.txtAnyotherinterestingroup_PY_twe.Text) + Val(Me.txtOthersamegroup_PY_twe.Text) + Val(Me.txtCentralGovt_PY_twe.Text) + Val(Me.txtStateGovt_PY_twe.Text) + Val(Me.txtBankFinancialInst_PY_twe.Text) + Val(Me.txtInsuranceCompanies_PY_twe.Text) + Val(Me.txtForeignInstitutional_PY_twe.Text) + Val(Me.txtForeignstockexchanges_PY_twe.Text) + Val(Me.txtDirectorRelative_PY_twe.Text) + Val(Me.txtIndividualgtrthnshares_PY_twe.Text) + Val(Me.txtIndividualupthnshares_PY_twe.Text)
        ' Runs only after the PY total box has been rewritten, so anything this method reads from
        ' txtNoofsharestakenallothershareholders_PY already includes the edit; moving the call
        ' above the assignment would let it see the previous sum.
        PracExptnwithpublicsharehlidng()


    End Sub


    ''' <summary>
    ''' Mirror of the previous handler for the other individual-shares box; both write the same PY
    ''' total, so whichever box changes, the result counts all fourteen boxes as they stand at that
    ''' moment.
    ''' </summary>
    Private Sub txtIndividualupthnshares_PY_twe_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtIndividualupthnshares_PY_twe.TextChanged
        Me.txtNoofsharestakenallothershareholders_PY.Text = Val(Me.txtSubsidiariesofpromotershareheld_PY_twe.Text) + Val(Me.txtAssociatesofpromotershareheld_PY_twe.Text) + Val(Me.txtOthererelativesofpromotershareheld_PY_twe.Text) + Val(Me.txtAnyotherinterestingroup_PY_twe.Text) + Val(Me.txtOthersamegroup_PY_twe.Text) + Val(Me.txtCentralGovt_PY_twe.Text) + Val(Me.txtStateGovt_PY_twe.Text) + Val(Me.txtBankFinancialInst_PY_twe.Text) + Val(Me.txtInsuranceCompanies_PY_twe.Text) + Val(Me.txtForeignInstitutional_PY_twe.Text) + Val(Me.txtForeignstockexchanges_PY_twe.Text) + Val(Me.txtDirectorRelative_PY_twe.Text) + Val(Me.txtIndividualgtrthnshares_PY_twe.Text) + Val(Me.txtIndividualupthnshares_PY_twe.Text)
        PracExptnwithpublicsharehlidng()
    End Sub

    ''' <summary>
    ''' These handlers recompute the PY promoter total when box 13 or 14 changes; every run re-reads
    ''' boxes 01 to 12 as well, so their current text is always part of the sum.
    ''' </summary>
    Private Sub txtPromoterHolding13_PY_twe_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPromoterHolding13_PY_twe.TextChanged
        ' Val returns a Double and the implicit conversion turns the sum back into text, so
        ' whole-share entries such as "1200" and "300" show as 1500 in the total box.
        Me.txtNoofsharesheldbypromoters_PY.Text = Val(Me.txtPromoterHolding01_PY_twe.Text) + Val(Me.txtPromoterHolding02_PY_twe.Text) + Val(Me.txtPromoterHolding03_PY_twe.Text) + Val(Me.txtPromoterHolding04_PY_twe.Text) + Val(Me.txtPromoterHolding05_PY_twe.Text) + Val(Me.txtPromoterHolding06_PY_twe.Text) + Val(Me.txtPromoterHolding07_PY_twe.Text) + Val(Me.txtPromoterHolding08_PY_twe.Text) + Val(Me.txtPromoterHolding09_PY_twe.Text) + Val(Me.txtPromoterHolding10_PY_twe.Text) + Val(Me.txtPromoterHolding11_PY_twe.Text) + Val(Me.txtPromoterHolding12_PY_twe.Text) + Val(Me.txtPromoterHolding13_PY_twe.Text) + Val(Me.txtPromoterHolding14_PY_twe.Text)

    End Sub

    Private Sub txtPromoterHolding14_PY_twe_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPromoterHolding14_PY_twe.TextChanged
        Me.txtNoofsharesheldbypromoters_PY.Text = Val(Me.txtPromoterHolding01_PY_twe.Text) + Val(Me.txtPromoterHolding02_PY_twe.Text) + Val(Me.txtPromoterHolding03_PY_twe.Text) + Val(Me.txtPromoterHolding04_PY_twe.Text) + Val(Me.txtPromoterHolding05_PY_twe.Text) + Val(Me.txtPromoterHolding06_PY_twe.Text) + Val(Me.txtPromoterHolding07_PY_twe.Text) + Val(Me.txtPromoterHolding08_PY_twe.Text) + Val(Me.txtPromoterHolding09_PY_twe.Text) + Val(Me.txtPromoterHolding10_PY_twe.Text) + Val(Me.txtPromoterHolding11_PY_twe.Text) + Val(Me.txtPromoterHolding12_PY_twe.Text) + Val(Me.txtPromoterHolding13_PY_twe.Text) + Val(Me.txtPromoterHolding14_PY_twe.Text)
    End Sub

    ''' <summary>
    ''' The CY promoter total is rebuilt here and then handed on to SHARESHOLDINGBYPROMOTERS; the PY
    ''' promoter handlers make no such call.
    ''' </summary>
    Private Sub txtPromoterHolding12_CY_twe_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPromoterHolding12_CY_twe.TextChanged
        Me.txtNoofsharesheldbypromoters_CY.Text = Val(Me.txtPromoterHolding01_CY_twe.Text) + Val(Me.txtPromoterHolding02_CY_twe.Text) + Val(Me.txtPromoterHolding03_CY_twe.Text) + Val(Me.txtPromoterHolding04_CY_twe.Text) + Val(Me.txtPromoterHolding05_CY_twe.Text) + Val(Me.txtPromoterHolding06_CY_twe.Text) + Val(Me.txtPromoterHolding07_CY_twe.Text) + Val(Me.txtPromoterHolding08_CY_twe.Text) + Val(Me.txtPromoterHolding09_CY_twe.Text) + Val(Me.txtPromoterHolding10_CY_twe.Text) + Val(Me.txtPromoterHolding11_CY_twe.Text) + Val(Me.txtPromoterHolding12_CY_twe.Text) + Val(Me.txtPromoterHolding13_CY_twe.Text) + Val(Me.txtPromoterHolding14_CY_twe.Text)
        ' Runs after txtNoofsharesheldbypromoters_CY is rewritten, so it sees the new total;
        ' assigning that Text can also raise the total box's own TextChanged before this line is
        ' reached.
        SHARESHOLDINGBYPROMOTERS()
    End Sub


    ''' <summary>
    ''' Identical body to the box-12 handler; a change to the formula must be copied to all three CY
    ''' promoter handlers, or the total will differ depending on which box was edited last.
    ''' </summary>
    Private Sub txtPromoterHolding13_CY_twe_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPromoterHolding13_CY_twe.TextChanged
        Me.txtNoofsharesheldbypromoters_CY.Text = Val(Me.txtPromoterHolding01_CY_twe.Text) + Val(Me.txtPromoterHolding02_CY_twe.Text) + Val(Me.txtPromoterHolding03_CY_twe.Text) + Val(Me.txtPromoterHolding04_CY_twe.Text) + Val(Me.txtPromoterHolding05_CY_twe.Text) + Val(Me.txtPromoterHolding06_CY_twe.Text) + Val(Me.txtPromoterHolding07_CY_twe.Text) + Val(Me.txtPromoterHolding08_CY_twe.Text) + Val(Me.txtPromoterHolding09_CY_twe.Text) + Val(Me.txtPromoterHolding10_CY_twe.Text) + Val(Me.txtPromoterHolding11_CY_twe.Text) + Val(Me.txtPromoterHolding12_CY_twe.Text) + Val(Me.txtPromoterHolding13_CY_twe.Text) + Val(Me.txtPromoterHolding14_CY_twe.Text)
        SHARESHOLDINGBYPROMOTERS()
    End Sub

    Private Sub txtPromoterHolding14_CY_twe_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPromoterHolding14_CY_twe.TextChanged
        Me.txtNoofsharesheldbypromoters_CY.Text = Val(Me.txtPromoterHolding01_CY_twe.Text) + Val(Me.txtPromoterHolding02_CY_twe.Text) + Val(Me.txtPromoterHolding03_CY_twe.Text) + Val(Me.txtPromoterHolding04_CY_twe.Text) + Val(Me.txtPromoterHolding05_CY_twe.Text) + Val(Me.txtPromoterHolding06_CY_twe.Text) + Val(Me.txtPromoterHolding07_CY_twe.Text) + Val(Me.txtPromoterHolding08_CY_twe.Text) + Val(Me.txtPromoterHolding09_CY_twe.Text) + Val(Me.txtPromoterHolding10_CY_twe.Text) + Val(Me.txtPromoterHolding11_CY_twe.Text) + Val(Me.txtPromoterHolding12_CY_twe.Text) + Val(Me.txtPromoterHolding13_CY_twe.Text) + Val(Me.txtPromoterHolding14_CY_twe.Text)
        SHARESHOLDINGBYPROMOTERS()
    End Sub
''' <summary>
''' One shared total for the other-holding group, with no CY/PY split; boxes 12, 13 and 14 each
''' trigger the same fourteen-box sum, and nothing is called afterwards.
''' </summary>
Private Sub txtOtherHolding12_twe_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtOtherHolding12_twe.TextChanged
    Me.txtOtherHoldingTotal.Text = Val(Me.txtOtherHolding01_twe.Text) + Val(Me.txtOtherHolding02_twe.Text) + Val(Me.txtOtherHolding03_twe.Text) + Val(Me.txtOtherHolding04_twe.Text) + Val(Me.txtOtherHolding05_twe.Text) + Val(Me.txtOtherHolding06_twe.Text) + Val(Me.txtOtherHolding07_twe.Text) + Val(Me.txtOtherHolding08_twe.Text) + Val(Me.txtOtherHolding09_twe.Text) + Val(Me.txtOtherHolding10_twe.Text) + Val(Me.txtOtherHolding11_twe.Text) + Val(Me.txtOtherHolding12_twe.Text) + Val(Me.txtOtherHolding13_twe.Text) + Val(Me.txtOtherHolding14_twe.Text)


End Sub
    ''' <summary>
    ''' Repeats the box-12 sum, so whichever of the three boxes changes, txtOtherHoldingTotal holds
    ''' the Val sum of all fourteen; entries "5", "x7" and "7x" count as 5, 0 and 7.
    ''' </summary>
    Private Sub txtOtherHolding13_twe_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtOtherHolding13_twe.TextChanged
        Me.txtOtherHoldingTotal.Text = Val(Me.txtOtherHolding01_twe.Text) + Val(Me.txtOtherHolding02_twe.Text) + Val(Me.txtOtherHolding03_twe.Text) + Val(Me.txtOtherHolding04_twe.Text) + Val(Me.txtOtherHolding05_twe.Text) + Val(Me.txtOtherHolding06_twe.Text) + Val(Me.txtOtherHolding07_twe.Text) + Val(Me.txtOtherHolding08_twe.Text) + Val(Me.txtOtherHolding09_twe.Text) + Val(Me.txtOtherHolding10_twe.Text) + Val(Me.txtOtherHolding11_twe.Text) + Val(Me.txtOtherHolding12_twe.Text) + Val(Me.txtOtherHolding13_twe.Text) + Val(Me.txtOtherHolding14_twe.Text)


    End Sub


    ''' <summary>
    ''' Last of the three other-holding triggers; when every box is blank, Val gives 0 for each, so
    ''' the total shows 0 rather than staying empty.
    ''' </summary>
    Private Sub txtOtherHolding14_twe_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtOtherHolding14_twe.TextChanged
        Me.txtOtherHoldingTotal.Text = Val(Me.txtOtherHolding01_twe.Text) + Val(Me.txtOtherHolding02_twe.Text) + Val(Me.txtOtherHolding03_twe.Text) + Val(Me.txtOtherHolding04_twe.Text) + Val(Me.txtOtherHolding05_twe.Text) + Val(Me.txtOtherHolding06_twe.Text) + Val(Me.txtOtherHolding07_twe.Text) + Val(Me.txtOtherHolding08_twe.Text) + Val(Me.txtOtherHolding09_twe.Text) + Val(Me.txtOtherHolding10_twe.Text) + Val(Me.txtOtherHolding11_twe.Text) + Val(Me.txtOtherHolding12_twe.Text) + Val(Me.txtOtherHolding13_twe.Text) + Val(Me.txtOtherHolding14_twe.Text)


    End Sub

    ''' <summary>
    ''' Editing the CY pledged-share count does no arithmetic here; it reruns
    ''' PromoterShareHoldingDeatails and then PracExptnwithpublicsharehlidng, both without
    ''' arguments, so whatever they use comes from the form rather than from this event.
    ''' </summary>
    Private Sub txtNoofsharesonwhichsharesarepledged_CY_twe_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNoofsharesonwhichsharesarepledged_CY_twe.TextChanged
        ' Ordered before PracExptnwithpublicsharehlidng so that any value this call writes is
        ' already in place when the second call reads the form.
        PromoterShareHoldingDeatails()
        PracExptnwithpublicsharehlidng()
    End Sub

    ''' <summary>
    ''' The PY pledged box triggers exactly the same two calls as the CY one, so neither helper is
    ''' told which year's box changed.
    ''' </summary>
    Private Sub txtNoofsharesonwhichsharesarepledged_PY_twe_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNoofsharesonwhichsharesarepledged_PY_twe.TextChanged
        PromoterShareHoldingDeatails()
        PracExptnwithpublicsharehlidng()
    End Sub

    ''' <summary>
    ''' The CY reconciliation total is refreshed when item 13 changes, summing items 01 to 14 as
    ''' entered; no follow-up method is called.
    ''' </summary>
    Private Sub txtReconciliationItem13_CY_twe_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtReconciliationItem13_CY_twe.TextChanged
        ' All fourteen items are added, so signed entries net out: "1000", "200" and "-50" give
        ' 1150, because Val keeps a leading minus sign.
        Me.txtReconciliationofnumberofsharesatbeginningandatthe_CY.Text = Val(Me.txtReconciliationItem01_CY_twe.Text) + Val(Me.txtReconciliationItem02_CY_twe.Text) + Val(Me.txtReconciliationItem03_CY_twe.Text) + Val(Me.txtReconciliationItem04_CY_twe.Text) + Val(Me.txtReconciliationItem05_CY_twe.Text) + Val(Me.txtReconciliationItem06_CY_twe.Text) + Val(Me.txtReconciliationItem07_CY_twe.Text) + Val(Me.txtReconciliationItem08_CY_twe.Text) + Val(Me.txtReconciliationItem09_CY_twe.Text) + Val(Me.txtReconciliationItem10_CY_twe.Text) + Val(Me.txtReconciliationItem11_CY_twe.Text) + Val(Me.txtReconciliationItem12_CY_twe.Text) + Val(Me.txtReconciliationItem13_CY_twe.Text) + Val(Me.txtReconciliationItem14_CY_twe.Text)
    End Sub


End Class
