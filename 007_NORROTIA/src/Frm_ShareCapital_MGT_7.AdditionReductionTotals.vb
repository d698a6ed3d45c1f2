Partial Class Frm_ShareCapital_MGT_7
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs whenever the text of __n907fc8ee5625eb4ce539e155, one of the ten addition boxes,
    ''' changes. It rebuilds both totals that include that box from every box's current text rather
    ''' than adjusting by the change, so the result never depends on earlier typing or on the order
    ''' of edits.
    ''' </summary>
    Private Sub AdditionEntry7_TextChanged(ByVal e As System.Object, ByVal i As System.EventArgs) Handles __n907fc8ee5625eb4ce539e155.TextChanged
        ' Sums the ten addition boxes into __nabaf3907d9d8ae0f0abff3e5. Val reads only the leading
        ' number of each Text and gives 0 for an empty or non-numeric box, so blank rows count as
        ' zero, and "1,500" reads as 1 because Val stops at the comma. Example: 100 and 50 entered
        ' with the rest empty shows 150.
        Me.__nabaf3907d9d8ae0f0abff3e5.Text = Val(Me.__n330f727f4b59150983aa6292.Text) + Val(Me.__naa885d1d2fc9879a4af1d726.Text) + Val(Me.__n0c5490ca2f6d61c2d410e790.Text) + Val(Me.__na8d5dd63fba471ebcb1f3e8f.Text) + Val(Me.__n742ef2bb209e9ea73760a276.Text) + Val(Me.__n2d37035d29adb13da1bc43a5.Text) + Val(Me.__n907fc8ee5625eb4ce539e155.Text) + Val(Me.__n5ef358b2b0d9ec7733f53e68.Text) + Val(Me.__nf5ced90fd1be73a76a863237.Text) + Val(Me.__n88a570240d07fd1ed883b7b9.Text)
        ' Sets the closing figure to __na5d1bfc41f7c667e3904d7c6 plus all ten additions minus the
        ' four reductions in parentheses. It sums the additions itself instead of reading the
        ' total just written, so these two assignments can be swapped. Example: 1000, additions of
        ' 150, and reductions of 30 and 20 give 1100.
        Me.__n9fb9d223021739797a567e44.Text = Val(Me.__na5d1bfc41f7c667e3904d7c6.Text) + Val(Me.__n330f727f4b59150983aa6292.Text) + Val(Me.__naa885d1d2fc9879a4af1d726.Text) + Val(Me.__n0c5490ca2f6d61c2d410e790.Text) + Val(Me.__na8d5dd63fba471ebcb1f3e8f.Text) + Val(Me.__n742ef2bb209e9ea73760a276.Text) + Val(Me.__n2d37035d29adb13da1bc43a5.Text) + Val(Me.__n907fc8ee5625eb4ce539e155.Text) + Val(Me.__n5ef358b2b0d9ec7733f53e68.Text) + Val(Me.__nf5ced90fd1be73a76a863237.Text) + Val(Me.__n88a570240d07fd1ed883b7b9.Text) - (Val(Me.__n730cf5cef8fe9097fe1f450c.Text) + Val(Me.__n4e354948009000152409650b.Text) + Val(Me.__necabcf9456f655b8133caeb0.Text) + Val(Me.__n988af319139bfea146ca2abd.Text))
    End Sub

    ''' <summary>
    ''' Same recalculation, triggered by __n5ef358b2b0d9ec7733f53e68. Each addition box has its own
    ''' handler carrying identical formulas, so any change to a formula must be repeated in every
    ''' one of them, or the totals will differ depending on which box was edited last.
    ''' </summary>
    Private Sub AdditionEntry8_TextChanged(ByVal e As System.Object, ByVal i As System.EventArgs) Handles __n5ef358b2b0d9ec7733f53e68.TextChanged
        ' The Double sum is turned into Text by implicit conversion, so it shows without
        ' separators or fixed decimals.
        Me.__nabaf3907d9d8ae0f0abff3e5.Text = Val(Me.__n330f727f4b59150983aa6292.Text) + Val(Me.__naa885d1d2fc9879a4af1d726.Text) + Val(Me.__n0c5490ca2f6d61c2d410e790.Text) + Val(Me.__na8d5dd63fba471ebcb1f3e8f.Text) + Val(Me.__n742ef2bb209e9ea73760a276.Text) + Val(Me.__n2d37035d29adb13da1bc43a5.Text) + Val(Me.__n907fc8ee5625eb4ce539e155.Text) + Val(Me.__n5ef358b2b0d9ec7733f53e68.Text) + Val(Me.__nf5ced90fd1be73a76a863237.Text) + Val(Me.__n88a570240d07fd1ed883b7b9.Text)
        ' A negative entry such as "-30" is read by Val as -30, so it lowers the closing figure
        ' here.
        Me.__n9fb9d223021739797a567e44.Text = Val(Me.__na5d1bfc41f7c667e3904d7c6.Text) + Val(Me.__n330f727f4b59150983aa6292.Text) + Val(Me.__naa885d1d2fc9879a4af1d726.Text) + Val(Me.__n0c5490ca2f6d61c2d410e790.Text) + Val(Me.__na8d5dd63fba471ebcb1f3e8f.Text) + Val(Me.__n742ef2bb209e9ea73760a276.Text) + Val(Me.__n2d37035d29adb13da1bc43a5.Text) + Val(Me.__n907fc8ee5625eb4ce539e155.Text) + Val(Me.__n5ef358b2b0d9ec7733f53e68.Text) + Val(Me.__nf5ced90fd1be73a76a863237.Text) + Val(Me.__n88a570240d07fd1ed883b7b9.Text) - (Val(Me.__n730cf5cef8fe9097fe1f450c.Text) + Val(Me.__n4e354948009000152409650b.Text) + Val(Me.__necabcf9456f655b8133caeb0.Text) + Val(Me.__n988af319139bfea146ca2abd.Text))
    End Sub
    ''' <summary>
    ''' Triggered by __nf5ced90fd1be73a76a863237, with the same two formulas as the other addition
    ''' handlers.
    ''' </summary>
    Private Sub AdditionEntry9_TextChanged(ByVal e As System.Object, ByVal i As System.EventArgs) Handles __nf5ced90fd1be73a76a863237.TextChanged
        Me.__nabaf3907d9d8ae0f0abff3e5.Text = Val(Me.__n330f727f4b59150983aa6292.Text) + Val(Me.__naa885d1d2fc9879a4af1d726.Text) + Val(Me.__n0c5490ca2f6d61c2d410e790.Text) + Val(Me.__na8d5dd63fba471ebcb1f3e8f.Text) + Val(Me.__n742ef2bb209e9ea73760a276.Text) + Val(Me.__n2d37035d29adb13da1bc43a5.Text) + Val(Me.__n907fc8ee5625eb4ce539e155.Text) + Val(Me.__n5ef358b2b0d9ec7733f53e68.Text) + Val(Me.__nf5ced90fd1be73a76a863237.Text) + Val(Me.__n88a570240d07fd1ed883b7b9.Text)
        ' Because the sums are taken from all boxes, a box cleared to empty simply drops out of
        ' the closing figure as zero.
        Me.__n9fb9d223021739797a567e44.Text = Val(Me.__na5d1bfc41f7c667e3904d7c6.Text) + Val(Me.__n330f727f4b59150983aa6292.Text) + Val(Me.__naa885d1d2fc9879a4af1d726.Text) + Val(Me.__n0c5490ca2f6d61c2d410e790.Text) + Val(Me.__na8d5dd63fba471ebcb1f3e8f.Text) + Val(Me.__n742ef2bb209e9ea73760a276.Text) + Val(Me.__n2d37035d29adb13da1bc43a5.Text) + Val(Me.__n907fc8ee5625eb4ce539e155.Text) + Val(Me.__n5ef358b2b0d9ec7733f53e68.Text) + Val(Me.__nf5ced90fd1be73a76a863237.Text) + Val(Me.__n88a570240d07fd1ed883b7b9.Text) - (Val(Me.__n730cf5cef8fe9097fe1f450c.Text) + Val(Me.__n4e354948009000152409650b.Text) + Val(Me.__necabcf9456f655b8133caeb0.Text) + Val(Me.__n988af319139bfea146ca2abd.Text))
    End Sub
    ''' <summary>
    ''' Triggered by __n88a570240d07fd1ed883b7b9, the last of the ten boxes counted in the addition
    ''' total and the closing figure.
    ''' </summary>
    Private Sub AdditionEntry10_TextChanged(ByVal e As System.Object, ByVal i As System.EventArgs) Handles __n88a570240d07fd1ed883b7b9.TextChanged
        Me.__nabaf3907d9d8ae0f0abff3e5.Text = Val(Me.__n330f727f4b59150983aa6292.Text) + Val(Me.__naa885d1d2fc9879a4af1d726.Text) + Val(Me.__n0c5490ca2f6d61c2d410e790.Text) + Val(Me.__na8d5dd63fba471ebcb1f3e8f.Text) + Val(Me.__n742ef2bb209e9ea73760a276.Text) + Val(Me.__n2d37035d29adb13da1bc43a5.Text) + Val(Me.__n907fc8ee5625eb4ce539e155.Text) + Val(Me.__n5ef358b2b0d9ec7733f53e68.Text) + Val(Me.__nf5ced90fd1be73a76a863237.Text) + Val(Me.__n88a570240d07fd1ed883b7b9.Text)
        Me.__n9fb9d223021739797a567e44.Text = Val(Me.__na5d1bfc41f7c667e3904d7c6.Text) + Val(Me.__n330f727f4b59150983aa6292.Text) + Val(Me.__naa885d1d2fc9879a4af1d726.Text) + Val(Me.__n0c5490ca2f6d61c2d410e790.Text) + Val(Me.__na8d5dd63fba471ebcb1f3e8f.Text) + Val(Me.__n742ef2bb209e9ea73760a276.Text) + Val(Me.__n2d37035d29adb13da1bc43a5.Text) + Val(Me.__n907fc8ee5625eb4ce539e155.Text) + Val(Me.__n5ef358b2b0d9ec7733f53e68.Text) + Val(Me.__nf5ced90fd1be73a76a863237.Text) + Val(Me.__n88a570240d07fd1ed883b7b9.Text) - (Val(Me.__n730cf5cef8fe9097fe1f450c.Text) + Val(Me.__n4e354948009000152409650b.Text) + Val(Me.__necabcf9456f655b8133caeb0.Text) + Val(Me.__n988af319139bfea146ca2abd.Text))
    End Sub
    ''' <summary>
    ''' Runs when __n4e354948009000152409650b, a reduction box, changes. It leaves the addition
    ''' total alone because no reduction box appears in that sum, and refreshes only the reduction
    ''' total and the closing figure.
    ''' </summary>
    Private Sub ReductionEntry2_TextChanged(ByVal e As System.Object, ByVal i As System.EventArgs) Handles __n4e354948009000152409650b.TextChanged
        ' Sums the four reduction boxes into __n3da5c199770b6698291ece54 under the same Val rules,
        ' so empty boxes count as zero. Example: 30 and 20 with the other two blank shows 50.
        Me.__n3da5c199770b6698291ece54.Text = Val(Me.__n730cf5cef8fe9097fe1f450c.Text) + Val(Me.__n4e354948009000152409650b.Text) + Val(Me.__necabcf9456f655b8133caeb0.Text) + Val(Me.__n988af319139bfea146ca2abd.Text)
        ' Subtracts exactly the four boxes just summed, so the reduction total shown and the
        ' amount taken off the closing figure always agree.
        Me.__n9fb9d223021739797a567e44.Text = Val(Me.__na5d1bfc41f7c667e3904d7c6.Text) + Val(Me.__n330f727f4b59150983aa6292.Text) + Val(Me.__naa885d1d2fc9879a4af1d726.Text) + Val(Me.__n0c5490ca2f6d61c2d410e790.Text) + Val(Me.__na8d5dd63fba471ebcb1f3e8f.Text) + Val(Me.__n742ef2bb209e9ea73760a276.Text) + Val(Me.__n2d37035d29adb13da1bc43a5.Text) + Val(Me.__n907fc8ee5625eb4ce539e155.Text) + Val(Me.__n5ef358b2b0d9ec7733f53e68.Text) + Val(Me.__nf5ced90fd1be73a76a863237.Text) + Val(Me.__n88a570240d07fd1ed883b7b9.Text) - (Val(Me.__n730cf5cef8fe9097fe1f450c.Text) + Val(Me.__n4e354948009000152409650b.Text) + Val(Me.__necabcf9456f655b8133caeb0.Text) + Val(Me.__n988af319139bfea146ca2abd.Text))
    End Sub
    ''' <summary>
    ''' Triggered by __necabcf9456f655b8133caeb0, with the same reduction-side recalculation.
    ''' </summary>
    Private Sub ReductionEntry3_TextChanged(ByVal e As System.Object, ByVal i As System.EventArgs) Handles __necabcf9456f655b8133caeb0.TextChanged
        Me.__n3da5c199770b6698291ece54.Text = Val(Me.__n730cf5cef8fe9097fe1f450c.Text) + Val(Me.__n4e354948009000152409650b.Text) + Val(Me.__necabcf9456f655b8133caeb0.Text) + Val(Me.__n988af319139bfea146ca2abd.Text)
        Me.__n9fb9d223021739797a567e44.Text = Val(Me.__na5d1bfc41f7c667e3904d7c6.Text) + Val(Me.__n330f727f4b59150983aa6292.Text) + Val(Me.__naa885d1d2fc9879a4af1d726.Text) + Val(Me.__n0c5490ca2f6d61c2d410e790.Text) + Val(Me.__na8d5dd63fba471ebcb1f3e8f.Text) + Val(Me.__n742ef2bb209e9ea73760a276.Text) + Val(Me.__n2d37035d29adb13da1bc43a5.Text) + Val(Me.__n907fc8ee5625eb4ce539e155.Text) + Val(Me.__n5ef358b2b0d9ec7733f53e68.Text) + Val(Me.__nf5ced90fd1be73a76a863237.Text) + Val(Me.__n88a570240d07fd1ed883b7b9.Text) - (Val(Me.__n730cf5cef8fe9097fe1f450c.Text) + Val(Me.__n4e354948009000152409650b.Text) + Val(Me.__necabcf9456f655b8133caeb0.Text) + Val(Me.__n988af319139bfea146ca2abd.Text))
    End Sub
    ''' <summary>
    ''' Triggered by __n988af319139bfea146ca2abd, the last of the four reduction boxes used in both
    ''' formulas.
    ''' </summary>
    Private Sub ReductionEntry4_TextChanged(ByVal e As System.Object, ByVal i As System.EventArgs) Handles __n988af319139bfea146ca2abd.TextChanged
        Me.__n3da5c199770b6698291ece54.Text = Val(Me.__n730cf5cef8fe9097fe1f450c.Text) + Val(Me.__n4e354948009000152409650b.Text) + Val(Me.__necabcf9456f655b8133caeb0.Text) + Val(Me.__n988af319139bfea146ca2abd.Text)
        Me.__n9fb9d223021739797a567e44.Text = Val(Me.__na5d1bfc41f7c667e3904d7c6.Text) + Val(Me.__n330f727f4b59150983aa6292.Text) + Val(Me.__naa885d1d2fc9879a4af1d726.Text) + Val(Me.__n0c5490ca2f6d61c2d410e790.Text) + Val(Me.__na8d5dd63fba471ebcb1f3e8f.Text) + Val(Me.__n742ef2bb209e9ea73760a276.Text) + Val(Me.__n2d37035d29adb13da1bc43a5.Text) + Val(Me.__n907fc8ee5625eb4ce539e155.Text) + Val(Me.__n5ef358b2b0d9ec7733f53e68.Text) + Val(Me.__nf5ced90fd1be73a76a863237.Text) + Val(Me.__n88a570240d07fd1ed883b7b9.Text) - (Val(Me.__n730cf5cef8fe9097fe1f450c.Text) + Val(Me.__n4e354948009000152409650b.Text) + Val(Me.__necabcf9456f655b8133caeb0.Text) + Val(Me.__n988af319139bfea146ca2abd.Text))
    End Sub
    ''' <summary>
    ''' Starts a second, separate group of boxes with its own ten additions, four reductions,
    ''' starting amount and totals. No box from the first group appears in these formulas, so edits
    ''' in one group never change the other group's figures.
    ''' </summary>
    Private Sub SecondAdditionEntry1_TextChanged(ByVal e As System.Object, ByVal i As System.EventArgs) Handles __n65d0cdc55364cc2d9439ebcf.TextChanged
        ' Sums the second group's ten addition boxes into __n92eba72bd612cf1d4846597b, using the
        ' same Val handling of blank or non-numeric text.
        Me.__n92eba72bd612cf1d4846597b.Text = Val(Me.__n65d0cdc55364cc2d9439ebcf.Text) + Val(Me.__n2aebe12132ddb192f4a5160f.Text) + Val(Me.__nab34c342b3b99152861b162b.Text) + Val(Me.__n9eefa461c6e7babd740914c9.Text) + Val(Me.__n421dd6c30feb9149b349ae67.Text) + Val(Me.__nba3f41a0f9a89d07b7bfb26e.Text) + Val(Me.__nf25a3ecbac0116fdbb747757.Text) + Val(Me.__n690ba5b8a42559f61d848e99.Text) + Val(Me.__n3ff9292ba5f21031dff50cc2.Text) + Val(Me.__n434437dd2e551013d4d24b6c.Text)
        ' Sets the second group's closing figure to __na7c8b8d447cd4c99415c906a plus its ten
        ' additions minus __n951a5261ad98036aba4de65a, __n8d7f7d4d96368539325e532f,
        ' __n75046585de3d1d05fdf793a3 and __n76041893ded822cad95e7825. Example: 500, additions of
        ' 200, and a single reduction of 100 give 600.
        Me.__n7991e5727f4e5f4d6d8e679e.Text = Val(Me.__na7c8b8d447cd4c99415c906a.Text) + Val(Me.__n65d0cdc55364cc2d9439ebcf.Text) + Val(Me.__n2aebe12132ddb192f4a5160f.Text) + Val(Me.__nab34c342b3b99152861b162b.Text) + Val(Me.__n9eefa461c6e7babd740914c9.Text) + Val(Me.__n421dd6c30feb9149b349ae67.Text) + Val(Me.__nba3f41a0f9a89d07b7bfb26e.Text) + Val(Me.__nf25a3ecbac0116fdbb747757.Text) + Val(Me.__n690ba5b8a42559f61d848e99.Text) + Val(Me.__n3ff9292ba5f21031dff50cc2.Text) + Val(Me.__n434437dd2e551013d4d24b6c.Text) - (Val(Me.__n951a5261ad98036aba4de65a.Text) + Val(Me.__n8d7f7d4d96368539325e532f.Text) + Val(Me.__n75046585de3d1d05fdf793a3.Text) + Val(Me.__n76041893ded822cad95e7825.Text))

    End Sub

End Class
