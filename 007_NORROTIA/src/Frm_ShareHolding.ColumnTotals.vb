Partial Public Class Frm_ShareHolding
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Keeps the shareholding form's totals in step with its figures: each TextChanged handler
    ''' re-reads every box in one total's formula with Val (a total another handler wrote with
    ''' ReadTotal) and writes the sum into that total's box.
    ''' Each total is recomputed in full from the current box values rather than adjusted by a
    ''' difference, so the handlers do not depend on the order in which they run. Writing a new
    ''' value into a total's Text raises that box's own TextChanged, which drives a second tier. The
    ''' Col1 grand totals and Col2 grand totals 4 to 7 are themselves inputs to Col2_GrandTotal5HD,
    ''' Col2_GrandTotal3Total, Col3_GrandTotal1 and Col3_GrandTotal2. All state lives in the text
    ''' boxes, and every handler ignores its arguments e and i.
    ''' </summary>
    Private Sub txt_Col1_TotalNoClm_TextChanged(ByVal e As Object, ByVal i As System.EventArgs) Handles txt_Col1_TotalNoClm.TextChanged

        ' Val turns each box's text into a Double. Blank or non-numeric text counts as 0, and
        ' parsing stops at the first character Val cannot read, so "1,000" counts as 1 and "
        ' 12abc" as 12. For example, the values 10, 20, 0, 5 and 15 sum to 50, and that Double is
        ' converted implicitly to the string "50" for Text.
        txt_Col1_GrandTotalNoClm.Text = Val(txt_Col1_Total1NoClm.Text) + Val(txt_Col1_Total2NoClm.Text) + Val(txt_Col1_Total3NoClm.Text) + Val(txt_Col1_Total4NoClm.Text) + Val(txt_Col1_TotalNoClm.Text)

    End Sub
    Private Sub txt_Col1_Total2BP_TextChanged(ByVal e As Object, ByVal i As System.EventArgs) Handles txt_Col1_Total2BP.TextChanged

        ' The four BP handlers share this one formula, so editing any of Total2BP, Total3BP,
        ' Total4BP or TotalBP yields the same grand total. A change to the formula must be copied
        ' into all four.
        txt_Col1_GrandTotalBP.Text = Val(txt_Col1_Total1BP.Text) + Val(txt_Col1_Total2BP.Text) + Val(txt_Col1_Total3BP.Text) + Val(txt_Col1_Total4BP.Text) + Val(txt_Col1_TotalBP.Text)

    End Sub
    Private Sub txt_Col1_Total3BP_TextChanged(ByVal e As Object, ByVal i As System.EventArgs) Handles txt_Col1_Total3BP.TextChanged

        txt_Col1_GrandTotalBP.Text = Val(txt_Col1_Total1BP.Text) + Val(txt_Col1_Total2BP.Text) + Val(txt_Col1_Total3BP.Text) + Val(txt_Col1_Total4BP.Text) + Val(txt_Col1_TotalBP.Text)

    End Sub
    Private Sub txt_Col1_Total4BP_TextChanged(ByVal e As Object, ByVal i As System.EventArgs) Handles txt_Col1_Total4BP.TextChanged

        txt_Col1_GrandTotalBP.Text = Val(txt_Col1_Total1BP.Text) + Val(txt_Col1_Total2BP.Text) + Val(txt_Col1_Total3BP.Text) + Val(txt_Col1_Total4BP.Text) + Val(txt_Col1_TotalBP.Text)

    End Sub
    Private Sub txt_Col1_TotalBP_TextChanged(ByVal e As Object, ByVal i As System.EventArgs) Handles txt_Col1_TotalBP.TextChanged

        txt_Col1_GrandTotalBP.Text = Val(txt_Col1_Total1BP.Text) + Val(txt_Col1_Total2BP.Text) + Val(txt_Col1_Total3BP.Text) + Val(txt_Col1_Total4BP.Text) + Val(txt_Col1_TotalBP.Text)

    End Sub
    Private Sub txt_Col1_Total2CP_TextChanged(ByVal e As Object, ByVal i As System.EventArgs) Handles txt_Col1_Total2CP.TextChanged

        ' As with BP, the four CP handlers share this formula. The new GrandTotalCP text fires
        ' that box's own handler, which then refreshes Col3_GrandTotal1.
        txt_Col1_GrandTotalCP.Text = Val(txt_Col1_Total1CP.Text) + Val(txt_Col1_Total2CP.Text) + Val(txt_Col1_Total3CP.Text) + Val(txt_Col1_Total4CP.Text) + Val(txt_Col1_TotalCP.Text)

    End Sub
    Private Sub txt_Col1_Total3CP_TextChanged(ByVal e As Object, ByVal i As System.EventArgs) Handles txt_Col1_Total3CP.TextChanged

        txt_Col1_GrandTotalCP.Text = Val(txt_Col1_Total1CP.Text) + Val(txt_Col1_Total2CP.Text) + Val(txt_Col1_Total3CP.Text) + Val(txt_Col1_Total4CP.Text) + Val(txt_Col1_TotalCP.Text)

    End Sub
    Private Sub txt_Col1_Total4CP_TextChanged(ByVal e As Object, ByVal i As System.EventArgs) Handles txt_Col1_Total4CP.TextChanged

        txt_Col1_GrandTotalCP.Text = Val(txt_Col1_Total1CP.Text) + Val(txt_Col1_Total2CP.Text) + Val(txt_Col1_Total3CP.Text) + Val(txt_Col1_Total4CP.Text) + Val(txt_Col1_TotalCP.Text)

    End Sub
    Private Sub txt_Col1_TotalCP_TextChanged(ByVal e As Object, ByVal i As System.EventArgs) Handles txt_Col1_TotalCP.TextChanged

        txt_Col1_GrandTotalCP.Text = Val(txt_Col1_Total1CP.Text) + Val(txt_Col1_Total2CP.Text) + Val(txt_Col1_Total3CP.Text) + Val(txt_Col1_Total4CP.Text) + Val(txt_Col1_TotalCP.Text)

    End Sub
    Private Sub txt_Col1_Total2HD_TextChanged(ByVal e As Object, ByVal i As System.EventArgs) Handles txt_Col1_Total2HD.TextChanged

        ' The four HD handlers share this formula. GrandTotalHD in turn feeds Col3_GrandTotal2
        ' through its own TextChanged handler.
        txt_Col1_GrandTotalHD.Text = Val(txt_Col1_Total1HD.Text) + Val(txt_Col1_Total2HD.Text) + Val(txt_Col1_Total3HD.Text) + Val(txt_Col1_Total4HD.Text) + Val(txt_Col1_TotalHD.Text)

    End Sub
    Private Sub txt_Col1_Total3HD_TextChanged(ByVal e As Object, ByVal i As System.EventArgs) Handles txt_Col1_Total3HD.TextChanged

        txt_Col1_GrandTotalHD.Text = Val(txt_Col1_Total1HD.Text) + Val(txt_Col1_Total2HD.Text) + Val(txt_Col1_Total3HD.Text) + Val(txt_Col1_Total4HD.Text) + Val(txt_Col1_TotalHD.Text)

    End Sub
    Private Sub txt_Col1_Total4HD_TextChanged(ByVal e As Object, ByVal i As System.EventArgs) Handles txt_Col1_Total4HD.TextChanged

        txt_Col1_GrandTotalHD.Text = Val(txt_Col1_Total1HD.Text) + Val(txt_Col1_Total2HD.Text) + Val(txt_Col1_Total3HD.Text) + Val(txt_Col1_Total4HD.Text) + Val(txt_Col1_TotalHD.Text)

    End Sub
    Private Sub txt_Col1_TotalHD_TextChanged(ByVal e As Object, ByVal i As System.EventArgs) Handles txt_Col1_TotalHD.TextChanged

        txt_Col1_GrandTotalHD.Text = Val(txt_Col1_Total1HD.Text) + Val(txt_Col1_Total2HD.Text) + Val(txt_Col1_Total3HD.Text) + Val(txt_Col1_Total4HD.Text) + Val(txt_Col1_TotalHD.Text)

    End Sub
    Private Sub txt_Col2_Total1BP_TextChanged(ByVal e As Object, ByVal i As System.EventArgs) Handles txt_Col2_Total1BP.TextChanged

        ' Col2_GrandTotal1 adds the row-1 NoClm, BP, CP and HD boxes plus Total2NoClm. For
        ' example, 100 + 50 + 30 + 20 + 10 gives "210". The four handlers for this total repeat
        ' the same formula.
        txt_Col2_GrandTotal1.Text = Val(txt_Col2_Total1NoClm.Text) + Val(txt_Col2_Total1BP.Text) + Val(txt_Col2_Total1CP.Text) + Val(txt_Col2_Total1HD.Text) + Val(txt_Col2_Total2NoClm.Text)

    End Sub
    Private Sub txt_Col2_Total1CP_TextChanged(ByVal e As Object, ByVal i As System.EventArgs) Handles txt_Col2_Total1CP.TextChanged

        txt_Col2_GrandTotal1.Text = Val(txt_Col2_Total1NoClm.Text) + Val(txt_Col2_Total1BP.Text) + Val(txt_Col2_Total1CP.Text) + Val(txt_Col2_Total1HD.Text) + Val(txt_Col2_Total2NoClm.Text)

    End Sub
    Private Sub txt_Col2_Total1HD_TextChanged(ByVal e As Object, ByVal i As System.EventArgs) Handles txt_Col2_Total1HD.TextChanged

        txt_Col2_GrandTotal1.Text = Val(txt_Col2_Total1NoClm.Text) + Val(txt_Col2_Total1BP.Text) + Val(txt_Col2_Total1CP.Text) + Val(txt_Col2_Total1HD.Text) + Val(txt_Col2_Total2NoClm.Text)

    End Sub
    Private Sub txt_Col2_Total2NoClm_TextChanged(ByVal e As Object, ByVal i As System.EventArgs) Handles txt_Col2_Total2NoClm.TextChanged

        txt_Col2_GrandTotal1.Text = Val(txt_Col2_Total1NoClm.Text) + Val(txt_Col2_Total1BP.Text) + Val(txt_Col2_Total1CP.Text) + Val(txt_Col2_Total1HD.Text) + Val(txt_Col2_Total2NoClm.Text)

    End Sub
    Private Sub txt_Col2_Total2CP_TextChanged(ByVal e As Object, ByVal i As System.EventArgs) Handles txt_Col2_Total2CP.TextChanged

        ' Col2_GrandTotal2 sums five boxes that span rows 2 and 3: Total2BP, Total2CP, Total2HD,
        ' Total3NoClm and Total3BP. All four of its handlers use this same formula.
        txt_Col2_GrandTotal2.Text = Val(txt_Col2_Total2BP.Text) + Val(txt_Col2_Total2CP.Text) + Val(txt_Col2_Total2HD.Text) + Val(txt_Col2_Total3NoClm.Text) + Val(txt_Col2_Total3BP.Text)

    End Sub
    Private Sub txt_Col2_Total2HD_TextChanged(ByVal e As Object, ByVal i As System.EventArgs) Handles txt_Col2_Total2HD.TextChanged

        txt_Col2_GrandTotal2.Text = Val(txt_Col2_Total2BP.Text) + Val(txt_Col2_Total2CP.Text) + Val(txt_Col2_Total2HD.Text) + Val(txt_Col2_Total3NoClm.Text) + Val(txt_Col2_Total3BP.Text)

    End Sub
    Private Sub txt_Col2_Total3NoClm_TextChanged(ByVal e As Object, ByVal i As System.EventArgs) Handles txt_Col2_Total3NoClm.TextChanged

        txt_Col2_GrandTotal2.Text = Val(txt_Col2_Total2BP.Text) + Val(txt_Col2_Total2CP.Text) + Val(txt_Col2_Total2HD.Text) + Val(txt_Col2_Total3NoClm.Text) + Val(txt_Col2_Total3BP.Text)

    End Sub
    Private Sub txt_Col2_Total3BP_TextChanged(ByVal e As Object, ByVal i As System.EventArgs) Handles txt_Col2_Total3BP.TextChanged

        txt_Col2_GrandTotal2.Text = Val(txt_Col2_Total2BP.Text) + Val(txt_Col2_Total2CP.Text) + Val(txt_Col2_Total2HD.Text) + Val(txt_Col2_Total3NoClm.Text) + Val(txt_Col2_Total3BP.Text)

    End Sub
    Private Sub txt_Col2_Total4BP_TextChanged(ByVal e As Object, ByVal i As System.EventArgs) Handles txt_Col2_Total4BP.TextChanged

        ' A two-box total whose result also feeds Col2_GrandTotal5HD through
        ' txt_Col2_GrandTotal4_TextChanged. For example, 40 and 60 give "100", and GrandTotal5HD
        ' is then recomputed with that 100.
        txt_Col2_GrandTotal4.Text = Val(txt_Col2_Total4NoClm.Text) + Val(txt_Col2_Total4BP.Text)

    End Sub
    Private Sub txt_Col2_Total5BP_TextChanged(ByVal e As Object, ByVal i As System.EventArgs) Handles txt_Col2_Total5BP.TextChanged

        ' GrandTotal5 does not stop here. Its own handler adds it into Col2_GrandTotal3Total.
        txt_Col2_GrandTotal5.Text = Val(txt_Col2_Total5NoClm.Text) + Val(txt_Col2_Total5BP.Text)

    End Sub
    Private Sub txt_Col2_Total6CP_TextChanged(ByVal e As Object, ByVal i As System.EventArgs) Handles txt_Col2_Total6CP.TextChanged

        ' GrandTotal6 feeds Col3_GrandTotal1 through txt_Col2_GrandTotal6_TextChanged.
        txt_Col2_GrandTotal6.Text = Val(txt_Col2_Total6BP.Text) + Val(txt_Col2_Total6CP.Text)

    End Sub
    Private Sub txt_Col2_Total7HD_TextChanged(ByVal e As Object, ByVal i As System.EventArgs) Handles txt_Col2_Total7HD.TextChanged

        ' GrandTotal7 feeds Col3_GrandTotal2 through txt_Col2_GrandTotal7_TextChanged.
        txt_Col2_GrandTotal7.Text = Val(txt_Col2_Total7CP.Text) + Val(txt_Col2_Total7HD.Text)

    End Sub
    Private Sub txt_Col2_Total8HD_TextChanged(ByVal e As Object, ByVal i As System.EventArgs) Handles txt_Col2_Total8HD.TextChanged

        ' No handler in this class reacts to GrandTotal8 changing, so the chain ends with this
        ' box.
        txt_Col2_GrandTotal8.Text = Val(txt_Col2_Total8CP.Text) + Val(txt_Col2_Total8HD.Text)

    End Sub
    Private Sub txt_Col2_Total9HD_TextChanged(ByVal e As Object, ByVal i As System.EventArgs) Handles txt_Col2_Total9HD.TextChanged

        ' As with GrandTotal8, no handler here reads GrandTotal9, so this sum is only displayed.
        txt_Col2_GrandTotal9.Text = Val(txt_Col2_Total9CP.Text) + Val(txt_Col2_Total9HD.Text)

    End Sub
    Private Sub txt_Col2_Total5TotalNoClm_TextChanged(ByVal e As Object, ByVal i As System.EventArgs) Handles txt_Col2_Total5TotalNoClm.TextChanged

        ' Second-tier total made of one entered box plus two computed totals. Three handlers, one
        ' per input, share this formula, so it updates whether the user edits Total5TotalNoClm or
        ' a change cascades up from Col2_Total4BP or Col1_TotalNoClm. For example, 5 + 100 + 50
        ' gives "155".
        txt_Col2_GrandTotal5HD.Text = Val(txt_Col2_Total5TotalNoClm.Text) + ReadTotal(txt_Col2_GrandTotal4.Text) + ReadTotal(txt_Col1_GrandTotalNoClm.Text)

    End Sub
    Private Sub txt_Col2_GrandTotal4_TextChanged(ByVal e As Object, ByVal i As System.EventArgs) Handles txt_Col2_GrandTotal4.TextChanged

        txt_Col2_GrandTotal5HD.Text = Val(txt_Col2_Total5TotalNoClm.Text) + ReadTotal(txt_Col2_GrandTotal4.Text) + ReadTotal(txt_Col1_GrandTotalNoClm.Text)

    End Sub
    Private Sub txt_Col1_GrandTotalNoClm_TextChanged(ByVal e As Object, ByVal i As System.EventArgs) Handles txt_Col1_GrandTotalNoClm.TextChanged

        ' Runs after the TotalNoClm handler writes GrandTotalNoClm. An edit therefore travels from
        ' the input box to the Col1 grand total and then here, three handlers deep.
        txt_Col2_GrandTotal5HD.Text = Val(txt_Col2_Total5TotalNoClm.Text) + ReadTotal(txt_Col2_GrandTotal4.Text) + ReadTotal(txt_Col1_GrandTotalNoClm.Text)

    End Sub
    Private Sub txt_Col2_Total3TotalNoClm_TextChanged(ByVal e As Object, ByVal i As System.EventArgs) Handles txt_Col2_Total3TotalNoClm.TextChanged

        ' Combines Total3TotalNoClm, Col2_GrandTotal5 and Col1_GrandTotalBP. Editing
        ' Col1_Total3BP, for instance, rewrites GrandTotalBP, whose handler then recomputes this
        ' total.
        txt_Col2_GrandTotal3Total.Text = Val(txt_Col2_Total3TotalNoClm.Text) + ReadTotal(txt_Col2_GrandTotal5.Text) + ReadTotal(txt_Col1_GrandTotalBP.Text)

    End Sub
    Private Sub txt_Col2_GrandTotal5_TextChanged(ByVal e As Object, ByVal i As System.EventArgs) Handles txt_Col2_GrandTotal5.TextChanged

        txt_Col2_GrandTotal3Total.Text = Val(txt_Col2_Total3TotalNoClm.Text) + ReadTotal(txt_Col2_GrandTotal5.Text) + ReadTotal(txt_Col1_GrandTotalBP.Text)

    End Sub
    Private Sub txt_Col1_GrandTotalBP_TextChanged(ByVal e As Object, ByVal i As System.EventArgs) Handles txt_Col1_GrandTotalBP.TextChanged

        ' ReadTotal reads the GrandTotalBP text that the BP handlers just wrote. That string came
        ' from a Double in the current culture, so a fractional result such as 2.5 is read back
        ' whichever decimal separator the culture uses.
        txt_Col2_GrandTotal3Total.Text = Val(txt_Col2_Total3TotalNoClm.Text) + ReadTotal(txt_Col2_GrandTotal5.Text) + ReadTotal(txt_Col1_GrandTotalBP.Text)

    End Sub
    Private Function ReadTotal(ByVal s As String) As Double
        Dim d As Double
        If Double.TryParse(s, Globalization.NumberStyles.Float, Globalization.CultureInfo.CurrentCulture, d) Then Return d
        Return Val(s)
    End Function
    Private Sub txt_Col3_Total1BP_TextChanged(ByVal e As Object, ByVal i As System.EventArgs) Handles txt_Col3_Total1BP.TextChanged

        ' Col3_GrandTotal1 is Total1BP plus Col2_GrandTotal6 plus Col1_GrandTotalCP. Trace: with
        ' Total6BP at 20, setting Col2_Total6CP to 30 makes GrandTotal6 "50", whose handler lands
        ' here. With Total1BP at 10 and GrandTotalCP at 40, the result is "100".
        txt_Col3_GrandTotal1.Text = Val(txt_Col3_Total1BP.Text) + ReadTotal(txt_Col2_GrandTotal6.Text) + ReadTotal(txt_Col1_GrandTotalCP.Text)

    End Sub
    Private Sub txt_Col2_GrandTotal6_TextChanged(ByVal e As Object, ByVal i As System.EventArgs) Handles txt_Col2_GrandTotal6.TextChanged

        txt_Col3_GrandTotal1.Text = Val(txt_Col3_Total1BP.Text) + ReadTotal(txt_Col2_GrandTotal6.Text) + ReadTotal(txt_Col1_GrandTotalCP.Text)

    End Sub
    Private Sub txt_Col1_GrandTotalCP_TextChanged(ByVal e As Object, ByVal i As System.EventArgs) Handles txt_Col1_GrandTotalCP.TextChanged

        txt_Col3_GrandTotal1.Text = Val(txt_Col3_Total1BP.Text) + ReadTotal(txt_Col2_GrandTotal6.Text) + ReadTotal(txt_Col1_GrandTotalCP.Text)

    End Sub
    Private Sub txt_Col3_Total2BP_TextChanged(ByVal e As Object, ByVal i As System.EventArgs) Handles txt_Col3_Total2BP.TextChanged

        ' Same three-part pattern for HD: Total2BP plus Col2_GrandTotal7 plus Col1_GrandTotalHD.
        ' For example, 5 + 25 + 70 gives "100".
        txt_Col3_GrandTotal2.Text = Val(txt_Col3_Total2BP.Text) + ReadTotal(txt_Col2_GrandTotal7.Text) + ReadTotal(txt_Col1_GrandTotalHD.Text)

    End Sub
    Private Sub txt_Col2_GrandTotal7_TextChanged(ByVal e As Object, ByVal i As System.EventArgs) Handles txt_Col2_GrandTotal7.TextChanged

        txt_Col3_GrandTotal2.Text = Val(txt_Col3_Total2BP.Text) + ReadTotal(txt_Col2_GrandTotal7.Text) + ReadTotal(txt_Col1_GrandTotalHD.Text)

    End Sub
    Private Sub txt_Col1_GrandTotalHD_TextChanged(ByVal e As Object, ByVal i As System.EventArgs) Handles txt_Col1_GrandTotalHD.TextChanged

        ' No handler in this class watches Col3_GrandTotal1 or Col3_GrandTotal2, so these two
        ' boxes are the last step of every cascade.
        txt_Col3_GrandTotal2.Text = Val(txt_Col3_Total2BP.Text) + ReadTotal(txt_Col2_GrandTotal7.Text) + ReadTotal(txt_Col1_GrandTotalHD.Text)

    End Sub

End Class
