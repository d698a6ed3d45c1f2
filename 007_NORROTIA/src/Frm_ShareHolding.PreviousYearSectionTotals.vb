Imports W23ACBLL
Imports W23AC.common.Utility
Imports W23ACBLL.clsMasters
Imports W23ACBLL.clsReports
Imports W23ACEntity
Imports System.Math
Imports RegistrationCommn
Imports Brasatia.Web.WebUtil23AC
Imports W23ACBLL.clsXmlMastersCS
Imports W23ACBLL.clsDESendEmail
Partial Public Class Frm_ShareHolding
    Inherits Form

    ''' <summary>
    ''' Keeps two section totals on the shareholding form in step with their inputs as the user
    ''' types. Each TextChanged handler reacts to one category box, but it adds up every box of its
    ''' section again from scratch with Val and writes the result into that section's total box.
    ''' Because of this, a total never depends on which box changed or on the order in which the
    ''' boxes were filled. The first group fills TB_CH_SubCommon_TS_Previous_Total, and its sum also
    ''' draws on the two TB_CH_Privilege_TotalShareholder_Previous boxes. The promoter group fills
    ''' TB_ROC_PromoterNS1_Previous_Total and then calls Total_Sum, so its changes flow on to the
    ''' form-wide figures.
    ''' </summary>
    Private Sub TB_CH_SubCommon_TS_Previous_Company_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_CH_SubCommon_TS_Previous_Company.TextChanged
        ' Val reads the leading number in each box and gives 0 for empty or non-numeric text, so
        ' blank boxes never raise an error. The Double sum is turned back into text when it is
        ' assigned. Example: Promoters "100", Company "150", Others_1 "20a" and every other box
        ' empty gives 100 + 150 + 20 = 270, shown as "270".
        TB_CH_SubCommon_TS_Previous_Total.Text = Val(TB_CH_SubCommon_TS_Previous_Promoters.Text) + Val(TB_CH_SubCommon_TS_Previous_Company.Text) + Val(TB_CH_SubCommon_TS_Previous_FirmLLP.Text) + Val(TB_CH_SubCommon_TS_Previous_Others_1.Text) + Val(TB_CH_SubCommon_TS_Previous_LimitedLiabilityPartnership.Text) + Val(TB_CH_SubCommon_TS_Previous_IndividualHUF.Text) + Val(TB_CH_SubCommon_TS_Previous_InCorporatedBody.Text) + Val(TB_CH_SubCommon_TS_Previous_ControlledByGovt.Text) + Val(TB_CH_SubCommon_TS_Previous_ExpandingPersonCommunity.Text) + Val(TB_CH_SubCommon_TS_Previous_Director.Text) + Val(TB_CH_SubCommon_TS_Previous_NRIForeignNational.Text) + Val(TB_CH_SubCommon_TS_Previous_NRINonRepatriacy.Text) + Val(TB_CH_Privilege_TotalShareholder_Previous_Subsidiary.Text) + Val(TB_CH_Privilege_TotalShareholder_Previous_Others.Text)
    End Sub

    ''' <summary>
    ''' Runs the same full sum as the Company handler. Firing on FirmLLP changes only which edit
    ''' triggers it, not what is added.
    ''' </summary>
    Private Sub TB_CH_SubCommon_TS_Previous_FirmLLP_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_CH_SubCommon_TS_Previous_FirmLLP.TextChanged
        ' Val stops at the first character it cannot read as part of a number, and a comma is one
        ' of them, so typing "1,000" here counts as 1, not 1000. Spaces are skipped, so "1 000"
        ' counts as 1000.
        TB_CH_SubCommon_TS_Previous_Total.Text = Val(TB_CH_SubCommon_TS_Previous_Promoters.Text) + Val(TB_CH_SubCommon_TS_Previous_Company.Text) + Val(TB_CH_SubCommon_TS_Previous_FirmLLP.Text) + Val(TB_CH_SubCommon_TS_Previous_Others_1.Text) + Val(TB_CH_SubCommon_TS_Previous_LimitedLiabilityPartnership.Text) + Val(TB_CH_SubCommon_TS_Previous_IndividualHUF.Text) + Val(TB_CH_SubCommon_TS_Previous_InCorporatedBody.Text) + Val(TB_CH_SubCommon_TS_Previous_ControlledByGovt.Text) + Val(TB_CH_SubCommon_TS_Previous_ExpandingPersonCommunity.Text) + Val(TB_CH_SubCommon_TS_Previous_Director.Text) + Val(TB_CH_SubCommon_TS_Previous_NRIForeignNational.Text) + Val(TB_CH_SubCommon_TS_Previous_NRINonRepatriacy.Text) + Val(TB_CH_Privilege_TotalShareholder_Previous_Subsidiary.Text) + Val(TB_CH_Privilege_TotalShareholder_Previous_Others.Text)
    End Sub

    Private Sub TB_CH_SubCommon_TS_Previous_Others_1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_CH_SubCommon_TS_Previous_Others_1.TextChanged
        ' Val always treats the period as the decimal point, whatever the machine's culture, so
        ' "12.5" adds 12.5 and the total can show a fraction.
        TB_CH_SubCommon_TS_Previous_Total.Text = Val(TB_CH_SubCommon_TS_Previous_Promoters.Text) + Val(TB_CH_SubCommon_TS_Previous_Company.Text) + Val(TB_CH_SubCommon_TS_Previous_FirmLLP.Text) + Val(TB_CH_SubCommon_TS_Previous_Others_1.Text) + Val(TB_CH_SubCommon_TS_Previous_LimitedLiabilityPartnership.Text) + Val(TB_CH_SubCommon_TS_Previous_IndividualHUF.Text) + Val(TB_CH_SubCommon_TS_Previous_InCorporatedBody.Text) + Val(TB_CH_SubCommon_TS_Previous_ControlledByGovt.Text) + Val(TB_CH_SubCommon_TS_Previous_ExpandingPersonCommunity.Text) + Val(TB_CH_SubCommon_TS_Previous_Director.Text) + Val(TB_CH_SubCommon_TS_Previous_NRIForeignNational.Text) + Val(TB_CH_SubCommon_TS_Previous_NRINonRepatriacy.Text) + Val(TB_CH_Privilege_TotalShareholder_Previous_Subsidiary.Text) + Val(TB_CH_Privilege_TotalShareholder_Previous_Others.Text)
    End Sub

    Private Sub TB_CH_SubCommon_TS_Previous_LimitedLiabilityPartnership_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_CH_SubCommon_TS_Previous_LimitedLiabilityPartnership.TextChanged
        ' The sum is rebuilt from all fourteen boxes on every change rather than adjusted by the
        ' difference in one box, so clearing this box simply drops its value from the next total.
        TB_CH_SubCommon_TS_Previous_Total.Text = Val(TB_CH_SubCommon_TS_Previous_Promoters.Text) + Val(TB_CH_SubCommon_TS_Previous_Company.Text) + Val(TB_CH_SubCommon_TS_Previous_FirmLLP.Text) + Val(TB_CH_SubCommon_TS_Previous_Others_1.Text) + Val(TB_CH_SubCommon_TS_Previous_LimitedLiabilityPartnership.Text) + Val(TB_CH_SubCommon_TS_Previous_IndividualHUF.Text) + Val(TB_CH_SubCommon_TS_Previous_InCorporatedBody.Text) + Val(TB_CH_SubCommon_TS_Previous_ControlledByGovt.Text) + Val(TB_CH_SubCommon_TS_Previous_ExpandingPersonCommunity.Text) + Val(TB_CH_SubCommon_TS_Previous_Director.Text) + Val(TB_CH_SubCommon_TS_Previous_NRIForeignNational.Text) + Val(TB_CH_SubCommon_TS_Previous_NRINonRepatriacy.Text) + Val(TB_CH_Privilege_TotalShareholder_Previous_Subsidiary.Text) + Val(TB_CH_Privilege_TotalShareholder_Previous_Others.Text)
    End Sub

    Private Sub TB_CH_SubCommon_TS_Previous_IndividualHUF_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_CH_SubCommon_TS_Previous_IndividualHUF.TextChanged
        ' Every handler of this section lists the same fourteen boxes. A new category has to be
        ' added to each copy, or the total will differ depending on which box was edited last.
        TB_CH_SubCommon_TS_Previous_Total.Text = Val(TB_CH_SubCommon_TS_Previous_Promoters.Text) + Val(TB_CH_SubCommon_TS_Previous_Company.Text) + Val(TB_CH_SubCommon_TS_Previous_FirmLLP.Text) + Val(TB_CH_SubCommon_TS_Previous_Others_1.Text) + Val(TB_CH_SubCommon_TS_Previous_LimitedLiabilityPartnership.Text) + Val(TB_CH_SubCommon_TS_Previous_IndividualHUF.Text) + Val(TB_CH_SubCommon_TS_Previous_InCorporatedBody.Text) + Val(TB_CH_SubCommon_TS_Previous_ControlledByGovt.Text) + Val(TB_CH_SubCommon_TS_Previous_ExpandingPersonCommunity.Text) + Val(TB_CH_SubCommon_TS_Previous_Director.Text) + Val(TB_CH_SubCommon_TS_Previous_NRIForeignNational.Text) + Val(TB_CH_SubCommon_TS_Previous_NRINonRepatriacy.Text) + Val(TB_CH_Privilege_TotalShareholder_Previous_Subsidiary.Text) + Val(TB_CH_Privilege_TotalShareholder_Previous_Others.Text)
    End Sub

    Private Sub TB_CH_SubCommon_TS_Previous_InCorporatedBody_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_CH_SubCommon_TS_Previous_InCorporatedBody.TextChanged
        ' Val reads a leading minus sign, so "-5" typed in any of these boxes lowers the total by
        ' 5.
        TB_CH_SubCommon_TS_Previous_Total.Text = Val(TB_CH_SubCommon_TS_Previous_Promoters.Text) + Val(TB_CH_SubCommon_TS_Previous_Company.Text) + Val(TB_CH_SubCommon_TS_Previous_FirmLLP.Text) + Val(TB_CH_SubCommon_TS_Previous_Others_1.Text) + Val(TB_CH_SubCommon_TS_Previous_LimitedLiabilityPartnership.Text) + Val(TB_CH_SubCommon_TS_Previous_IndividualHUF.Text) + Val(TB_CH_SubCommon_TS_Previous_InCorporatedBody.Text) + Val(TB_CH_SubCommon_TS_Previous_ControlledByGovt.Text) + Val(TB_CH_SubCommon_TS_Previous_ExpandingPersonCommunity.Text) + Val(TB_CH_SubCommon_TS_Previous_Director.Text) + Val(TB_CH_SubCommon_TS_Previous_NRIForeignNational.Text) + Val(TB_CH_SubCommon_TS_Previous_NRINonRepatriacy.Text) + Val(TB_CH_Privilege_TotalShareholder_Previous_Subsidiary.Text) + Val(TB_CH_Privilege_TotalShareholder_Previous_Others.Text)
    End Sub

    Private Sub TB_CH_SubCommon_TS_Previous_ControlledByGovt_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_CH_SubCommon_TS_Previous_ControlledByGovt.TextChanged
        ' The two Privilege boxes at the end belong to another group of controls, yet their
        ' current text is part of this section total every time this recalculation runs.
        TB_CH_SubCommon_TS_Previous_Total.Text = Val(TB_CH_SubCommon_TS_Previous_Promoters.Text) + Val(TB_CH_SubCommon_TS_Previous_Company.Text) + Val(TB_CH_SubCommon_TS_Previous_FirmLLP.Text) + Val(TB_CH_SubCommon_TS_Previous_Others_1.Text) + Val(TB_CH_SubCommon_TS_Previous_LimitedLiabilityPartnership.Text) + Val(TB_CH_SubCommon_TS_Previous_IndividualHUF.Text) + Val(TB_CH_SubCommon_TS_Previous_InCorporatedBody.Text) + Val(TB_CH_SubCommon_TS_Previous_ControlledByGovt.Text) + Val(TB_CH_SubCommon_TS_Previous_ExpandingPersonCommunity.Text) + Val(TB_CH_SubCommon_TS_Previous_Director.Text) + Val(TB_CH_SubCommon_TS_Previous_NRIForeignNational.Text) + Val(TB_CH_SubCommon_TS_Previous_NRINonRepatriacy.Text) + Val(TB_CH_Privilege_TotalShareholder_Previous_Subsidiary.Text) + Val(TB_CH_Privilege_TotalShareholder_Previous_Others.Text)
    End Sub

    Private Sub TB_CH_SubCommon_TS_Previous_ExpandingPersonCommunity_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_CH_SubCommon_TS_Previous_ExpandingPersonCommunity.TextChanged
        ' Text that starts with letters, such as "abc12", gives 0 from Val, so such input adds
        ' nothing rather than failing.
        TB_CH_SubCommon_TS_Previous_Total.Text = Val(TB_CH_SubCommon_TS_Previous_Promoters.Text) + Val(TB_CH_SubCommon_TS_Previous_Company.Text) + Val(TB_CH_SubCommon_TS_Previous_FirmLLP.Text) + Val(TB_CH_SubCommon_TS_Previous_Others_1.Text) + Val(TB_CH_SubCommon_TS_Previous_LimitedLiabilityPartnership.Text) + Val(TB_CH_SubCommon_TS_Previous_IndividualHUF.Text) + Val(TB_CH_SubCommon_TS_Previous_InCorporatedBody.Text) + Val(TB_CH_SubCommon_TS_Previous_ControlledByGovt.Text) + Val(TB_CH_SubCommon_TS_Previous_ExpandingPersonCommunity.Text) + Val(TB_CH_SubCommon_TS_Previous_Director.Text) + Val(TB_CH_SubCommon_TS_Previous_NRIForeignNational.Text) + Val(TB_CH_SubCommon_TS_Previous_NRINonRepatriacy.Text) + Val(TB_CH_Privilege_TotalShareholder_Previous_Subsidiary.Text) + Val(TB_CH_Privilege_TotalShareholder_Previous_Others.Text)
    End Sub

    Private Sub TB_CH_SubCommon_TS_Previous_Director_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_CH_SubCommon_TS_Previous_Director.TextChanged
        ' Writing the total box does not feed back into this sum, because the total box is not one
        ' of the fourteen terms read here.
        TB_CH_SubCommon_TS_Previous_Total.Text = Val(TB_CH_SubCommon_TS_Previous_Promoters.Text) + Val(TB_CH_SubCommon_TS_Previous_Company.Text) + Val(TB_CH_SubCommon_TS_Previous_FirmLLP.Text) + Val(TB_CH_SubCommon_TS_Previous_Others_1.Text) + Val(TB_CH_SubCommon_TS_Previous_LimitedLiabilityPartnership.Text) + Val(TB_CH_SubCommon_TS_Previous_IndividualHUF.Text) + Val(TB_CH_SubCommon_TS_Previous_InCorporatedBody.Text) + Val(TB_CH_SubCommon_TS_Previous_ControlledByGovt.Text) + Val(TB_CH_SubCommon_TS_Previous_ExpandingPersonCommunity.Text) + Val(TB_CH_SubCommon_TS_Previous_Director.Text) + Val(TB_CH_SubCommon_TS_Previous_NRIForeignNational.Text) + Val(TB_CH_SubCommon_TS_Previous_NRINonRepatriacy.Text) + Val(TB_CH_Privilege_TotalShareholder_Previous_Subsidiary.Text) + Val(TB_CH_Privilege_TotalShareholder_Previous_Others.Text)
    End Sub

    Private Sub TB_CH_SubCommon_TS_Previous_NRIForeignNational_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_CH_SubCommon_TS_Previous_NRIForeignNational.TextChanged
        ' This runs on each keystroke, so while "250" is typed the total passes through the sums
        ' for 2, 25 and 250 in turn.
        TB_CH_SubCommon_TS_Previous_Total.Text = Val(TB_CH_SubCommon_TS_Previous_Promoters.Text) + Val(TB_CH_SubCommon_TS_Previous_Company.Text) + Val(TB_CH_SubCommon_TS_Previous_FirmLLP.Text) + Val(TB_CH_SubCommon_TS_Previous_Others_1.Text) + Val(TB_CH_SubCommon_TS_Previous_LimitedLiabilityPartnership.Text) + Val(TB_CH_SubCommon_TS_Previous_IndividualHUF.Text) + Val(TB_CH_SubCommon_TS_Previous_InCorporatedBody.Text) + Val(TB_CH_SubCommon_TS_Previous_ControlledByGovt.Text) + Val(TB_CH_SubCommon_TS_Previous_ExpandingPersonCommunity.Text) + Val(TB_CH_SubCommon_TS_Previous_Director.Text) + Val(TB_CH_SubCommon_TS_Previous_NRIForeignNational.Text) + Val(TB_CH_SubCommon_TS_Previous_NRINonRepatriacy.Text) + Val(TB_CH_Privilege_TotalShareholder_Previous_Subsidiary.Text) + Val(TB_CH_Privilege_TotalShareholder_Previous_Others.Text)
    End Sub

    Private Sub TB_CH_SubCommon_TS_Previous_NRINonRepatriacy_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_CH_SubCommon_TS_Previous_NRINonRepatriacy.TextChanged
        ' The result is the same whichever handler of this section runs, since all of them read
        ' the same fourteen boxes at the moment of the change.
        TB_CH_SubCommon_TS_Previous_Total.Text = Val(TB_CH_SubCommon_TS_Previous_Promoters.Text) + Val(TB_CH_SubCommon_TS_Previous_Company.Text) + Val(TB_CH_SubCommon_TS_Previous_FirmLLP.Text) + Val(TB_CH_SubCommon_TS_Previous_Others_1.Text) + Val(TB_CH_SubCommon_TS_Previous_LimitedLiabilityPartnership.Text) + Val(TB_CH_SubCommon_TS_Previous_IndividualHUF.Text) + Val(TB_CH_SubCommon_TS_Previous_InCorporatedBody.Text) + Val(TB_CH_SubCommon_TS_Previous_ControlledByGovt.Text) + Val(TB_CH_SubCommon_TS_Previous_ExpandingPersonCommunity.Text) + Val(TB_CH_SubCommon_TS_Previous_Director.Text) + Val(TB_CH_SubCommon_TS_Previous_NRIForeignNational.Text) + Val(TB_CH_SubCommon_TS_Previous_NRINonRepatriacy.Text) + Val(TB_CH_Privilege_TotalShareholder_Previous_Subsidiary.Text) + Val(TB_CH_Privilege_TotalShareholder_Previous_Others.Text)
    End Sub

    Private Sub TB_ROC_PromoterNS1_Previous_CPs_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_ROC_PromoterNS1_Previous_CPs.TextChanged
        ' Unlike the first section, this sum uses only TB_ROC_PromoterNS1_Previous boxes,
        ' including this section's own Subsidiary box. Example: CPs "40", Directors "10", BVPs "5"
        ' and the rest empty gives 55.
        TB_ROC_PromoterNS1_Previous_Total.Text = Val(TB_ROC_PromoterNS1_Previous_CPs.Text) + Val(TB_ROC_PromoterNS1_Previous_Company.Text) + Val(TB_ROC_PromoterNS1_Previous_FirmLLP.Text) + Val(TB_ROC_PromoterNS1_Previous_Others1.Text) + Val(TB_ROC_PromoterNS1_Previous_Subsidiary.Text) + Val(TB_ROC_PromoterNS1_Previous_LLP.Text) + Val(TB_ROC_PromoterNS1_Previous_IndividualHUF.Text) + Val(TB_ROC_PromoterNS1_Previous_InCorpBody.Text) + Val(TB_ROC_PromoterNS1_Previous_UnderUniv.Text) + Val(TB_ROC_PromoterNS1_Previous_Directors.Text) + Val(TB_ROC_PromoterNS1_Previous_ExpPeronCom.Text) + Val(TB_ROC_PromoterNS1_Previous_NRIForeign.Text) + Val(TB_ROC_PromoterNS1_Previous_NRINonRepat.Text) + Val(TB_ROC_PromoterNS1_Previous_BVPs.Text)
        ' Total_Sum is called only after the promoter total has been written, so the overall
        ' recalculation starts once that box already holds the new sum. If Total_Sum reads that
        ' box, swapping these two lines would make it use the previous value.
        Total_Sum()
    End Sub

    ''' <summary>
    ''' Same recalculation as the CPs handler, triggered here by the Company box of the promoter
    ''' section.
    ''' </summary>
    Private Sub TB_ROC_PromoterNS1_Previous_Company_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_ROC_PromoterNS1_Previous_Company.TextChanged
        ' As in the first section, empty boxes count as 0 through Val, so the promoter total stays
        ' a valid number while the form is only partly filled.
        TB_ROC_PromoterNS1_Previous_Total.Text = Val(TB_ROC_PromoterNS1_Previous_CPs.Text) + Val(TB_ROC_PromoterNS1_Previous_Company.Text) + Val(TB_ROC_PromoterNS1_Previous_FirmLLP.Text) + Val(TB_ROC_PromoterNS1_Previous_Others1.Text) + Val(TB_ROC_PromoterNS1_Previous_Subsidiary.Text) + Val(TB_ROC_PromoterNS1_Previous_LLP.Text) + Val(TB_ROC_PromoterNS1_Previous_IndividualHUF.Text) + Val(TB_ROC_PromoterNS1_Previous_InCorpBody.Text) + Val(TB_ROC_PromoterNS1_Previous_UnderUniv.Text) + Val(TB_ROC_PromoterNS1_Previous_Directors.Text) + Val(TB_ROC_PromoterNS1_Previous_ExpPeronCom.Text) + Val(TB_ROC_PromoterNS1_Previous_NRIForeign.Text) + Val(TB_ROC_PromoterNS1_Previous_NRINonRepat.Text) + Val(TB_ROC_PromoterNS1_Previous_BVPs.Text)
        ' Each keystroke in a promoter box therefore also runs Total_Sum, so the overall figures
        ' move with every character typed, not only when the box loses focus.
        Total_Sum()
    End Sub

End Class
