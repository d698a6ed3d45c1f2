Partial Class Frm_ShareHolding
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Receives the group A sum as the Double result of the Val additions below. Under implicit
    ''' conversion, that Double is turned into text, so a whole-number sum shows with no decimal
    ''' part, for example "350" rather than "350.00".
    ''' </summary>
    Friend WithEvents txtGroupATotal As System.Windows.Forms.TextBox
    ''' <summary>
    ''' The fourteen A entry boxes are summed as one block. WithEvents lets each handler below bind
    ''' to a box's TextChanged event through its Handles clause, with no AddHandler call.
    ''' </summary>
    Friend WithEvents txtGroupA01 As System.Windows.Forms.TextBox
    Friend WithEvents txtGroupA02 As System.Windows.Forms.TextBox
    Friend WithEvents txtGroupA03 As System.Windows.Forms.TextBox
    Friend WithEvents txtGroupA04 As System.Windows.Forms.TextBox
    Friend WithEvents txtGroupA05 As System.Windows.Forms.TextBox
    Friend WithEvents txtGroupA06 As System.Windows.Forms.TextBox
    Friend WithEvents txtGroupA07 As System.Windows.Forms.TextBox
    Friend WithEvents txtGroupA08 As System.Windows.Forms.TextBox
    Friend WithEvents txtGroupA09 As System.Windows.Forms.TextBox
    Friend WithEvents txtGroupA10 As System.Windows.Forms.TextBox
    Friend WithEvents txtGroupA11 As System.Windows.Forms.TextBox
    Friend WithEvents txtGroupA12 As System.Windows.Forms.TextBox
    Friend WithEvents txtGroupA13 As System.Windows.Forms.TextBox
    Friend WithEvents txtGroupA14 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Holds the group B sum. It is written only by the B handler and never mixes in any A value,
    ''' so the two columns total independently.
    ''' </summary>
    Friend WithEvents txtGroupBTotal As System.Windows.Forms.TextBox
    ''' <summary>
    ''' The fourteen B entry boxes are read together, in the same way as the A boxes, by the B
    ''' handler at the end of the class.
    ''' </summary>
    Friend WithEvents txtGroupB01 As System.Windows.Forms.TextBox
    Friend WithEvents txtGroupB02 As System.Windows.Forms.TextBox
    Friend WithEvents txtGroupB03 As System.Windows.Forms.TextBox
    Friend WithEvents txtGroupB04 As System.Windows.Forms.TextBox
    Friend WithEvents txtGroupB05 As System.Windows.Forms.TextBox
    Friend WithEvents txtGroupB06 As System.Windows.Forms.TextBox
    Friend WithEvents txtGroupB07 As System.Windows.Forms.TextBox
    Friend WithEvents txtGroupB08 As System.Windows.Forms.TextBox
    Friend WithEvents txtGroupB09 As System.Windows.Forms.TextBox
    Friend WithEvents txtGroupB10 As System.Windows.Forms.TextBox
    Friend WithEvents txtGroupB11 As System.Windows.Forms.TextBox
    Friend WithEvents txtGroupB12 As System.Windows.Forms.TextBox
    Friend WithEvents txtGroupB13 As System.Windows.Forms.TextBox
    Friend WithEvents txtGroupB14 As System.Windows.Forms.TextBox

    ''' <summary>
    ''' TextChanged fires on every keystroke, paste, delete or code assignment to txtGroupA01. The
    ''' total therefore follows the user character by character instead of waiting for the box to
    ''' lose focus.
    ''' </summary>
    Private Sub txtGroupA01_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtGroupA01.TextChanged, __n0cbe2530826620a35c083d1e.TextChanged
        ' The sum is rebuilt from all fourteen boxes rather than adjusted by the change in one
        ' box, so deletions and corrections can never leave a stale running figure. Val reads only
        ' the leading number: "" gives 0, "12abc" gives 12, "abc" gives 0 and "1,000" gives 1,
        ' because it stops at the comma. With A01 "100", A02 "250.5" and the rest blank, the total
        ' becomes 350.5.
        txtGroupATotal.Text = Val(txtGroupA01.Text) + _
                                            Val(txtGroupA02.Text) + Val(txtGroupA03.Text) + _
                                           Val(txtGroupA04.Text) + Val(txtGroupA05.Text) + _
                                           Val(txtGroupA06.Text) + Val(txtGroupA07.Text) + _
                                           Val(txtGroupA08.Text) + Val(txtGroupA09.Text) + _
                                            Val(txtGroupA10.Text) + Val(txtGroupA11.Text) + _
                                            Val(txtGroupA12.Text) + Val(txtGroupA13.Text) + Val(txtGroupA14.Text)
        ' Updatrow runs only after the assignment above. Anything it reads from txtGroupATotal
        ' therefore already holds the new sum and not the one from the previous keystroke.
        Updatrow()
    End Sub
    ''' <summary>
    ''' A02 repeats the full fourteen-box sum. The total is the same whichever box fired, so the
    ''' handlers never depend on each other's order.
    ''' </summary>
    Private Sub txtGroupA02_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtGroupA02.TextChanged, __n2d37035d29adb13da1bc43a5.TextChanged
        txtGroupATotal.Text = Val(txtGroupA01.Text) + _
                                            Val(txtGroupA02.Text) + Val(txtGroupA03.Text) + _
                                           Val(txtGroupA04.Text) + Val(txtGroupA05.Text) + _
                                           Val(txtGroupA06.Text) + Val(txtGroupA07.Text) + _
                                           Val(txtGroupA08.Text) + Val(txtGroupA09.Text) + _
                                            Val(txtGroupA10.Text) + Val(txtGroupA11.Text) + _
                                            Val(txtGroupA12.Text) + Val(txtGroupA13.Text) + Val(txtGroupA14.Text)
        Updatrow()
    End Sub
    ''' <summary>
    ''' A03 recomputes the whole A column and then calls Updatrow, in the same order as the A01
    ''' handler.
    ''' </summary>
    Private Sub txtGroupA03_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtGroupA03.TextChanged, __nf038decc242e73ab95e6a7bc.TextChanged
        txtGroupATotal.Text = Val(txtGroupA01.Text) + _
                                            Val(txtGroupA02.Text) + Val(txtGroupA03.Text) + _
                                           Val(txtGroupA04.Text) + Val(txtGroupA05.Text) + _
                                           Val(txtGroupA06.Text) + Val(txtGroupA07.Text) + _
                                           Val(txtGroupA08.Text) + Val(txtGroupA09.Text) + _
                                            Val(txtGroupA10.Text) + Val(txtGroupA11.Text) + _
                                            Val(txtGroupA12.Text) + Val(txtGroupA13.Text) + Val(txtGroupA14.Text)
        Updatrow()
    End Sub
    ''' <summary>
    ''' A04 uses the same recomputation. A box that holds only spaces counts as 0, because Val skips
    ''' blanks.
    ''' </summary>
    Private Sub txtGroupA04_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtGroupA04.TextChanged, __nba3f41a0f9a89d07b7bfb26e.TextChanged
        txtGroupATotal.Text = Val(txtGroupA01.Text) + _
                                            Val(txtGroupA02.Text) + Val(txtGroupA03.Text) + _
                                           Val(txtGroupA04.Text) + Val(txtGroupA05.Text) + _
                                           Val(txtGroupA06.Text) + Val(txtGroupA07.Text) + _
                                           Val(txtGroupA08.Text) + Val(txtGroupA09.Text) + _
                                            Val(txtGroupA10.Text) + Val(txtGroupA11.Text) + _
                                            Val(txtGroupA12.Text) + Val(txtGroupA13.Text) + Val(txtGroupA14.Text)
        Updatrow()
    End Sub
    ''' <summary>
    ''' A05 adds the same fourteen terms. Val returns Double, so values such as "0.25" keep their
    ''' fraction in the total.
    ''' </summary>
    Private Sub txtGroupA05_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtGroupA05.TextChanged, __nb0dc5c381a7c21a3fa9fdc2b.TextChanged
        txtGroupATotal.Text = Val(txtGroupA01.Text) + _
               Val(txtGroupA02.Text) + Val(txtGroupA03.Text) + _
              Val(txtGroupA04.Text) + Val(txtGroupA05.Text) + _
              Val(txtGroupA06.Text) + Val(txtGroupA07.Text) + _
              Val(txtGroupA08.Text) + Val(txtGroupA09.Text) + _
               Val(txtGroupA10.Text) + Val(txtGroupA11.Text) + _
               Val(txtGroupA12.Text) + Val(txtGroupA13.Text) + Val(txtGroupA14.Text)
        Updatrow()
    End Sub
    ''' <summary>
    ''' A06 rebuilds the A total. A leading minus is honoured, so "-30" in this box lowers the sum
    ''' by 30.
    ''' </summary>
    Private Sub txtGroupA06_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtGroupA06.TextChanged, __n556fc67dccaa745d4770d698.TextChanged
        txtGroupATotal.Text = Val(txtGroupA01.Text) + _
               Val(txtGroupA02.Text) + Val(txtGroupA03.Text) + _
              Val(txtGroupA04.Text) + Val(txtGroupA05.Text) + _
              Val(txtGroupA06.Text) + Val(txtGroupA07.Text) + _
              Val(txtGroupA08.Text) + Val(txtGroupA09.Text) + _
               Val(txtGroupA10.Text) + Val(txtGroupA11.Text) + _
               Val(txtGroupA12.Text) + Val(txtGroupA13.Text) + Val(txtGroupA14.Text)
        Updatrow()
    End Sub
    ''' <summary>
    ''' A07 follows the same sum-then-Updatrow sequence. An entry like "1e3" is read by Val as 1000.
    ''' </summary>
    Private Sub txtGroupA07_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtGroupA07.TextChanged, __n742ef2bb209e9ea73760a276.TextChanged
        txtGroupATotal.Text = Val(txtGroupA01.Text) + _
                                            Val(txtGroupA02.Text) + Val(txtGroupA03.Text) + _
                                           Val(txtGroupA04.Text) + Val(txtGroupA05.Text) + _
                                           Val(txtGroupA06.Text) + Val(txtGroupA07.Text) + _
                                           Val(txtGroupA08.Text) + Val(txtGroupA09.Text) + _
                                            Val(txtGroupA10.Text) + Val(txtGroupA11.Text) + _
                                            Val(txtGroupA12.Text) + Val(txtGroupA13.Text) + Val(txtGroupA14.Text)
        Updatrow()
    End Sub
    ''' <summary>
    ''' A08 recomputes all fourteen A boxes. Text after the first non-numeric character, such as a
    ''' trailing "%", is ignored.
    ''' </summary>
    Private Sub txtGroupA08_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtGroupA08.TextChanged, __ne52a17ac92fe77c8d553d5a4.TextChanged
        txtGroupATotal.Text = Val(txtGroupA01.Text) + _
                                           Val(txtGroupA02.Text) + Val(txtGroupA03.Text) + _
                                           Val(txtGroupA04.Text) + Val(txtGroupA05.Text) + _
                                           Val(txtGroupA06.Text) + Val(txtGroupA07.Text) + _
                                           Val(txtGroupA08.Text) + Val(txtGroupA09.Text) + _
                                            Val(txtGroupA10.Text) + Val(txtGroupA11.Text) + _
                                            Val(txtGroupA12.Text) + Val(txtGroupA13.Text) + Val(txtGroupA14.Text)
        Updatrow()
    End Sub
    ''' <summary>
    ''' A09 writes the refreshed A total before Updatrow runs, keeping the same ordering rule as the
    ''' other A handlers.
    ''' </summary>
    Private Sub txtGroupA09_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtGroupA09.TextChanged, __nffd2b38b328fe2e10d03587f.TextChanged
        txtGroupATotal.Text = Val(txtGroupA01.Text) + _
                                            Val(txtGroupA02.Text) + Val(txtGroupA03.Text) + _
                                           Val(txtGroupA04.Text) + Val(txtGroupA05.Text) + _
                                           Val(txtGroupA06.Text) + Val(txtGroupA07.Text) + _
                                           Val(txtGroupA08.Text) + Val(txtGroupA09.Text) + _
                                            Val(txtGroupA10.Text) + Val(txtGroupA11.Text) + _
                                            Val(txtGroupA12.Text) + Val(txtGroupA13.Text) + Val(txtGroupA14.Text)
        Updatrow()
    End Sub
    ''' <summary>
    ''' A10 sums the full A column again. A value cleared to an empty box contributes 0 rather than
    ''' raising an error.
    ''' </summary>
    Private Sub txtGroupA10_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtGroupA10.TextChanged, __na8d5dd63fba471ebcb1f3e8f.TextChanged
        txtGroupATotal.Text = Val(txtGroupA01.Text) + _
                                           Val(txtGroupA02.Text) + Val(txtGroupA03.Text) + _
                                           Val(txtGroupA04.Text) + Val(txtGroupA05.Text) + _
                                           Val(txtGroupA06.Text) + Val(txtGroupA07.Text) + _
                                           Val(txtGroupA08.Text) + Val(txtGroupA09.Text) + _
                                            Val(txtGroupA10.Text) + Val(txtGroupA11.Text) + _
                                            Val(txtGroupA12.Text) + Val(txtGroupA13.Text) + Val(txtGroupA14.Text)
        Updatrow()
    End Sub
    ''' <summary>
    ''' A11 triggers the same recomputation. Val accepts a leading "&amp;H" hex form, so "&amp;H10"
    ''' adds 16.
    ''' </summary>
    Private Sub txtGroupA11_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtGroupA11.TextChanged, __n421dd6c30feb9149b349ae67.TextChanged
        txtGroupATotal.Text = Val(txtGroupA01.Text) + _
                                           Val(txtGroupA02.Text) + Val(txtGroupA03.Text) + _
                                           Val(txtGroupA04.Text) + Val(txtGroupA05.Text) + _
                                           Val(txtGroupA06.Text) + Val(txtGroupA07.Text) + _
                                           Val(txtGroupA08.Text) + Val(txtGroupA09.Text) + _
                                            Val(txtGroupA10.Text) + Val(txtGroupA11.Text) + _
                                            Val(txtGroupA12.Text) + Val(txtGroupA13.Text) + Val(txtGroupA14.Text)
        Updatrow()
    End Sub
    ''' <summary>
    ''' A12 rebuilds the A total and then calls Updatrow. It leaves txtGroupBTotal untouched.
    ''' </summary>
    Private Sub txtGroupA12_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtGroupA12.TextChanged, __n0ce3940bebf2b22a5d2108ec.TextChanged
        txtGroupATotal.Text = Val(txtGroupA01.Text) + _
                                           Val(txtGroupA02.Text) + Val(txtGroupA03.Text) + _
                                           Val(txtGroupA04.Text) + Val(txtGroupA05.Text) + _
                                           Val(txtGroupA06.Text) + Val(txtGroupA07.Text) + _
                                           Val(txtGroupA08.Text) + Val(txtGroupA09.Text) + _
                                            Val(txtGroupA10.Text) + Val(txtGroupA11.Text) + _
                                            Val(txtGroupA12.Text) + Val(txtGroupA13.Text) + Val(txtGroupA14.Text)
        Updatrow()
    End Sub
    ''' <summary>
    ''' The B01 handler writes only txtGroupBTotal and calls no Updatrow. A change here therefore
    ''' refreshes the B total but leaves whatever Updatrow maintains as it was.
    ''' </summary>
    Private Sub txtGroupB01_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtGroupB01.TextChanged
        ' Like the A sum, this is rebuilt from all fourteen B boxes on each change using Val's
        ' leading-number rule. For example, B01 "40", B02 "-15" and the rest blank give a B total
        ' of 25.
        txtGroupBTotal.Text = Val(txtGroupB01.Text) + Val(txtGroupB02.Text) + _
        Val(txtGroupB03.Text) + Val(txtGroupB04.Text) + _
        Val(txtGroupB05.Text) + Val(txtGroupB06.Text) + _
        Val(txtGroupB07.Text) + Val(txtGroupB08.Text) + _
        Val(txtGroupB09.Text) + Val(txtGroupB10.Text) + _
        Val(txtGroupB11.Text) + Val(txtGroupB12.Text) + _
        Val(txtGroupB13.Text) + Val(txtGroupB14.Text)
    End Sub

End Class
