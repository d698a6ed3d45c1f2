Partial Class Frm_Share_Capital
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Keeps two derived share capital totals in step with the figures typed into the form. Each of
    ''' the seven handlers here is wired to the TextChanged event of one TextBox: TextBox67, 178,
    ''' 179, 152, 17, 66 or 180. Each runs the same two assignments. TextBox134 gets the sum of ten
    ''' addition fields, and TextBox135 gets TextBox215 plus that sum minus four reduction fields.
    ''' The handlers share no state beyond the controls themselves and read neither argument, so
    ''' their order does not matter. Editing only the other operand fields does not run this code.
    ''' </summary>
    Private Sub fut(ByVal e As Object, ByVal i As System.EventArgs) Handles TextBox67.TextChanged
' Val reads only the leading number of each Text, so an empty or non-numeric box counts as 0 and
' "1,000" counts as 1. The Double result is turned back into text on assignment. Example:
' TextBox25 = "10", TextBox67 = "5" and all others empty gives "15".
Me.TextBox134.Text = Val(Me.TextBox25.Text) + Val(Me.TextBox26.Text) + Val(Me.TextBox67.Text) + Val(Me.TextBox178.Text) + Val(Me.TextBox179.Text) + Val(Me.TextBox152.Text) + Val(Me.TextBox17.Text) + Val(Me.TextBox66.Text) + Val(Me.TextBox180.Text) + Val(Me.TextBox209.Text)
' The closing figure adds the ten fields again instead of reading TextBox134, so it does not
' depend on the line above having run. Example: TextBox215 = 100, additions totalling 15 and
' TextBox214 = 3 give 100 + 15 - 3 = 112; the other three reductions count as 0 when empty.
Me.TextBox135.Text = Val(Me.TextBox215.Text) + Val(Me.TextBox25.Text) + Val(Me.TextBox26.Text) + Val(Me.TextBox67.Text) + Val(Me.TextBox178.Text) + Val(Me.TextBox179.Text) + Val(Me.TextBox152.Text) + Val(Me.TextBox17.Text) + Val(Me.TextBox66.Text) + Val(Me.TextBox180.Text) + Val(Me.TextBox209.Text) - Val((Val(Me.TextBox214.Text) + Val(Me.TextBox55.Text) + Val(Me.TextBox161.Text) + Val(Me.TextBox192.Text)))
    End Sub
    ''' <summary>
    ''' The same recalculation, triggered by TextBox178. Any change to either formula must be made
    ''' alike in all seven handlers, or the totals will differ depending on which field was edited
    ''' last.
    ''' </summary>
    Private Sub fuu(ByVal e As Object, ByVal i As System.EventArgs) Handles TextBox178.TextChanged
' Writing TextBox134 or TextBox135 raises their own TextChanged events, but no handler here
' listens to them, so these assignments cause no loop within this code.
Me.TextBox134.Text = Val(Me.TextBox25.Text) + Val(Me.TextBox26.Text) + Val(Me.TextBox67.Text) + Val(Me.TextBox178.Text) + Val(Me.TextBox179.Text) + Val(Me.TextBox152.Text) + Val(Me.TextBox17.Text) + Val(Me.TextBox66.Text) + Val(Me.TextBox180.Text) + Val(Me.TextBox209.Text)
Me.TextBox135.Text = Val(Me.TextBox215.Text) + Val(Me.TextBox25.Text) + Val(Me.TextBox26.Text) + Val(Me.TextBox67.Text) + Val(Me.TextBox178.Text) + Val(Me.TextBox179.Text) + Val(Me.TextBox152.Text) + Val(Me.TextBox17.Text) + Val(Me.TextBox66.Text) + Val(Me.TextBox180.Text) + Val(Me.TextBox209.Text) - Val((Val(Me.TextBox214.Text) + Val(Me.TextBox55.Text) + Val(Me.TextBox161.Text) + Val(Me.TextBox192.Text)))
    End Sub

    ''' <summary>
    ''' The same recalculation, triggered by TextBox179.
    ''' </summary>
    Private Sub fuv(ByVal e As Object, ByVal i As System.EventArgs) Handles TextBox179.TextChanged
Me.TextBox134.Text = Val(Me.TextBox25.Text) + Val(Me.TextBox26.Text) + Val(Me.TextBox67.Text) + Val(Me.TextBox178.Text) + Val(Me.TextBox179.Text) + Val(Me.TextBox152.Text) + Val(Me.TextBox17.Text) + Val(Me.TextBox66.Text) + Val(Me.TextBox180.Text) + Val(Me.TextBox209.Text)
Me.TextBox135.Text = Val(Me.TextBox215.Text) + Val(Me.TextBox25.Text) + Val(Me.TextBox26.Text) + Val(Me.TextBox67.Text) + Val(Me.TextBox178.Text) + Val(Me.TextBox179.Text) + Val(Me.TextBox152.Text) + Val(Me.TextBox17.Text) + Val(Me.TextBox66.Text) + Val(Me.TextBox180.Text) + Val(Me.TextBox209.Text) - Val((Val(Me.TextBox214.Text) + Val(Me.TextBox55.Text) + Val(Me.TextBox161.Text) + Val(Me.TextBox192.Text)))
    End Sub

    ''' <summary>
    ''' The same recalculation, triggered by TextBox152.
    ''' </summary>
    Private Sub fuw(ByVal e As Object, ByVal i As System.EventArgs) Handles TextBox152.TextChanged
Me.TextBox134.Text = Val(Me.TextBox25.Text) + Val(Me.TextBox26.Text) + Val(Me.TextBox67.Text) + Val(Me.TextBox178.Text) + Val(Me.TextBox179.Text) + Val(Me.TextBox152.Text) + Val(Me.TextBox17.Text) + Val(Me.TextBox66.Text) + Val(Me.TextBox180.Text) + Val(Me.TextBox209.Text)
Me.TextBox135.Text = Val(Me.TextBox215.Text) + Val(Me.TextBox25.Text) + Val(Me.TextBox26.Text) + Val(Me.TextBox67.Text) + Val(Me.TextBox178.Text) + Val(Me.TextBox179.Text) + Val(Me.TextBox152.Text) + Val(Me.TextBox17.Text) + Val(Me.TextBox66.Text) + Val(Me.TextBox180.Text) + Val(Me.TextBox209.Text) - Val((Val(Me.TextBox214.Text) + Val(Me.TextBox55.Text) + Val(Me.TextBox161.Text) + Val(Me.TextBox192.Text)))
    End Sub

    ''' <summary>
    ''' The same recalculation, triggered by TextBox17.
    ''' </summary>
    Private Sub fux(ByVal e As Object, ByVal i As System.EventArgs) Handles TextBox17.TextChanged
Me.TextBox134.Text = Val(Me.TextBox25.Text) + Val(Me.TextBox26.Text) + Val(Me.TextBox67.Text) + Val(Me.TextBox178.Text) + Val(Me.TextBox179.Text) + Val(Me.TextBox152.Text) + Val(Me.TextBox17.Text) + Val(Me.TextBox66.Text) + Val(Me.TextBox180.Text) + Val(Me.TextBox209.Text)
Me.TextBox135.Text = Val(Me.TextBox215.Text) + Val(Me.TextBox25.Text) + Val(Me.TextBox26.Text) + Val(Me.TextBox67.Text) + Val(Me.TextBox178.Text) + Val(Me.TextBox179.Text) + Val(Me.TextBox152.Text) + Val(Me.TextBox17.Text) + Val(Me.TextBox66.Text) + Val(Me.TextBox180.Text) + Val(Me.TextBox209.Text) - Val((Val(Me.TextBox214.Text) + Val(Me.TextBox55.Text) + Val(Me.TextBox161.Text) + Val(Me.TextBox192.Text)))
    End Sub

    ''' <summary>
    ''' The same recalculation, triggered by TextBox66.
    ''' </summary>
    Private Sub fuy(ByVal e As Object, ByVal i As System.EventArgs) Handles TextBox66.TextChanged
Me.TextBox134.Text = Val(Me.TextBox25.Text) + Val(Me.TextBox26.Text) + Val(Me.TextBox67.Text) + Val(Me.TextBox178.Text) + Val(Me.TextBox179.Text) + Val(Me.TextBox152.Text) + Val(Me.TextBox17.Text) + Val(Me.TextBox66.Text) + Val(Me.TextBox180.Text) + Val(Me.TextBox209.Text)
Me.TextBox135.Text = Val(Me.TextBox215.Text) + Val(Me.TextBox25.Text) + Val(Me.TextBox26.Text) + Val(Me.TextBox67.Text) + Val(Me.TextBox178.Text) + Val(Me.TextBox179.Text) + Val(Me.TextBox152.Text) + Val(Me.TextBox17.Text) + Val(Me.TextBox66.Text) + Val(Me.TextBox180.Text) + Val(Me.TextBox209.Text) - Val((Val(Me.TextBox214.Text) + Val(Me.TextBox55.Text) + Val(Me.TextBox161.Text) + Val(Me.TextBox192.Text)))
    End Sub

    ''' <summary>
    ''' The last copy, triggered by TextBox180. TextBox25, TextBox26 and TextBox209 are summed in
    ''' every copy but have no handler of their own here, and neither do TextBox215 or the four
    ''' reduction fields.
    ''' </summary>
    Private Sub fuz(ByVal e As Object, ByVal i As System.EventArgs) Handles TextBox180.TextChanged
Me.TextBox134.Text = Val(Me.TextBox25.Text) + Val(Me.TextBox26.Text) + Val(Me.TextBox67.Text) + Val(Me.TextBox178.Text) + Val(Me.TextBox179.Text) + Val(Me.TextBox152.Text) + Val(Me.TextBox17.Text) + Val(Me.TextBox66.Text) + Val(Me.TextBox180.Text) + Val(Me.TextBox209.Text)
Me.TextBox135.Text = Val(Me.TextBox215.Text) + Val(Me.TextBox25.Text) + Val(Me.TextBox26.Text) + Val(Me.TextBox67.Text) + Val(Me.TextBox178.Text) + Val(Me.TextBox179.Text) + Val(Me.TextBox152.Text) + Val(Me.TextBox17.Text) + Val(Me.TextBox66.Text) + Val(Me.TextBox180.Text) + Val(Me.TextBox209.Text) - Val((Val(Me.TextBox214.Text) + Val(Me.TextBox55.Text) + Val(Me.TextBox161.Text) + Val(Me.TextBox192.Text)))
    End Sub

End Class
