Partial Public Class Frm_PrefanceShareCapital_MGT_7
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Recalculates the totals and closing balances of two sets of figures on the form whenever one
    ''' of their input boxes changes, and computes one product. Each handler reads every relevant
    ''' box again through Val, so an empty or non-numeric box counts as 0. A number with trailing
    ''' text counts as its leading number only. Each handler writes its results back into output
    ''' boxes as text. None of these handlers listens to those output boxes, so writing a result
    ''' starts no further recalculation here. The order in which boxes are filled therefore does not
    ''' matter.
    ''' </summary>
    Private Sub Text18_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Text30.TextChanged
        ' The additions total for the first set is the sum of Text16, Text30 and Text17; for
        ' example, 10 + 20 + 5 gives 35.
        Text12.Text = Val(Text16.Text) + Val(Text30.Text) + Val(Text17.Text)
        ' The closing balance is Text28 plus the three additions minus the four reductions. With
        ' Text28 = 100, additions 35 and reductions 8, Text25 shows 127.
        Text25.Text = Val(Text28.Text) + Val(Text16.Text) + Val(Text30.Text) + Val(Text17.Text) - (Val(Text18.Text) + Val(Text19.Text) + Val(Text21.Text) + Val(Text29.Text))
    End Sub

    Private Sub Text19_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Text17.TextChanged
        Text12.Text = Val(Text16.Text) + Val(Text30.Text) + Val(Text17.Text)
        Text25.Text = Val(Text28.Text) + Val(Text16.Text) + Val(Text30.Text) + Val(Text17.Text) - (Val(Text18.Text) + Val(Text19.Text) + Val(Text21.Text) + Val(Text29.Text))
    End Sub

    Private Sub Text20_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Text18.TextChanged
        ' The reductions total for the first set is the sum of Text18, Text19, Text21 and Text29.
        ' Text25 is then recomputed in full, so it always agrees with both totals.
        Text20.Text = Val(Text18.Text) + Val(Text19.Text) + Val(Text21.Text) + Val(Text29.Text)
        Text25.Text = Val(Text28.Text) + Val(Text16.Text) + Val(Text30.Text) + Val(Text17.Text) - (Val(Text18.Text) + Val(Text19.Text) + Val(Text21.Text) + Val(Text29.Text))
    End Sub

    Private Sub Text21_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Text19.TextChanged
        Text20.Text = Val(Text18.Text) + Val(Text19.Text) + Val(Text21.Text) + Val(Text29.Text)
        Text25.Text = Val(Text28.Text) + Val(Text16.Text) + Val(Text30.Text) + Val(Text17.Text) - (Val(Text18.Text) + Val(Text19.Text) + Val(Text21.Text) + Val(Text29.Text))
    End Sub

    Private Sub Text22_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Text21.TextChanged
        Text20.Text = Val(Text18.Text) + Val(Text19.Text) + Val(Text21.Text) + Val(Text29.Text)
        Text25.Text = Val(Text28.Text) + Val(Text16.Text) + Val(Text30.Text) + Val(Text17.Text) - (Val(Text18.Text) + Val(Text19.Text) + Val(Text21.Text) + Val(Text29.Text))
    End Sub

    Private Sub Text23_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Text29.TextChanged
        Text20.Text = Val(Text18.Text) + Val(Text19.Text) + Val(Text21.Text) + Val(Text29.Text)
        Text25.Text = Val(Text28.Text) + Val(Text16.Text) + Val(Text30.Text) + Val(Text17.Text) - (Val(Text18.Text) + Val(Text19.Text) + Val(Text21.Text) + Val(Text29.Text))
    End Sub

    Private Sub Text24_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Text28.TextChanged
        ' Text28 only feeds the closing balance and belongs to neither total, so only Text25 is
        ' refreshed.
        Text25.Text = Val(Text28.Text) + Val(Text16.Text) + Val(Text30.Text) + Val(Text17.Text) - (Val(Text18.Text) + Val(Text19.Text) + Val(Text21.Text) + Val(Text29.Text))
    End Sub

    Private Sub Text35_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Text46.TextChanged
        ' Multiplies Text33 by Text46. For example, 1000 shares at 10 give 10000. An empty box
        ' yields 0.
        Text37.Text = Val(Text33.Text) * Val(Text46.Text)
    End Sub

    Private Sub Text39_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Text49.TextChanged
        ' The additions total for the second set is Text49 + Text52 + Text53, shown in Text51.
        Text51.Text = Val(Text49.Text) + Val(Text52.Text) + Val(Text53.Text)
        ' The second closing balance is Text41 plus the additions minus the reductions of Text40,
        ' Text54, Text55 and Text56. Grouping the additions in parentheses does not change the
        ' result of the plain left-to-right sum used in the other handlers.
        Text44.Text = Val(Text41.Text) + (Val(Text49.Text) + Val(Text52.Text) + Val(Text53.Text)) - (Val(Text40.Text) + Val(Text54.Text) + Val(Text55.Text) + Val(Text56.Text))

    End Sub

    Private Sub Text40_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Text52.TextChanged
        Text51.Text = Val(Text49.Text) + Val(Text52.Text) + Val(Text53.Text)
        Text44.Text = Val(Text41.Text) + Val(Text49.Text) + Val(Text52.Text) + Val(Text53.Text) - (Val(Text40.Text) + Val(Text54.Text) + Val(Text55.Text) + Val(Text56.Text))

    End Sub

    Private Sub Text41_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Text53.TextChanged
        Text51.Text = Val(Text49.Text) + Val(Text52.Text) + Val(Text53.Text)
        Text44.Text = Val(Text41.Text) + Val(Text49.Text) + Val(Text52.Text) + Val(Text53.Text) - (Val(Text40.Text) + Val(Text54.Text) + Val(Text55.Text) + Val(Text56.Text))

    End Sub

    Private Sub Text42_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Text40.TextChanged
        ' The reductions total for the second set goes to Text50. Text44 is recomputed with the
        ' same formula, so it matches Text51 and Text50.
        Text50.Text = Val(Text40.Text) + Val(Text54.Text) + Val(Text55.Text) + Val(Text56.Text)
        Text44.Text = Val(Text41.Text) + Val(Text49.Text) + Val(Text52.Text) + Val(Text53.Text) - (Val(Text40.Text) + Val(Text54.Text) + Val(Text55.Text) + Val(Text56.Text))

    End Sub

    Private Sub Text43_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Text54.TextChanged
        Text50.Text = Val(Text40.Text) + Val(Text54.Text) + Val(Text55.Text) + Val(Text56.Text)
        Text44.Text = Val(Text41.Text) + Val(Text49.Text) + Val(Text52.Text) + Val(Text53.Text) - (Val(Text40.Text) + Val(Text54.Text) + Val(Text55.Text) + Val(Text56.Text))

    End Sub

    Private Sub Text44_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Text55.TextChanged
        Text50.Text = Val(Text40.Text) + Val(Text54.Text) + Val(Text55.Text) + Val(Text56.Text)
        Text44.Text = Val(Text41.Text) + Val(Text49.Text) + Val(Text52.Text) + Val(Text53.Text) - (Val(Text40.Text) + Val(Text54.Text) + Val(Text55.Text) + Val(Text56.Text))

    End Sub

    Private Sub Text45_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Text56.TextChanged
        Text50.Text = Val(Text40.Text) + Val(Text54.Text) + Val(Text55.Text) + Val(Text56.Text)
        ' Text56 is the last reduction input. With Text41 = 50, additions 30 and reductions 20,
        ' Text44 shows 60.
        Text44.Text = Val(Text41.Text) + Val(Text49.Text) + Val(Text52.Text) + Val(Text53.Text) - (Val(Text40.Text) + Val(Text54.Text) + Val(Text55.Text) + Val(Text56.Text))

    End Sub


End Class
