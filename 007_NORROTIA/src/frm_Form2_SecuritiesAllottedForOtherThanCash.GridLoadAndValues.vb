Imports System.Net.Mail
Imports W23ACEntity
Imports WebUtilCs.AppConfigFile
Imports WebUtilCs
Imports WebUtil23ACCs
Imports W23ACBLL.BigDecimal
Partial Public Class frm_Form2_SecuritiesAllottedForOtherThanCash
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Index of the row in W023CBL.grdAllotOFS that LoadGridData reads; it must point at an
    ''' existing item before that call, since every read goes through Items(extRowInd).
    ''' </summary>
    Dim extRowInd As Integer
    ''' <summary>
    ''' When True, ValidateEquityValues overwrites the three equity per-unit boxes with
    ''' W023CBL.INSUFFNO whenever a count other than empty or INSUFFNO is present.
    ''' </summary>
    Private bAnnualRecurring As Boolean

    ''' <summary>
    ''' Copies one grid row into the screen by fixed column position. Columns 2 and 3 are the from
    ''' and to dates, 4 the allotment number and 5 to 8 the four type flags. Then come blocks of
    ''' four columns in the order equity, preference, debenture, others: 9-12 numbers, 13-16 nominal
    ''' per unit, 17-20 nominal total, and so on through 49-52. Columns 53 and 54 set the two radio
    ''' pairs. The argument e is not read.
    ''' </summary>
    Private Sub LoadGridData(ByVal e As Integer)
        dtpDtOfAllotment.Checked = True
        ' The cell text is converted implicitly to a date, so text that does not parse as a date
        ' raises an error here.
        dtpDtOfAllotment.Value = W023CBL.grdAllotOFS.Items(extRowInd).SubItems(2).Text
        ' An empty to-date cell leaves dtpToOfAllotment with whatever value and checked state it
        ' already had.
        If W023CBL.grdAllotOFS.Items(extRowInd).SubItems(3).Text.Trim.Length <> 0 Then
            dtpToOfAllotment.Value = W023CBL.grdAllotOFS.Items(extRowInd).SubItems(3).Text
            dtpToOfAllotment.Checked = True
        End If
        txtAllotmentNo.Text = W023CBL.grdAllotOFS.Items(extRowInd).SubItems(4).Text
        ' A flag of "N" checks the box; any other text, including empty, unchecks it. The next
        ' three flags follow the same rule.
        If W023CBL.grdAllotOFS.Items(extRowInd).SubItems(5).Text = "N" Then
            chkEquity.Checked = True
        Else
            chkEquity.Checked = False
        End If
        If W023CBL.grdAllotOFS.Items(extRowInd).SubItems(6).Text = "N" Then
            chkPreference.Checked = True
        Else
            chkPreference.Checked = False
        End If
        If W023CBL.grdAllotOFS.Items(extRowInd).SubItems(7).Text = "N" Then
            chkDebenture.Checked = True
        Else
            chkDebenture.Checked = False
        End If
        If W023CBL.grdAllotOFS.Items(extRowInd).SubItems(8).Text = "N" Then
            chkOthers.Checked = True
        Else
            chkOthers.Checked = False
        End If
        ' Filling these boxes raises the TextChanged handlers below, so per-unit and total boxes
        ' loaded here may be cleared or recomputed from counts and totals as later boxes arrive.
        txtNumberEquity.Text = W023CBL.grdAllotOFS.Items(extRowInd).SubItems(9).Text
        txtNumberPreference.Text = W023CBL.grdAllotOFS.Items(extRowInd).SubItems(10).Text
        txtNumberDebenture.Text = W023CBL.grdAllotOFS.Items(extRowInd).SubItems(11).Text
        txtNumberOthers.Text = W023CBL.grdAllotOFS.Items(extRowInd).SubItems(12).Text
        txtNominalPerUnitEquity.Text = W023CBL.grdAllotOFS.Items(extRowInd).SubItems(13).Text
        txtNominalPerUnitPreference.Text = W023CBL.grdAllotOFS.Items(extRowInd).SubItems(14).Text
        txtNominalPerUnitDebenture.Text = W023CBL.grdAllotOFS.Items(extRowInd).SubItems(15).Text
        txtNominalPerUnitOthers.Text = W023CBL.grdAllotOFS.Items(extRowInd).SubItems(16).Text
        txtNominalTotalEquity.Text = W023CBL.grdAllotOFS.Items(extRowInd).SubItems(17).Text
        txtNominalTotalPreference.Text = W023CBL.grdAllotOFS.Items(extRowInd).SubItems(18).Text
        txtNominalTotalDebenture.Text = W023CBL.grdAllotOFS.Items(extRowInd).SubItems(19).Text
        txtNominalTotalOthers.Text = W023CBL.grdAllotOFS.Items(extRowInd).SubItems(20).Text
        txtPaidUpPerUnitEquity.Text = W023CBL.grdAllotOFS.Items(extRowInd).SubItems(21).Text
        txtPaidUpPerUnitPreference.Text = W023CBL.grdAllotOFS.Items(extRowInd).SubItems(22).Text
        txtPaidUpPerUnitDebenture.Text = W023CBL.grdAllotOFS.Items(extRowInd).SubItems(23).Text
        txtPaidUpPerUnitOthers.Text = W023CBL.grdAllotOFS.Items(extRowInd).SubItems(24).Text
        txtPremiumPerUnitEquity.Text = W023CBL.grdAllotOFS.Items(extRowInd).SubItems(25).Text
        txtPremiumPerUnitPreference.Text = W023CBL.grdAllotOFS.Items(extRowInd).SubItems(26).Text
        txtPremiumPerUnitDebenture.Text = W023CBL.grdAllotOFS.Items(extRowInd).SubItems(27).Text
        txtPremiumPerUnitOthers.Text = W023CBL.grdAllotOFS.Items(extRowInd).SubItems(28).Text
        txtPremiumTotalEquity.Text = W023CBL.grdAllotOFS.Items(extRowInd).SubItems(29).Text
        txtPremiumTotalPreference.Text = W023CBL.grdAllotOFS.Items(extRowInd).SubItems(30).Text
        txtPremiumTotalDebenture.Text = W023CBL.grdAllotOFS.Items(extRowInd).SubItems(31).Text
        txtPremiumTotalOthers.Text = W023CBL.grdAllotOFS.Items(extRowInd).SubItems(32).Text
        txtDiscountPerUnitEquity.Text = W023CBL.grdAllotOFS.Items(extRowInd).SubItems(33).Text
        txtDiscountPerUnitPreference.Text = W023CBL.grdAllotOFS.Items(extRowInd).SubItems(34).Text
        txtDiscountPerUnitDebenture.Text = W023CBL.grdAllotOFS.Items(extRowInd).SubItems(35).Text
        txtDiscountPerUnitOthers.Text = W023CBL.grdAllotOFS.Items(extRowInd).SubItems(36).Text
        txtDiscountTotalEquity.Text = W023CBL.grdAllotOFS.Items(extRowInd).SubItems(37).Text
        txtDiscountTotalPreference.Text = W023CBL.grdAllotOFS.Items(extRowInd).SubItems(38).Text
        txtDiscountTotalDebenture.Text = W023CBL.grdAllotOFS.Items(extRowInd).SubItems(39).Text
        txtDiscountTotalOthers.Text = W023CBL.grdAllotOFS.Items(extRowInd).SubItems(40).Text
        txtOtherDetail1Equity.Text = W023CBL.grdAllotOFS.Items(extRowInd).SubItems(41).Text
        txtOtherDetail1Preference.Text = W023CBL.grdAllotOFS.Items(extRowInd).SubItems(42).Text
        txtOtherDetail1Debenture.Text = W023CBL.grdAllotOFS.Items(extRowInd).SubItems(43).Text
        txtOtherDetail1Others.Text = W023CBL.grdAllotOFS.Items(extRowInd).SubItems(44).Text
        txtOtherDetail2Equity.Text = W023CBL.grdAllotOFS.Items(extRowInd).SubItems(45).Text
        txtOtherDetail2Preference.Text = W023CBL.grdAllotOFS.Items(extRowInd).SubItems(46).Text
        txtOtherDetail2Debenture.Text = W023CBL.grdAllotOFS.Items(extRowInd).SubItems(47).Text
        txtOtherDetail2Others.Text = W023CBL.grdAllotOFS.Items(extRowInd).SubItems(48).Text
        txtOtherDetail3Equity.Text = W023CBL.grdAllotOFS.Items(extRowInd).SubItems(49).Text
        txtOtherDetail3Preference.Text = W023CBL.grdAllotOFS.Items(extRowInd).SubItems(50).Text
        txtOtherDetail3Debenture.Text = W023CBL.grdAllotOFS.Items(extRowInd).SubItems(51).Text
        txtOtherDetail3Others.Text = W023CBL.grdAllotOFS.Items(extRowInd).SubItems(52).Text
        ' "N" selects rdoOFSPhysReg and empty selects rdoOFSPhysUnReg; any other text leaves both
        ' buttons as they were. Column 54 follows the same rule for its pair.
        If W023CBL.grdAllotOFS.Items(extRowInd).SubItems(53).Text = "N" Then
            rdoOFSPhysReg.Checked = True
        ElseIf W023CBL.grdAllotOFS.Items(extRowInd).SubItems(53).Text = "" Then
            rdoOFSPhysUnReg.Checked = True
        End If
        If W023CBL.grdAllotOFS.Items(extRowInd).SubItems(54).Text = "N" Then
            rdoOFSConsForOFSPhysical.Checked = True
        ElseIf W023CBL.grdAllotOFS.Items(extRowInd).SubItems(54).Text = "" Then
            rdoOFSConsForOFSPhysical1.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Keeps the equity per-unit boxes in step with the count and totals. It first settles the
    ''' premium/discount exclusion, then lets ValidateEquityValues clear or mark fields, then
    ''' divides each non-empty total by the count.
    ''' </summary>
    Private Sub EquityValues_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDiscountTotalEquity.TextChanged, txtNominalTotalEquity.TextChanged _
                                                                                                     , txtNumberEquity.TextChanged, txtPremiumTotalEquity.TextChanged
        If chkEquity.Checked Then
            ' A premium total that is neither empty nor INSUFFNO rules out a discount, so the
            ' discount boxes are blanked and the discount total locked; an empty or INSUFFNO
            ' premium reopens it. Blanking txtDiscountTotalEquity raises this handler again before
            ' the current run goes on.
            If txtPremiumTotalEquity.Text.Trim.Length > 0 And txtPremiumTotalEquity.Text <> W023CBL.INSUFFNO Then
                txtDiscountPerUnitEquity.Text = ""
                txtDiscountTotalEquity.Text = ""
                txtDiscountTotalEquity.Enabled = False
            Else
                txtDiscountTotalEquity.Enabled = True
            End If
        End If
        ' Runs before the divisions so that a count that is empty or INSUFFNO has already cleared
        ' or marked the totals they would read.
        ValidateEquityValues()
        ' Val parses only the leading number, so a count of "100" with a total of "1000" gives a
        ' per unit of 10, while "1,000" reads as 1. The count must be above zero, which also keeps
        ' the division from being by zero.
        If Val(txtNumberEquity.Text) > 0 And txtNominalTotalEquity.Text.Trim <> "" Then
            txtNominalPerUnitEquity.Text = Val(txtNominalTotalEquity.Text) / Val(txtNumberEquity.Text)
        End If
        If Val(txtNumberEquity.Text) > 0 And txtPremiumTotalEquity.Text.Trim <> "" Then
            txtPremiumPerUnitEquity.Text = Val(txtPremiumTotalEquity.Text) / Val(txtNumberEquity.Text)
        End If
        If Val(txtNumberEquity.Text) > 0 And txtDiscountTotalEquity.Text.Trim <> "" Then
            txtDiscountPerUnitEquity.Text = Val(txtDiscountTotalEquity.Text) / Val(txtNumberEquity.Text)
        End If
    End Sub

    ''' <summary>
    ''' Called from EquityValues_TextChanged; changes to the debenture boxes do not run it. It
    ''' reads and writes only equity boxes, and does nothing unless chkEquity is checked.
    ''' </summary>
    Private Sub ValidateEquityValues()
        If chkEquity.Checked Then
            ' An INSUFFNO count marks nominal per unit and total as INSUFFNO too, an empty count
            ' blanks both, and a numeric count leaves them alone. Premium and discount below
            ' follow the same pattern.
            If txtNumberEquity.Text = W023CBL.INSUFFNO Then
                txtNominalPerUnitEquity.Text = W023CBL.INSUFFNO
                txtNominalTotalEquity.Text = W023CBL.INSUFFNO
            ElseIf txtNumberEquity.Text.Trim = "" Then
                txtNominalPerUnitEquity.Text = ""
                txtNominalTotalEquity.Text = ""
            End If
            ' A total left empty blanks its per-unit box even when the count is numeric, so a per
            ' unit never stands without its total.
            If txtNominalTotalEquity.Text.Trim = "" Then
                txtNominalPerUnitEquity.Text = ""
            End If
            If txtNumberEquity.Text = W023CBL.INSUFFNO Then
                txtPremiumPerUnitEquity.Text = W023CBL.INSUFFNO
                txtPremiumTotalEquity.Text = W023CBL.INSUFFNO
            ElseIf txtNumberEquity.Text.Trim = "" Then
                txtPremiumPerUnitEquity.Text = ""
                txtPremiumTotalEquity.Text = ""
            End If
            If txtPremiumTotalEquity.Text.Trim = "" Then
                txtPremiumPerUnitEquity.Text = ""
            End If
            If txtNumberEquity.Text = W023CBL.INSUFFNO Then
                txtDiscountPerUnitEquity.Text = W023CBL.INSUFFNO
                txtDiscountTotalEquity.Text = W023CBL.INSUFFNO
            ElseIf txtNumberEquity.Text.Trim = "" Then
                txtDiscountPerUnitEquity.Text = ""
                txtDiscountTotalEquity.Text = ""
            End If
            If txtDiscountTotalEquity.Text.Trim = "" Then
                txtDiscountPerUnitEquity.Text = ""
            End If
            ' With a real count, the per-unit boxes are marked INSUFFNO. When called from
            ' EquityValues_TextChanged, that handler's divisions run afterwards and replace any of
            ' these whose total is non-empty and whose count parses above zero.
            If bAnnualRecurring Then
                If txtNumberEquity.Text.Trim.Length > 0 And txtNumberEquity.Text <> W023CBL.INSUFFNO Then
                    txtNominalPerUnitEquity.Text = W023CBL.INSUFFNO
                    txtPremiumPerUnitEquity.Text = W023CBL.INSUFFNO
                    txtDiscountPerUnitEquity.Text = W023CBL.INSUFFNO
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same steps as EquityValues_TextChanged for the preference boxes, gated by chkPreference. For
    ''' example, a count of 50 with a premium total of 250 gives a premium per unit of 5 and locks
    ''' the discount total.
    ''' </summary>
    Private Sub PreferenceValues_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDiscountTotalPreference.TextChanged, txtNominalTotalPreference.TextChanged _
                                                                                                         , txtNumberPreference.TextChanged, txtPremiumTotalPreference.TextChanged
        If chkPreference.Checked Then
            If txtPremiumTotalPreference.Text.Trim.Length > 0 And txtPremiumTotalPreference.Text <> W023CBL.INSUFFNO Then
                txtDiscountPerUnitPreference.Text = ""
                txtDiscountTotalPreference.Text = ""
                txtDiscountTotalPreference.Enabled = False
            Else
                txtDiscountTotalPreference.Enabled = True
            End If
        End If
        ' Clearing or marking runs before the divisions, in the same order as the equity handler.
        ValidatePreferenceValues()
        If Val(txtNumberPreference.Text) > 0 And txtNominalTotalPreference.Text.Trim <> "" Then
            txtNominalPerUnitPreference.Text = Val(txtNominalTotalPreference.Text) / Val(txtNumberPreference.Text)
        End If
        If Val(txtNumberPreference.Text) > 0 And txtPremiumTotalPreference.Text.Trim <> "" Then
            txtPremiumPerUnitPreference.Text = Val(txtPremiumTotalPreference.Text) / Val(txtNumberPreference.Text)
        End If
        ' With chkPreference checked, a discount total can only remain here when the premium total
        ' was empty or INSUFFNO, since the premium check above blanks it otherwise.
        If Val(txtNumberPreference.Text) > 0 And txtDiscountTotalPreference.Text.Trim <> "" Then
            txtDiscountPerUnitPreference.Text = Val(txtDiscountTotalPreference.Text) / Val(txtNumberPreference.Text)
        End If
    End Sub

End Class
