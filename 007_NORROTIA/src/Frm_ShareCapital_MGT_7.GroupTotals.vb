Partial Public Class Frm_ShareCapital_MGT_7
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Keeps two running totals and one difference in step with a set of amount text boxes,
    ''' recalculating them from scratch on every TextChanged of a watched box. Four boxes form one
    ''' group whose sum lands in one total box, and ten other boxes form a second group whose sum
    ''' lands in another total box. The difference box gets one further box plus the ten-box group
    ''' minus the four-box group. Each handler re-reads every input box rather than adjusting by the
    ''' change, so handlers share no state beyond the controls and can fire in any order. This
    ''' handler reacts to a box in the four-box group.
    ''' </summary>
    Private Sub ged(e As Object, i As EventArgs) Handles __n951a5261ad98036aba4de65a.TextChanged
        ' Val turns each box's text into a Double by reading its leading numeric part: an empty
        ' box counts as 0, "12abc" gives 12, and "1,000" gives 1 because Val stops at the comma.
        ' With 100, 50 and two empty boxes the total shown is 150, and the Double result is
        ' converted to text on assignment.
        Me.__nee9040f65c341855e070ff43.Text = Val(Me.__n951a5261ad98036aba4de65a.Text) + Val(Me.__n8d7f7d4d96368539325e532f.Text) + Val(Me.__n75046585de3d1d05fdf793a3.Text) + Val(Me.__n76041893ded822cad95e7825.Text)
        ' The difference is rebuilt from the raw boxes, not from the two total boxes, so it does
        ' not depend on what a total box currently shows. Example: extra box 30, one ten-group box
        ' 200 with the rest empty, and a four-group sum of 150 give 30 + 200 - 150 = 80. The extra
        ' box added first is not part of the ten-box total written by the other handlers.
        Me.__n7991e5727f4e5f4d6d8e679e.Text = Val(Me.__na7c8b8d447cd4c99415c906a.Text) + Val(Me.__n65d0cdc55364cc2d9439ebcf.Text) + Val(Me.__n2aebe12132ddb192f4a5160f.Text) + Val(Me.__nab34c342b3b99152861b162b.Text) + Val(Me.__n9eefa461c6e7babd740914c9.Text) + Val(Me.__n421dd6c30feb9149b349ae67.Text) + Val(Me.__nba3f41a0f9a89d07b7bfb26e.Text) + Val(Me.__nf25a3ecbac0116fdbb747757.Text) + Val(Me.__n690ba5b8a42559f61d848e99.Text) + Val(Me.__n3ff9292ba5f21031dff50cc2.Text) + Val(Me.__n434437dd2e551013d4d24b6c.Text) - (Val(Me.__n951a5261ad98036aba4de65a.Text) + Val(Me.__n8d7f7d4d96368539325e532f.Text) + Val(Me.__n75046585de3d1d05fdf793a3.Text) + Val(Me.__n76041893ded822cad95e7825.Text))
    End Sub

    ''' <summary>
    ''' Reacts to a box in the ten-box group; the four-box total is not touched because none of its
    ''' inputs changed.
    ''' </summary>
    Private Sub gee(e As Object, i As EventArgs) Handles __n2aebe12132ddb192f4a5160f.TextChanged
        ' Sums all ten boxes of the second group, including the one that just changed, so the
        ' total follows the text while typing: entering "2" then "25" with the rest empty moves
        ' the total from 2 to 25.
        Me.__n92eba72bd612cf1d4846597b.Text = Val(Me.__n65d0cdc55364cc2d9439ebcf.Text) + Val(Me.__n2aebe12132ddb192f4a5160f.Text) + Val(Me.__nab34c342b3b99152861b162b.Text) + Val(Me.__n9eefa461c6e7babd740914c9.Text) + Val(Me.__n421dd6c30feb9149b349ae67.Text) + Val(Me.__nba3f41a0f9a89d07b7bfb26e.Text) + Val(Me.__nf25a3ecbac0116fdbb747757.Text) + Val(Me.__n690ba5b8a42559f61d848e99.Text) + Val(Me.__n3ff9292ba5f21031dff50cc2.Text) + Val(Me.__n434437dd2e551013d4d24b6c.Text)
        ' Same difference formula as the other handlers; it does not read the total box written
        ' just above, so the two statements could be swapped without changing the result.
        Me.__n7991e5727f4e5f4d6d8e679e.Text = Val(Me.__na7c8b8d447cd4c99415c906a.Text) + Val(Me.__n65d0cdc55364cc2d9439ebcf.Text) + Val(Me.__n2aebe12132ddb192f4a5160f.Text) + Val(Me.__nab34c342b3b99152861b162b.Text) + Val(Me.__n9eefa461c6e7babd740914c9.Text) + Val(Me.__n421dd6c30feb9149b349ae67.Text) + Val(Me.__nba3f41a0f9a89d07b7bfb26e.Text) + Val(Me.__nf25a3ecbac0116fdbb747757.Text) + Val(Me.__n690ba5b8a42559f61d848e99.Text) + Val(Me.__n3ff9292ba5f21031dff50cc2.Text) + Val(Me.__n434437dd2e551013d4d24b6c.Text) - (Val(Me.__n951a5261ad98036aba4de65a.Text) + Val(Me.__n8d7f7d4d96368539325e532f.Text) + Val(Me.__n75046585de3d1d05fdf793a3.Text) + Val(Me.__n76041893ded822cad95e7825.Text))
    End Sub

    ''' <summary>
    ''' Same recalculation as the handler above, wired to another box of the ten-box group; a change
    ''' to either formula has to be copied into every handler to keep the boxes consistent.
    ''' </summary>
    Private Sub gef(e As Object, i As EventArgs) Handles __nab34c342b3b99152861b162b.TextChanged
        Me.__n92eba72bd612cf1d4846597b.Text = Val(Me.__n65d0cdc55364cc2d9439ebcf.Text) + Val(Me.__n2aebe12132ddb192f4a5160f.Text) + Val(Me.__nab34c342b3b99152861b162b.Text) + Val(Me.__n9eefa461c6e7babd740914c9.Text) + Val(Me.__n421dd6c30feb9149b349ae67.Text) + Val(Me.__nba3f41a0f9a89d07b7bfb26e.Text) + Val(Me.__nf25a3ecbac0116fdbb747757.Text) + Val(Me.__n690ba5b8a42559f61d848e99.Text) + Val(Me.__n3ff9292ba5f21031dff50cc2.Text) + Val(Me.__n434437dd2e551013d4d24b6c.Text)
        Me.__n7991e5727f4e5f4d6d8e679e.Text = Val(Me.__na7c8b8d447cd4c99415c906a.Text) + Val(Me.__n65d0cdc55364cc2d9439ebcf.Text) + Val(Me.__n2aebe12132ddb192f4a5160f.Text) + Val(Me.__nab34c342b3b99152861b162b.Text) + Val(Me.__n9eefa461c6e7babd740914c9.Text) + Val(Me.__n421dd6c30feb9149b349ae67.Text) + Val(Me.__nba3f41a0f9a89d07b7bfb26e.Text) + Val(Me.__nf25a3ecbac0116fdbb747757.Text) + Val(Me.__n690ba5b8a42559f61d848e99.Text) + Val(Me.__n3ff9292ba5f21031dff50cc2.Text) + Val(Me.__n434437dd2e551013d4d24b6c.Text) - (Val(Me.__n951a5261ad98036aba4de65a.Text) + Val(Me.__n8d7f7d4d96368539325e532f.Text) + Val(Me.__n75046585de3d1d05fdf793a3.Text) + Val(Me.__n76041893ded822cad95e7825.Text))
    End Sub

    ''' <summary>
    ''' Another ten-box-group handler; a non-numeric entry such as "abc" counts as 0, so the totals
    ''' drop rather than an error being raised.
    ''' </summary>
    Private Sub geg(e As Object, i As EventArgs) Handles __n9eefa461c6e7babd740914c9.TextChanged
        Me.__n92eba72bd612cf1d4846597b.Text = Val(Me.__n65d0cdc55364cc2d9439ebcf.Text) + Val(Me.__n2aebe12132ddb192f4a5160f.Text) + Val(Me.__nab34c342b3b99152861b162b.Text) + Val(Me.__n9eefa461c6e7babd740914c9.Text) + Val(Me.__n421dd6c30feb9149b349ae67.Text) + Val(Me.__nba3f41a0f9a89d07b7bfb26e.Text) + Val(Me.__nf25a3ecbac0116fdbb747757.Text) + Val(Me.__n690ba5b8a42559f61d848e99.Text) + Val(Me.__n3ff9292ba5f21031dff50cc2.Text) + Val(Me.__n434437dd2e551013d4d24b6c.Text)
        Me.__n7991e5727f4e5f4d6d8e679e.Text = Val(Me.__na7c8b8d447cd4c99415c906a.Text) + Val(Me.__n65d0cdc55364cc2d9439ebcf.Text) + Val(Me.__n2aebe12132ddb192f4a5160f.Text) + Val(Me.__nab34c342b3b99152861b162b.Text) + Val(Me.__n9eefa461c6e7babd740914c9.Text) + Val(Me.__n421dd6c30feb9149b349ae67.Text) + Val(Me.__nba3f41a0f9a89d07b7bfb26e.Text) + Val(Me.__nf25a3ecbac0116fdbb747757.Text) + Val(Me.__n690ba5b8a42559f61d848e99.Text) + Val(Me.__n3ff9292ba5f21031dff50cc2.Text) + Val(Me.__n434437dd2e551013d4d24b6c.Text) - (Val(Me.__n951a5261ad98036aba4de65a.Text) + Val(Me.__n8d7f7d4d96368539325e532f.Text) + Val(Me.__n75046585de3d1d05fdf793a3.Text) + Val(Me.__n76041893ded822cad95e7825.Text))
    End Sub

    ''' <summary>
    ''' Handler for another box of the ten-box group, recomputing its total and the difference.
    ''' </summary>
    Private Sub geh(e As Object, i As EventArgs) Handles __n421dd6c30feb9149b349ae67.TextChanged
        Me.__n92eba72bd612cf1d4846597b.Text = Val(Me.__n65d0cdc55364cc2d9439ebcf.Text) + Val(Me.__n2aebe12132ddb192f4a5160f.Text) + Val(Me.__nab34c342b3b99152861b162b.Text) + Val(Me.__n9eefa461c6e7babd740914c9.Text) + Val(Me.__n421dd6c30feb9149b349ae67.Text) + Val(Me.__nba3f41a0f9a89d07b7bfb26e.Text) + Val(Me.__nf25a3ecbac0116fdbb747757.Text) + Val(Me.__n690ba5b8a42559f61d848e99.Text) + Val(Me.__n3ff9292ba5f21031dff50cc2.Text) + Val(Me.__n434437dd2e551013d4d24b6c.Text)
        Me.__n7991e5727f4e5f4d6d8e679e.Text = Val(Me.__na7c8b8d447cd4c99415c906a.Text) + Val(Me.__n65d0cdc55364cc2d9439ebcf.Text) + Val(Me.__n2aebe12132ddb192f4a5160f.Text) + Val(Me.__nab34c342b3b99152861b162b.Text) + Val(Me.__n9eefa461c6e7babd740914c9.Text) + Val(Me.__n421dd6c30feb9149b349ae67.Text) + Val(Me.__nba3f41a0f9a89d07b7bfb26e.Text) + Val(Me.__nf25a3ecbac0116fdbb747757.Text) + Val(Me.__n690ba5b8a42559f61d848e99.Text) + Val(Me.__n3ff9292ba5f21031dff50cc2.Text) + Val(Me.__n434437dd2e551013d4d24b6c.Text) - (Val(Me.__n951a5261ad98036aba4de65a.Text) + Val(Me.__n8d7f7d4d96368539325e532f.Text) + Val(Me.__n75046585de3d1d05fdf793a3.Text) + Val(Me.__n76041893ded822cad95e7825.Text))

    End Sub

    ''' <summary>
    ''' Another ten-box-group handler; negative input such as "-40" parses as -40 and lowers both
    ''' the total and the difference.
    ''' </summary>
    Private Sub gei(e As Object, i As EventArgs) Handles __nba3f41a0f9a89d07b7bfb26e.TextChanged
        Me.__n92eba72bd612cf1d4846597b.Text = Val(Me.__n65d0cdc55364cc2d9439ebcf.Text) + Val(Me.__n2aebe12132ddb192f4a5160f.Text) + Val(Me.__nab34c342b3b99152861b162b.Text) + Val(Me.__n9eefa461c6e7babd740914c9.Text) + Val(Me.__n421dd6c30feb9149b349ae67.Text) + Val(Me.__nba3f41a0f9a89d07b7bfb26e.Text) + Val(Me.__nf25a3ecbac0116fdbb747757.Text) + Val(Me.__n690ba5b8a42559f61d848e99.Text) + Val(Me.__n3ff9292ba5f21031dff50cc2.Text) + Val(Me.__n434437dd2e551013d4d24b6c.Text)
        Me.__n7991e5727f4e5f4d6d8e679e.Text = Val(Me.__na7c8b8d447cd4c99415c906a.Text) + Val(Me.__n65d0cdc55364cc2d9439ebcf.Text) + Val(Me.__n2aebe12132ddb192f4a5160f.Text) + Val(Me.__nab34c342b3b99152861b162b.Text) + Val(Me.__n9eefa461c6e7babd740914c9.Text) + Val(Me.__n421dd6c30feb9149b349ae67.Text) + Val(Me.__nba3f41a0f9a89d07b7bfb26e.Text) + Val(Me.__nf25a3ecbac0116fdbb747757.Text) + Val(Me.__n690ba5b8a42559f61d848e99.Text) + Val(Me.__n3ff9292ba5f21031dff50cc2.Text) + Val(Me.__n434437dd2e551013d4d24b6c.Text) - (Val(Me.__n951a5261ad98036aba4de65a.Text) + Val(Me.__n8d7f7d4d96368539325e532f.Text) + Val(Me.__n75046585de3d1d05fdf793a3.Text) + Val(Me.__n76041893ded822cad95e7825.Text))
    End Sub

    ''' <summary>
    ''' Last ten-box-group handler; like the others it writes both results on every change,
    ''' including when the box is cleared, which then counts as 0.
    ''' </summary>
    Private Sub gej(e As Object, i As EventArgs) Handles __nf25a3ecbac0116fdbb747757.TextChanged
        Me.__n92eba72bd612cf1d4846597b.Text = Val(Me.__n65d0cdc55364cc2d9439ebcf.Text) + Val(Me.__n2aebe12132ddb192f4a5160f.Text) + Val(Me.__nab34c342b3b99152861b162b.Text) + Val(Me.__n9eefa461c6e7babd740914c9.Text) + Val(Me.__n421dd6c30feb9149b349ae67.Text) + Val(Me.__nba3f41a0f9a89d07b7bfb26e.Text) + Val(Me.__nf25a3ecbac0116fdbb747757.Text) + Val(Me.__n690ba5b8a42559f61d848e99.Text) + Val(Me.__n3ff9292ba5f21031dff50cc2.Text) + Val(Me.__n434437dd2e551013d4d24b6c.Text)
        Me.__n7991e5727f4e5f4d6d8e679e.Text = Val(Me.__na7c8b8d447cd4c99415c906a.Text) + Val(Me.__n65d0cdc55364cc2d9439ebcf.Text) + Val(Me.__n2aebe12132ddb192f4a5160f.Text) + Val(Me.__nab34c342b3b99152861b162b.Text) + Val(Me.__n9eefa461c6e7babd740914c9.Text) + Val(Me.__n421dd6c30feb9149b349ae67.Text) + Val(Me.__nba3f41a0f9a89d07b7bfb26e.Text) + Val(Me.__nf25a3ecbac0116fdbb747757.Text) + Val(Me.__n690ba5b8a42559f61d848e99.Text) + Val(Me.__n3ff9292ba5f21031dff50cc2.Text) + Val(Me.__n434437dd2e551013d4d24b6c.Text) - (Val(Me.__n951a5261ad98036aba4de65a.Text) + Val(Me.__n8d7f7d4d96368539325e532f.Text) + Val(Me.__n75046585de3d1d05fdf793a3.Text) + Val(Me.__n76041893ded822cad95e7825.Text))

    End Sub

End Class
