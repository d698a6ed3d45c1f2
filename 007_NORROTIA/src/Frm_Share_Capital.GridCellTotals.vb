Partial Class Frm_Share_Capital
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Txt_1_5__7 holds the sum of Txt_1_2__4, Txt_1_3__5, Txt_1_4__6 and Txt_1_10__12. Its own
    ''' TextChanged is not handled, so writing it starts no further recalculation.
    ''' </summary>
    Friend WithEvents Txt_1_5__7 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_1_2__4 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_1_3__5 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_1_4__6 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_1_10__12 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Txt_2_6__8 receives the four Txt_2_ inputs declared below it, minus the same four-box sum
    ''' that feeds Txt_1_5__7.
    ''' </summary>
    Friend WithEvents Txt_2_6__8 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_2_1__3 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_2_2__4 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_2_3__5 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_2_4__6 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Txt_3_4__6 totals Txt_3_1__3 to Txt_3_3__5, and those three also enter Txt_5_10__4_3 as
    ''' additions. Txt_5_6__8 totals Txt_5_2__4 to Txt_5_5__7, and Txt_5_10__4_3 subtracts that
    ''' group from Txt_5_1__3 plus the three Txt_3_ values.
    ''' </summary>
    Friend WithEvents Txt_3_4__6 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_3_1__3 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_3_2__4 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_3_3__5 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_5_10__4_3 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_5_1__3 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_5_2__4 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_5_3__5 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_5_4__6 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_5_5__7 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_5_6__8 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Txt_4_8__10 is the sum of Txt_4_5__7, Txt_4_6__8 and Txt_4_7__9.
    ''' </summary>
    Friend WithEvents Txt_4_8__10 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_4_5__7 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_4_6__8 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_4_7__9 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Txt_7_7 is the sum of Txt_7_1__3 to Txt_7_4__6.
    ''' </summary>
    Friend WithEvents Txt_7_7 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_7_1__3 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_7_2__4 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_7_3__5 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_7_4__6 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Txt_35_39__43 adds eleven Txt_35_ boxes (31__33 through 38__40, then 18__41, 19__42 and
    ''' 20__44) and subtracts four (28__30, 29__31, 21__32 and 23__34).
    ''' </summary>
    Friend WithEvents Txt_35_39__43 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_35_31__33 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_35_32__34 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_35_33__35 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_35_34__36 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_35_35__37 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_35_36__38 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_35_37__39 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_35_38__40 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_35_18__41 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_35_19__42 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_35_20__44 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_35_28__30 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_35_29__31 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_35_21__32 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_35_23__34 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' The Txt_36_ boxes mirror the Txt_35_ set box for box, and Txt_36_39__43 is computed by the
    ''' same formula from their Txt_36_ counterparts.
    ''' </summary>
    Friend WithEvents Txt_36_39__43 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_36_31__33 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_36_32__34 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_36_33__35 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_36_34__36 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_36_35__37 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_36_36__38 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_36_37__39 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_36_38__40 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_36_18__41 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_36_19__42 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_36_20__44 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_36_28__30 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_36_29__31 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_36_21__32 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_36_23__34 As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Val reads each box's leading number and gives 0 for an empty or non-numeric box, so a blank
    ''' field counts as zero. It stops at the first character it cannot parse, so "1,500" counts as
    ''' 1 and "(200)" as 0. The Double result is turned back into text on assignment. Example: 100,
    ''' 50, 0 and 25 in the four row-1 boxes give 175 in Txt_1_5__7.
    ''' </summary>
    Private Sub Txt_1_3__5_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_1_3__5.TextChanged
        Txt_1_5__7.Text = Val(Txt_1_2__4.Text) + Val(Txt_1_3__5.Text) + Val(Txt_1_4__6.Text) + Val(Txt_1_10__12.Text)
        ' The row-1 sum is recomputed inline rather than read back from Txt_1_5__7, so this result
        ' does not depend on the line above having run. Example: row-2 boxes of 1000, 200, 0 and
        ' 50, minus that 175, give 1075.
        Txt_2_6__8.Text = Val(Txt_2_1__3.Text) + Val(Txt_2_2__4.Text) + Val(Txt_2_3__5.Text) + Val(Txt_2_4__6.Text) - (Val(Txt_1_2__4.Text) + Val(Txt_1_3__5.Text) + Val(Txt_1_4__6.Text) + Val(Txt_1_10__12.Text))
    End Sub

    ''' <summary>
    ''' Same two recalculations as the Txt_1_3__5 handler, so the totals agree whichever box was
    ''' edited last. A change to either formula has to be copied into all three handlers.
    ''' </summary>
    Private Sub Txt_1_4__6_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_1_4__6.TextChanged
        Txt_1_5__7.Text = Val(Txt_1_2__4.Text) + Val(Txt_1_3__5.Text) + Val(Txt_1_4__6.Text) + Val(Txt_1_10__12.Text)
        Txt_2_6__8.Text = Val(Txt_2_1__3.Text) + Val(Txt_2_2__4.Text) + Val(Txt_2_3__5.Text) + Val(Txt_2_4__6.Text) - (Val(Txt_1_2__4.Text) + Val(Txt_1_3__5.Text) + Val(Txt_1_4__6.Text) + Val(Txt_1_10__12.Text))
    End Sub

    ''' <summary>
    ''' Third copy of the row-1 recalculation; keep it identical to the two above.
    ''' </summary>
    Private Sub Txt_1_10__12_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_1_10__12.TextChanged
        Txt_1_5__7.Text = Val(Txt_1_2__4.Text) + Val(Txt_1_3__5.Text) + Val(Txt_1_4__6.Text) + Val(Txt_1_10__12.Text)
        Txt_2_6__8.Text = Val(Txt_2_1__3.Text) + Val(Txt_2_2__4.Text) + Val(Txt_2_3__5.Text) + Val(Txt_2_4__6.Text) - (Val(Txt_1_2__4.Text) + Val(Txt_1_3__5.Text) + Val(Txt_1_4__6.Text) + Val(Txt_1_10__12.Text))
    End Sub

    ''' <summary>
    ''' Neither target box is handled, so these writes trigger no further handler and cannot loop.
    ''' Example: 100, 50 and 0 give Txt_3_4__6 = 150.
    ''' </summary>
    Private Sub Txt_3_1__3_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_3_1__3.TextChanged
        Txt_3_4__6.Text = Val(Txt_3_1__3.Text) + Val(Txt_3_2__4.Text) + Val(Txt_3_3__5.Text)
        ' Opening Txt_5_1__3 plus the three Txt_3_ additions, minus the four Txt_5_ reductions,
        ' all read straight from the inputs rather than from Txt_3_4__6 or Txt_5_6__8. Example:
        ' 500 + 150 - (30 + 20 + 0 + 0) = 600.
        Txt_5_10__4_3.Text = Val(Txt_5_1__3.Text) + Val(Txt_3_1__3.Text) + Val(Txt_3_2__4.Text) + Val(Txt_3_3__5.Text) - (Val(Txt_5_2__4.Text) + Val(Txt_5_3__5.Text) + Val(Txt_5_4__6.Text) + Val(Txt_5_5__7.Text))
    End Sub

    ''' <summary>
    ''' Identical to the Txt_3_1__3 handler; both formulas must stay in step across all three
    ''' addition handlers.
    ''' </summary>
    Private Sub Txt_3_2__4_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_3_2__4.TextChanged
        Txt_3_4__6.Text = Val(Txt_3_1__3.Text) + Val(Txt_3_2__4.Text) + Val(Txt_3_3__5.Text)
        Txt_5_10__4_3.Text = Val(Txt_5_1__3.Text) + Val(Txt_3_1__3.Text) + Val(Txt_3_2__4.Text) + Val(Txt_3_3__5.Text) - (Val(Txt_5_2__4.Text) + Val(Txt_5_3__5.Text) + Val(Txt_5_4__6.Text) + Val(Txt_5_5__7.Text))
    End Sub

    ''' <summary>
    ''' Last of the three addition handlers, with the same two formulas.
    ''' </summary>
    Private Sub Txt_3_3__5_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_3_3__5.TextChanged
        Txt_3_4__6.Text = Val(Txt_3_1__3.Text) + Val(Txt_3_2__4.Text) + Val(Txt_3_3__5.Text)
        Txt_5_10__4_3.Text = Val(Txt_5_1__3.Text) + Val(Txt_3_1__3.Text) + Val(Txt_3_2__4.Text) + Val(Txt_3_3__5.Text) - (Val(Txt_5_2__4.Text) + Val(Txt_5_3__5.Text) + Val(Txt_5_4__6.Text) + Val(Txt_5_5__7.Text))
    End Sub

    ''' <summary>
    ''' Reduction edits refresh the reduction subtotal and the same Txt_5_10__4_3 balance that the
    ''' addition handlers write, so an edit on either side of the movement keeps the balance
    ''' current. Example: reductions of 30, 20, 0 and 0 give Txt_5_6__8 = 50.
    ''' </summary>
    Private Sub Txt_5_2__4_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_5_2__4.TextChanged
        Txt_5_6__8.Text = Val(Txt_5_2__4.Text) + Val(Txt_5_3__5.Text) + Val(Txt_5_4__6.Text) + Val(Txt_5_5__7.Text)
        ' Same formula as in the Txt_3_ handlers, copied verbatim; with the numbers above it again
        ' yields 600.
        Txt_5_10__4_3.Text = Val(Txt_5_1__3.Text) + Val(Txt_3_1__3.Text) + Val(Txt_3_2__4.Text) + Val(Txt_3_3__5.Text) - (Val(Txt_5_2__4.Text) + Val(Txt_5_3__5.Text) + Val(Txt_5_4__6.Text) + Val(Txt_5_5__7.Text))
    End Sub

    ''' <summary>
    ''' Same pair of recalculations as the Txt_5_2__4 handler.
    ''' </summary>
    Private Sub Txt_5_3__5_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_5_3__5.TextChanged
        Txt_5_6__8.Text = Val(Txt_5_2__4.Text) + Val(Txt_5_3__5.Text) + Val(Txt_5_4__6.Text) + Val(Txt_5_5__7.Text)
        Txt_5_10__4_3.Text = Val(Txt_5_1__3.Text) + Val(Txt_3_1__3.Text) + Val(Txt_3_2__4.Text) + Val(Txt_3_3__5.Text) - (Val(Txt_5_2__4.Text) + Val(Txt_5_3__5.Text) + Val(Txt_5_4__6.Text) + Val(Txt_5_5__7.Text))
    End Sub

    ''' <summary>
    ''' Same pair of recalculations as the Txt_5_2__4 handler.
    ''' </summary>
    Private Sub Txt_5_4__6_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_5_4__6.TextChanged
        Txt_5_6__8.Text = Val(Txt_5_2__4.Text) + Val(Txt_5_3__5.Text) + Val(Txt_5_4__6.Text) + Val(Txt_5_5__7.Text)
        Txt_5_10__4_3.Text = Val(Txt_5_1__3.Text) + Val(Txt_3_1__3.Text) + Val(Txt_3_2__4.Text) + Val(Txt_3_3__5.Text) - (Val(Txt_5_2__4.Text) + Val(Txt_5_3__5.Text) + Val(Txt_5_4__6.Text) + Val(Txt_5_5__7.Text))
    End Sub

    ''' <summary>
    ''' Last reduction handler; it must match the other three exactly.
    ''' </summary>
    Private Sub Txt_5_5__7_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_5_5__7.TextChanged
        Txt_5_6__8.Text = Val(Txt_5_2__4.Text) + Val(Txt_5_3__5.Text) + Val(Txt_5_4__6.Text) + Val(Txt_5_5__7.Text)
        Txt_5_10__4_3.Text = Val(Txt_5_1__3.Text) + Val(Txt_3_1__3.Text) + Val(Txt_3_2__4.Text) + Val(Txt_3_3__5.Text) - (Val(Txt_5_2__4.Text) + Val(Txt_5_3__5.Text) + Val(Txt_5_4__6.Text) + Val(Txt_5_5__7.Text))
    End Sub

    ''' <summary>
    ''' Plain three-box sum with no balance attached. Example: 10, 20 and 30.5 give 60.5.
    ''' </summary>
    Private Sub Txt_4_5__7_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_4_5__7.TextChanged
        Txt_4_8__10.Text = Val(Txt_4_5__7.Text) + Val(Txt_4_6__8.Text) + Val(Txt_4_7__9.Text)
    End Sub

    ''' <summary>
    ''' Four-box sum; each of the four Txt_7_ handlers refreshes Txt_7_7 with this same expression.
    ''' </summary>
    Private Sub Txt_7_1__3_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_7_1__3.TextChanged
        Txt_7_7.Text = Val(Txt_7_1__3.Text) + Val(Txt_7_2__4.Text) + Val(Txt_7_3__5.Text) + Val(Txt_7_4__6.Text)
    End Sub

    ''' <summary>
    ''' Same sum as the Txt_4_5__7 handler.
    ''' </summary>
    Private Sub Txt_4_6__8_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_4_6__8.TextChanged
        Txt_4_8__10.Text = Val(Txt_4_5__7.Text) + Val(Txt_4_6__8.Text) + Val(Txt_4_7__9.Text)
    End Sub

    ''' <summary>
    ''' Same sum as the Txt_4_5__7 handler.
    ''' </summary>
    Private Sub Txt_4_7__9_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_4_7__9.TextChanged
        Txt_4_8__10.Text = Val(Txt_4_5__7.Text) + Val(Txt_4_6__8.Text) + Val(Txt_4_7__9.Text)
    End Sub

    ''' <summary>
    ''' Same sum as the Txt_7_1__3 handler.
    ''' </summary>
    Private Sub Txt_7_2__4_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_7_2__4.TextChanged
        Txt_7_7.Text = Val(Txt_7_1__3.Text) + Val(Txt_7_2__4.Text) + Val(Txt_7_3__5.Text) + Val(Txt_7_4__6.Text)
    End Sub

    ''' <summary>
    ''' Same sum as the Txt_7_1__3 handler.
    ''' </summary>
    Private Sub Txt_7_3__5_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_7_3__5.TextChanged
        Txt_7_7.Text = Val(Txt_7_1__3.Text) + Val(Txt_7_2__4.Text) + Val(Txt_7_3__5.Text) + Val(Txt_7_4__6.Text)
    End Sub

    ''' <summary>
    ''' Same sum as the Txt_7_1__3 handler.
    ''' </summary>
    Private Sub Txt_7_4__6_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_7_4__6.TextChanged
        Txt_7_7.Text = Val(Txt_7_1__3.Text) + Val(Txt_7_2__4.Text) + Val(Txt_7_3__5.Text) + Val(Txt_7_4__6.Text)
    End Sub

    ''' <summary>
    ''' Closing balance for the Txt_35_ set. The eleven positive boxes are summed, and the
    ''' parenthesised four are subtracted as one group, so the subtraction applies to their total.
    ''' Example: eleven boxes of 100 each give 1100, and reductions of 40, 10, 0 and 0 bring it to
    ''' 1050.
    ''' </summary>
    Private Sub Txt_35_31__33_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_35_31__33.TextChanged
        ' Val gives 0 for any blank box, so the balance can be computed while most of the fifteen
        ' fields are still empty.
        Txt_35_39__43.Text = Val(Txt_35_31__33.Text) + Val(Txt_35_32__34.Text) + Val(Txt_35_33__35.Text) + Val(Txt_35_34__36.Text) + Val(Txt_35_35__37.Text) + Val(Txt_35_36__38.Text) + Val(Txt_35_37__39.Text) + Val(Txt_35_38__40.Text) + Val(Txt_35_18__41.Text) + Val(Txt_35_19__42.Text) + Val(Txt_35_20__44.Text) - (Val(Txt_35_28__30.Text) + Val(Txt_35_29__31.Text) + Val(Txt_35_21__32.Text) + Val(Txt_35_23__34.Text))
    End Sub

    ''' <summary>
    ''' Same formula as the handler above, applied to the Txt_36_ boxes. The two sets share no box,
    ''' so editing one never changes the other's balance.
    ''' </summary>
    Private Sub Txt_36_31__33_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_36_31__33.TextChanged
        Txt_36_39__43.Text = Val(Txt_36_31__33.Text) + Val(Txt_36_32__34.Text) + Val(Txt_36_33__35.Text) + Val(Txt_36_34__36.Text) + Val(Txt_36_35__37.Text) + Val(Txt_36_36__38.Text) + Val(Txt_36_37__39.Text) + Val(Txt_36_38__40.Text) + Val(Txt_36_18__41.Text) + Val(Txt_36_19__42.Text) + Val(Txt_36_20__44.Text) - (Val(Txt_36_28__30.Text) + Val(Txt_36_29__31.Text) + Val(Txt_36_21__32.Text) + Val(Txt_36_23__34.Text))
    End Sub

End Class
