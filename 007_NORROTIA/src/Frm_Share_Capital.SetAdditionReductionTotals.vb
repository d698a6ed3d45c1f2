Imports System.Data.OleDb
Imports Webtelcs.InfoUser
Imports W23ACBLL.Entity
Imports W23ACBLL.DAO
Imports System.Drawing.Color
Imports DSOFramerControl

Partial Public Class Frm_Share_Capital
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The opening balance for set 1, used only as the starting figure of the closing sum in the
    ''' set 1 handlers below.
    ''' </summary>
    Friend WithEvents txtSet1Opening As TextBox
    ''' <summary>
    ''' This is the first of ten set 1 addition boxes. Every set 1 handler re-reads all ten with
    ''' Val, so a blank or non-numeric box counts as 0.
    ''' </summary>
    Friend WithEvents txtSet1Addition1 As TextBox
    Friend WithEvents txtSet1Addition2 As TextBox
    Friend WithEvents txtSet1Addition3 As TextBox
    Friend WithEvents txtSet1Addition4 As TextBox
    Friend WithEvents txtSet1Addition5 As TextBox
    Friend WithEvents txtSet1Addition6 As TextBox
    Friend WithEvents txtSet1Addition7 As TextBox
    Friend WithEvents txtSet1Addition8 As TextBox
    Friend WithEvents txtSet1Addition9 As TextBox
    Friend WithEvents txtSet1Addition10 As TextBox
    ''' <summary>
    ''' This output box is overwritten by the addition handlers. It holds only the sum of the ten
    ''' additions, without the opening balance.
    ''' </summary>
    Friend WithEvents txtSet1TotalAdditions As TextBox
    ''' <summary>
    ''' This is the first of four set 1 reduction boxes. The handlers add them together and subtract
    ''' the total as one group.
    ''' </summary>
    Friend WithEvents txtSet1Reduction1 As TextBox
    Friend WithEvents txtSet1Reduction2 As TextBox
    Friend WithEvents txtSet1Reduction3 As TextBox
    Friend WithEvents txtSet1Reduction4 As TextBox
    ''' <summary>
    ''' This output box is overwritten by the set 1 reduction handlers with the sum of the four
    ''' reductions.
    ''' </summary>
    Friend WithEvents txtSet1TotalReductions As TextBox
    ''' <summary>
    ''' The closing figure is opening plus all additions minus all reductions. The handlers rebuild
    ''' it from the input boxes each time and never read the two total boxes.
    ''' </summary>
    Friend WithEvents txtSet1Closing As TextBox
    ''' <summary>
    ''' The set 2 boxes mirror set 1, but no set 2 handler reads a set 1 box, so the two sets never
    ''' affect each other.
    ''' </summary>
    Friend WithEvents txtSet2Opening As TextBox
    Friend WithEvents txtSet2Addition1 As TextBox
    Friend WithEvents txtSet2Addition2 As TextBox
    Friend WithEvents txtSet2Addition3 As TextBox
    Friend WithEvents txtSet2Addition4 As TextBox
    Friend WithEvents txtSet2Addition5 As TextBox
    Friend WithEvents txtSet2Addition6 As TextBox
    Friend WithEvents txtSet2Addition7 As TextBox
    Friend WithEvents txtSet2Addition8 As TextBox
    Friend WithEvents txtSet2Addition9 As TextBox
    Friend WithEvents txtSet2Addition10 As TextBox
    ''' <summary>
    ''' This output box is written by the set 2 addition handler. It holds the additions only.
    ''' </summary>
    Friend WithEvents txtSet2TotalAdditions As TextBox
    ''' <summary>
    ''' These four set 2 reductions are subtracted as a group in the set 2 closing sum. No set 2
    ''' total-reductions box is declared here.
    ''' </summary>
    Friend WithEvents txtSet2Reduction1 As TextBox
    Friend WithEvents txtSet2Reduction2 As TextBox
    Friend WithEvents txtSet2Reduction3 As TextBox
    Friend WithEvents txtSet2Reduction4 As TextBox
    ''' <summary>
    ''' The closing figure for set 2 is set 2 opening plus additions minus reductions.
    ''' </summary>
    Friend WithEvents txtSet2Closing As TextBox

    ''' <summary>
    ''' The handler recomputes both outputs from every box on each keystroke. The result therefore
    ''' does not depend on which box changed or in what order boxes were filled. The parameter e is
    ''' the sender and i the event args, and neither is used.
    ''' </summary>
    Private Sub txtSet1Addition7_TextChanged(ByVal e As Object, ByVal i As System.EventArgs) Handles txtSet1Addition7.TextChanged
        ' Val reads only the leading number in the text. For example, "12abc" gives 12, "" gives
        ' 0, and "1,000" gives 1 because the comma ends the number. Each value comes back as a
        ' Double before CStr turns the sum into text.
        txtSet1TotalAdditions.Text = CStr(Val(txtSet1Addition1.Text) + Val(txtSet1Addition2.Text) + Val(txtSet1Addition3.Text) + Val(txtSet1Addition4.Text) + Val(txtSet1Addition5.Text) + Val(txtSet1Addition6.Text) + Val(txtSet1Addition7.Text) + Val(txtSet1Addition8.Text) + Val(txtSet1Addition9.Text) + Val(txtSet1Addition10.Text))
        ' The reductions are summed inside their own parentheses and then subtracted once. With
        ' opening 100, additions 20 and 5, and reduction 30, the result is 100 + 25 - 30 = 95.
        txtSet1Closing.Text = CStr(Val(txtSet1Opening.Text) + Val(txtSet1Addition1.Text) + Val(txtSet1Addition2.Text) + Val(txtSet1Addition3.Text) + Val(txtSet1Addition4.Text) + Val(txtSet1Addition5.Text) + Val(txtSet1Addition6.Text) + Val(txtSet1Addition7.Text) + Val(txtSet1Addition8.Text) + Val(txtSet1Addition9.Text) + Val(txtSet1Addition10.Text) - (Val(txtSet1Reduction1.Text) + Val(txtSet1Reduction2.Text) + Val(txtSet1Reduction3.Text) + Val(txtSet1Reduction4.Text)))
    End Sub
    ''' <summary>
    ''' This handler repeats the Addition7 recalculation exactly. Any change to how the totals are
    ''' calculated must be made in every handler alike, or the outputs will differ depending on
    ''' which box was edited.
    ''' </summary>
    Private Sub txtSet1Addition8_TextChanged(ByVal e As Object, ByVal i As System.EventArgs) Handles txtSet1Addition8.TextChanged
        txtSet1TotalAdditions.Text = CStr(Val(txtSet1Addition1.Text) + Val(txtSet1Addition2.Text) + Val(txtSet1Addition3.Text) + Val(txtSet1Addition4.Text) + Val(txtSet1Addition5.Text) + Val(txtSet1Addition6.Text) + Val(txtSet1Addition7.Text) + Val(txtSet1Addition8.Text) + Val(txtSet1Addition9.Text) + Val(txtSet1Addition10.Text))
        txtSet1Closing.Text = CStr(Val(txtSet1Opening.Text) + Val(txtSet1Addition1.Text) + Val(txtSet1Addition2.Text) + Val(txtSet1Addition3.Text) + Val(txtSet1Addition4.Text) + Val(txtSet1Addition5.Text) + Val(txtSet1Addition6.Text) + Val(txtSet1Addition7.Text) + Val(txtSet1Addition8.Text) + Val(txtSet1Addition9.Text) + Val(txtSet1Addition10.Text) - (Val(txtSet1Reduction1.Text) + Val(txtSet1Reduction2.Text) + Val(txtSet1Reduction3.Text) + Val(txtSet1Reduction4.Text)))
    End Sub
    ''' <summary>
    ''' This is the same full recalculation, triggered by the ninth addition box.
    ''' </summary>
    Private Sub txtSet1Addition9_TextChanged(ByVal e As Object, ByVal i As System.EventArgs) Handles txtSet1Addition9.TextChanged
        txtSet1TotalAdditions.Text = CStr(Val(txtSet1Addition1.Text) + Val(txtSet1Addition2.Text) + Val(txtSet1Addition3.Text) + Val(txtSet1Addition4.Text) + Val(txtSet1Addition5.Text) + Val(txtSet1Addition6.Text) + Val(txtSet1Addition7.Text) + Val(txtSet1Addition8.Text) + Val(txtSet1Addition9.Text) + Val(txtSet1Addition10.Text))
        txtSet1Closing.Text = CStr(Val(txtSet1Opening.Text) + Val(txtSet1Addition1.Text) + Val(txtSet1Addition2.Text) + Val(txtSet1Addition3.Text) + Val(txtSet1Addition4.Text) + Val(txtSet1Addition5.Text) + Val(txtSet1Addition6.Text) + Val(txtSet1Addition7.Text) + Val(txtSet1Addition8.Text) + Val(txtSet1Addition9.Text) + Val(txtSet1Addition10.Text) - (Val(txtSet1Reduction1.Text) + Val(txtSet1Reduction2.Text) + Val(txtSet1Reduction3.Text) + Val(txtSet1Reduction4.Text)))
    End Sub
    ''' <summary>
    ''' This is the same full recalculation, triggered by the tenth addition box.
    ''' </summary>
    Private Sub txtSet1Addition10_TextChanged(ByVal e As Object, ByVal i As System.EventArgs) Handles txtSet1Addition10.TextChanged
        txtSet1TotalAdditions.Text = CStr(Val(txtSet1Addition1.Text) + Val(txtSet1Addition2.Text) + Val(txtSet1Addition3.Text) + Val(txtSet1Addition4.Text) + Val(txtSet1Addition5.Text) + Val(txtSet1Addition6.Text) + Val(txtSet1Addition7.Text) + Val(txtSet1Addition8.Text) + Val(txtSet1Addition9.Text) + Val(txtSet1Addition10.Text))
        txtSet1Closing.Text = CStr(Val(txtSet1Opening.Text) + Val(txtSet1Addition1.Text) + Val(txtSet1Addition2.Text) + Val(txtSet1Addition3.Text) + Val(txtSet1Addition4.Text) + Val(txtSet1Addition5.Text) + Val(txtSet1Addition6.Text) + Val(txtSet1Addition7.Text) + Val(txtSet1Addition8.Text) + Val(txtSet1Addition9.Text) + Val(txtSet1Addition10.Text) - (Val(txtSet1Reduction1.Text) + Val(txtSet1Reduction2.Text) + Val(txtSet1Reduction3.Text) + Val(txtSet1Reduction4.Text)))
    End Sub
    ''' <summary>
    ''' A reduction change refreshes the reductions total and the closing figure but leaves the
    ''' additions total untouched. The closing sum still re-reads all ten additions, so it stays
    ''' consistent.
    ''' </summary>
    Private Sub txtSet1Reduction2_TextChanged(ByVal e As Object, ByVal i As System.EventArgs) Handles txtSet1Reduction2.TextChanged
        ' With reductions 10, 0, 5 and blank, the total is 15, because blank and zero both
        ' contribute 0.
        txtSet1TotalReductions.Text = CStr(Val(txtSet1Reduction1.Text) + Val(txtSet1Reduction2.Text) + Val(txtSet1Reduction3.Text) + Val(txtSet1Reduction4.Text))
        txtSet1Closing.Text = CStr(Val(txtSet1Opening.Text) + Val(txtSet1Addition1.Text) + Val(txtSet1Addition2.Text) + Val(txtSet1Addition3.Text) + Val(txtSet1Addition4.Text) + Val(txtSet1Addition5.Text) + Val(txtSet1Addition6.Text) + Val(txtSet1Addition7.Text) + Val(txtSet1Addition8.Text) + Val(txtSet1Addition9.Text) + Val(txtSet1Addition10.Text) - (Val(txtSet1Reduction1.Text) + Val(txtSet1Reduction2.Text) + Val(txtSet1Reduction3.Text) + Val(txtSet1Reduction4.Text)))
    End Sub
    ''' <summary>
    ''' This handler does the same reduction recalculation, triggered by the third reduction box.
    ''' </summary>
    Private Sub txtSet1Reduction3_TextChanged(ByVal e As Object, ByVal i As System.EventArgs) Handles txtSet1Reduction3.TextChanged
        txtSet1TotalReductions.Text = CStr(Val(txtSet1Reduction1.Text) + Val(txtSet1Reduction2.Text) + Val(txtSet1Reduction3.Text) + Val(txtSet1Reduction4.Text))
        txtSet1Closing.Text = CStr(Val(txtSet1Opening.Text) + Val(txtSet1Addition1.Text) + Val(txtSet1Addition2.Text) + Val(txtSet1Addition3.Text) + Val(txtSet1Addition4.Text) + Val(txtSet1Addition5.Text) + Val(txtSet1Addition6.Text) + Val(txtSet1Addition7.Text) + Val(txtSet1Addition8.Text) + Val(txtSet1Addition9.Text) + Val(txtSet1Addition10.Text) - (Val(txtSet1Reduction1.Text) + Val(txtSet1Reduction2.Text) + Val(txtSet1Reduction3.Text) + Val(txtSet1Reduction4.Text)))
    End Sub
    ''' <summary>
    ''' This handler does the same reduction recalculation, triggered by the fourth reduction box.
    ''' </summary>
    Private Sub txtSet1Reduction4_TextChanged(ByVal e As Object, ByVal i As System.EventArgs) Handles txtSet1Reduction4.TextChanged
        txtSet1TotalReductions.Text = CStr(Val(txtSet1Reduction1.Text) + Val(txtSet1Reduction2.Text) + Val(txtSet1Reduction3.Text) + Val(txtSet1Reduction4.Text))
        txtSet1Closing.Text = CStr(Val(txtSet1Opening.Text) + Val(txtSet1Addition1.Text) + Val(txtSet1Addition2.Text) + Val(txtSet1Addition3.Text) + Val(txtSet1Addition4.Text) + Val(txtSet1Addition5.Text) + Val(txtSet1Addition6.Text) + Val(txtSet1Addition7.Text) + Val(txtSet1Addition8.Text) + Val(txtSet1Addition9.Text) + Val(txtSet1Addition10.Text) - (Val(txtSet1Reduction1.Text) + Val(txtSet1Reduction2.Text) + Val(txtSet1Reduction3.Text) + Val(txtSet1Reduction4.Text)))
    End Sub
    ''' <summary>
    ''' This handler reads only set 2 boxes, so set 1's outputs stay as they were. It updates the
    ''' additions total and the closing figure, and no reductions total is written for set 2.
    ''' </summary>
    Private Sub txtSet2Addition1_TextChanged(ByVal e As Object, ByVal i As System.EventArgs) Handles txtSet2Addition1.TextChanged
        txtSet2TotalAdditions.Text = CStr(Val(txtSet2Addition1.Text) + Val(txtSet2Addition2.Text) + Val(txtSet2Addition3.Text) + Val(txtSet2Addition4.Text) + Val(txtSet2Addition5.Text) + Val(txtSet2Addition6.Text) + Val(txtSet2Addition7.Text) + Val(txtSet2Addition8.Text) + Val(txtSet2Addition9.Text) + Val(txtSet2Addition10.Text))
        ' The set 2 closing figure is computed like set 1's. For example, opening 50, additions 10
        ' and reduction 15 give 45.
        txtSet2Closing.Text = CStr(Val(txtSet2Opening.Text) + Val(txtSet2Addition1.Text) + Val(txtSet2Addition2.Text) + Val(txtSet2Addition3.Text) + Val(txtSet2Addition4.Text) + Val(txtSet2Addition5.Text) + Val(txtSet2Addition6.Text) + Val(txtSet2Addition7.Text) + Val(txtSet2Addition8.Text) + Val(txtSet2Addition9.Text) + Val(txtSet2Addition10.Text) - (Val(txtSet2Reduction1.Text) + Val(txtSet2Reduction2.Text) + Val(txtSet2Reduction3.Text) + Val(txtSet2Reduction4.Text)))
    End Sub
End Class
