Imports Brasatia.Web.util23ac
Imports System.Windows.Forms
Imports nrtftree.nrtf
Imports WinHTMLEditorControl
Imports WebControlCS
Imports WebControlCS.BtnObj
Partial Public Class Frm_Share_Capital
    Inherits Form


#Region "Handling textBox Events for calculation"
    ''' <summary>
    ''' Keeps the share capital note's computed boxes current as amounts are typed. Each handler
    ''' runs when its own box changes and rebuilds the computed boxes from the raw entries. The
    ''' S17m1 handler refills S35m1 with the sum of S17m1 through S17m4. The S33m3 to S33m9 handlers
    ''' refill S33m1 with the sum of S33m2 through S33m11. Every handler also rewrites S1sp8m1 as
    ''' S1sp9m1 plus the ten S33 entries, less the four S17 entries. No state is kept between calls:
    ''' each result comes from the boxes' current text, so the handlers can fire in any order.
    ''' </summary>
    Private Sub T6_Row3_IM_TextChanged(ByVal e As System.Object, ByVal i As System.EventArgs) Handles S17m1_Txt_1.TextChanged


        ' Val reads the leading number in each box and gives 0 for a blank or non-numeric box, so
        ' an empty line counts as zero and raises no error. CStr turns the Double sum back into
        ' text.
        S35m1_Txt_1.Text = CStr(Val((S17m1_Txt_1.Text)) + Val((S17m2_Txt_1.Text)) + Val((S17m3_Txt_1.Text)) + Val((S17m4_Txt_1.Text)))
        ' The closing figure is summed from the raw entries, not from S33m1 or S35m1, so it
        ' doesn't depend on the subtotal assignment running first. Example: S1sp9m1 of 100, S33
        ' entries summing to 50 and S17 entries summing to 30 give 100 + 50 - 30 = 120.
        S1sp8m1_Txt_1.Text = CStr(Val((S1sp9m1_Txt_1.Text)) + Val((S33m2_Txt_1.Text)) + Val((S33m3_Txt_1.Text)) + Val((S33m4_Txt_1.Text)) + Val((S33m5_Txt_1.Text)) + Val((S33m6_Txt_1.Text)) + Val((S33m7_Txt_1.Text)) + Val((S33m8_Txt_1.Text)) + Val((S33m9_Txt_1.Text)) + Val((S33m10_Txt_1.Text)) + Val((S33m11_Txt_1.Text)) - (Val((S17m1_Txt_1.Text)) + Val((S17m2_Txt_1.Text)) + Val((S17m3_Txt_1.Text)) + Val((S17m4_Txt_1.Text))))


    End Sub

    ''' <summary>
    ''' The S33 handlers all share one body, so any change to either formula has to be copied into
    ''' each of them, and the closing-figure formula into the S17m1 handler as well.
    ''' </summary>
    Private Sub S33m3_Txt_1_TextChanged(ByVal e As System.Object, ByVal i As System.EventArgs) Handles S33m3_Txt_1.TextChanged

        ' S33m1 is the result of this sum and is not part of it. Example: S33m2 = 10, S33m3 = 20
        ' and the other eight boxes blank give 30.
        S33m1_Txt_1.Text = CStr(Val((S33m2_Txt_1.Text)) + Val((S33m3_Txt_1.Text)) + Val((S33m4_Txt_1.Text)) + Val((S33m5_Txt_1.Text)) + Val((S33m6_Txt_1.Text)) + Val((S33m7_Txt_1.Text)) + Val((S33m8_Txt_1.Text)) + Val((S33m9_Txt_1.Text)) + Val((S33m10_Txt_1.Text)) + Val((S33m11_Txt_1.Text)))
        ' The four S17 values are grouped in parentheses so that all of them are subtracted.
        ' Without the parentheses only S17m1 would be taken off and the other three would be
        ' added.
        S1sp8m1_Txt_1.Text = CStr(Val((S1sp9m1_Txt_1.Text)) + Val((S33m2_Txt_1.Text)) + Val((S33m3_Txt_1.Text)) + Val((S33m4_Txt_1.Text)) + Val((S33m5_Txt_1.Text)) + Val((S33m6_Txt_1.Text)) + Val((S33m7_Txt_1.Text)) + Val((S33m8_Txt_1.Text)) + Val((S33m9_Txt_1.Text)) + Val((S33m10_Txt_1.Text)) + Val((S33m11_Txt_1.Text)) - (Val((S17m1_Txt_1.Text)) + Val((S17m2_Txt_1.Text)) + Val((S17m3_Txt_1.Text)) + Val((S17m4_Txt_1.Text))))

    End Sub
    ''' <summary>
    ''' Rebuilds both results after S33m4 is edited, using the same two formulas as the S33m3
    ''' handler.
    ''' </summary>
    Private Sub S33m4_Txt_1_TextChanged(ByVal e As System.Object, ByVal i As System.EventArgs) Handles S33m4_Txt_1.TextChanged

        S33m1_Txt_1.Text = CStr(Val((S33m2_Txt_1.Text)) + Val((S33m3_Txt_1.Text)) + Val((S33m4_Txt_1.Text)) + Val((S33m5_Txt_1.Text)) + Val((S33m6_Txt_1.Text)) + Val((S33m7_Txt_1.Text)) + Val((S33m8_Txt_1.Text)) + Val((S33m9_Txt_1.Text)) + Val((S33m10_Txt_1.Text)) + Val((S33m11_Txt_1.Text)))
        S1sp8m1_Txt_1.Text = CStr(Val((S1sp9m1_Txt_1.Text)) + Val((S33m2_Txt_1.Text)) + Val((S33m3_Txt_1.Text)) + Val((S33m4_Txt_1.Text)) + Val((S33m5_Txt_1.Text)) + Val((S33m6_Txt_1.Text)) + Val((S33m7_Txt_1.Text)) + Val((S33m8_Txt_1.Text)) + Val((S33m9_Txt_1.Text)) + Val((S33m10_Txt_1.Text)) + Val((S33m11_Txt_1.Text)) - (Val((S17m1_Txt_1.Text)) + Val((S17m2_Txt_1.Text)) + Val((S17m3_Txt_1.Text)) + Val((S17m4_Txt_1.Text))))


    End Sub
    ''' <summary>
    ''' Runs when S33m5 changes; both totals are rebuilt from scratch, so partial typing such as "1"
    ''' then "12" just recomputes twice.
    ''' </summary>
    Private Sub S33m5_Txt_1_TextChanged(ByVal e As System.Object, ByVal i As System.EventArgs) Handles S33m5_Txt_1.TextChanged

        ' Val stops at the first character it can't read, so a box holding "12abc" counts as 12.
        S33m1_Txt_1.Text = CStr(Val((S33m2_Txt_1.Text)) + Val((S33m3_Txt_1.Text)) + Val((S33m4_Txt_1.Text)) + Val((S33m5_Txt_1.Text)) + Val((S33m6_Txt_1.Text)) + Val((S33m7_Txt_1.Text)) + Val((S33m8_Txt_1.Text)) + Val((S33m9_Txt_1.Text)) + Val((S33m10_Txt_1.Text)) + Val((S33m11_Txt_1.Text)))
        S1sp8m1_Txt_1.Text = CStr(Val((S1sp9m1_Txt_1.Text)) + Val((S33m2_Txt_1.Text)) + Val((S33m3_Txt_1.Text)) + Val((S33m4_Txt_1.Text)) + Val((S33m5_Txt_1.Text)) + Val((S33m6_Txt_1.Text)) + Val((S33m7_Txt_1.Text)) + Val((S33m8_Txt_1.Text)) + Val((S33m9_Txt_1.Text)) + Val((S33m10_Txt_1.Text)) + Val((S33m11_Txt_1.Text)) - (Val((S17m1_Txt_1.Text)) + Val((S17m2_Txt_1.Text)) + Val((S17m3_Txt_1.Text)) + Val((S17m4_Txt_1.Text))))

    End Sub
    ''' <summary>
    ''' Runs when S33m6 changes and rewrites S33m1 and S1sp8m1.
    ''' </summary>
    Private Sub S33m6_Txt_1_TextChanged(ByVal e As System.Object, ByVal i As System.EventArgs) Handles S33m6_Txt_1.TextChanged

        ' A negative entry such as "-5" lowers this subtotal and, through the formula below, the
        ' closing figure too.
        S33m1_Txt_1.Text = CStr(Val((S33m2_Txt_1.Text)) + Val((S33m3_Txt_1.Text)) + Val((S33m4_Txt_1.Text)) + Val((S33m5_Txt_1.Text)) + Val((S33m6_Txt_1.Text)) + Val((S33m7_Txt_1.Text)) + Val((S33m8_Txt_1.Text)) + Val((S33m9_Txt_1.Text)) + Val((S33m10_Txt_1.Text)) + Val((S33m11_Txt_1.Text)))
        S1sp8m1_Txt_1.Text = CStr(Val((S1sp9m1_Txt_1.Text)) + Val((S33m2_Txt_1.Text)) + Val((S33m3_Txt_1.Text)) + Val((S33m4_Txt_1.Text)) + Val((S33m5_Txt_1.Text)) + Val((S33m6_Txt_1.Text)) + Val((S33m7_Txt_1.Text)) + Val((S33m8_Txt_1.Text)) + Val((S33m9_Txt_1.Text)) + Val((S33m10_Txt_1.Text)) + Val((S33m11_Txt_1.Text)) - (Val((S17m1_Txt_1.Text)) + Val((S17m2_Txt_1.Text)) + Val((S17m3_Txt_1.Text)) + Val((S17m4_Txt_1.Text))))

    End Sub
    ''' <summary>
    ''' Runs when S33m7 changes; same two recomputations.
    ''' </summary>
    Private Sub S33m7_Txt_1_TextChanged(ByVal e As System.Object, ByVal i As System.EventArgs) Handles S33m7_Txt_1.TextChanged

        S33m1_Txt_1.Text = CStr(Val((S33m2_Txt_1.Text)) + Val((S33m3_Txt_1.Text)) + Val((S33m4_Txt_1.Text)) + Val((S33m5_Txt_1.Text)) + Val((S33m6_Txt_1.Text)) + Val((S33m7_Txt_1.Text)) + Val((S33m8_Txt_1.Text)) + Val((S33m9_Txt_1.Text)) + Val((S33m10_Txt_1.Text)) + Val((S33m11_Txt_1.Text)))
        S1sp8m1_Txt_1.Text = CStr(Val((S1sp9m1_Txt_1.Text)) + Val((S33m2_Txt_1.Text)) + Val((S33m3_Txt_1.Text)) + Val((S33m4_Txt_1.Text)) + Val((S33m5_Txt_1.Text)) + Val((S33m6_Txt_1.Text)) + Val((S33m7_Txt_1.Text)) + Val((S33m8_Txt_1.Text)) + Val((S33m9_Txt_1.Text)) + Val((S33m10_Txt_1.Text)) + Val((S33m11_Txt_1.Text)) - (Val((S17m1_Txt_1.Text)) + Val((S17m2_Txt_1.Text)) + Val((S17m3_Txt_1.Text)) + Val((S17m4_Txt_1.Text))))

    End Sub
    ''' <summary>
    ''' Runs when S33m8 changes; same two recomputations.
    ''' </summary>
    Private Sub S33m8_Txt_1_TextChanged(ByVal e As System.Object, ByVal i As System.EventArgs) Handles S33m8_Txt_1.TextChanged

        ' Val does not read thousands separators, so "1,000" counts as 1 here.
        S33m1_Txt_1.Text = CStr(Val((S33m2_Txt_1.Text)) + Val((S33m3_Txt_1.Text)) + Val((S33m4_Txt_1.Text)) + Val((S33m5_Txt_1.Text)) + Val((S33m6_Txt_1.Text)) + Val((S33m7_Txt_1.Text)) + Val((S33m8_Txt_1.Text)) + Val((S33m9_Txt_1.Text)) + Val((S33m10_Txt_1.Text)) + Val((S33m11_Txt_1.Text)))
        S1sp8m1_Txt_1.Text = CStr(Val((S1sp9m1_Txt_1.Text)) + Val((S33m2_Txt_1.Text)) + Val((S33m3_Txt_1.Text)) + Val((S33m4_Txt_1.Text)) + Val((S33m5_Txt_1.Text)) + Val((S33m6_Txt_1.Text)) + Val((S33m7_Txt_1.Text)) + Val((S33m8_Txt_1.Text)) + Val((S33m9_Txt_1.Text)) + Val((S33m10_Txt_1.Text)) + Val((S33m11_Txt_1.Text)) - (Val((S17m1_Txt_1.Text)) + Val((S17m2_Txt_1.Text)) + Val((S17m3_Txt_1.Text)) + Val((S17m4_Txt_1.Text))))

    End Sub
    ''' <summary>
    ''' Runs when S33m9 changes; same two recomputations.
    ''' </summary>
    Private Sub S33m9_Txt_1_TextChanged(ByVal e As System.Object, ByVal i As System.EventArgs) Handles S33m9_Txt_1.TextChanged

        S33m1_Txt_1.Text = CStr(Val((S33m2_Txt_1.Text)) + Val((S33m3_Txt_1.Text)) + Val((S33m4_Txt_1.Text)) + Val((S33m5_Txt_1.Text)) + Val((S33m6_Txt_1.Text)) + Val((S33m7_Txt_1.Text)) + Val((S33m8_Txt_1.Text)) + Val((S33m9_Txt_1.Text)) + Val((S33m10_Txt_1.Text)) + Val((S33m11_Txt_1.Text)))
        S1sp8m1_Txt_1.Text = CStr(Val((S1sp9m1_Txt_1.Text)) + Val((S33m2_Txt_1.Text)) + Val((S33m3_Txt_1.Text)) + Val((S33m4_Txt_1.Text)) + Val((S33m5_Txt_1.Text)) + Val((S33m6_Txt_1.Text)) + Val((S33m7_Txt_1.Text)) + Val((S33m8_Txt_1.Text)) + Val((S33m9_Txt_1.Text)) + Val((S33m10_Txt_1.Text)) + Val((S33m11_Txt_1.Text)) - (Val((S17m1_Txt_1.Text)) + Val((S17m2_Txt_1.Text)) + Val((S17m3_Txt_1.Text)) + Val((S17m4_Txt_1.Text))))

    End Sub
#End Region
End Class
