Partial Public Class Frm_ShareCapital_MGT_7
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Recomputes the first group's two totals whenever __n690ba5b8a42559f61d848e99 changes. gel
    ''' and gem run the same two lines for their own boxes. gen, geo and gep also refresh the
    ''' subtraction total. Every total is rebuilt from the current text of every box, so the result
    ''' never depends on an earlier total or on which box fired.
    ''' </summary>
    Private Sub gek(ByVal e As Object, ByVal i As System.EventArgs) Handles __n690ba5b8a42559f61d848e99.TextChanged
        ' The net total is __na7c8b8d447cd4c99415c906a plus the ten additions boxes, minus the
        ' four subtraction boxes. Val takes only the leading number of each text as a Double, so a
        ' blank box counts as 0 and "1,000" counts as 1. The Double is turned into text on
        ' assignment. Example: __na7c8b8d447cd4c99415c906a = 1000, __n690ba5b8a42559f61d848e99 =
        ' 200, __n3ff9292ba5f21031dff50cc2 = 50, __n8d7f7d4d96368539325e532f = 30, the rest blank,
        ' gives 1000 + 250 − 30 = 1220.
        Me.__n7991e5727f4e5f4d6d8e679e.Text = Val(Me.__na7c8b8d447cd4c99415c906a.Text) + Val(Me.__n65d0cdc55364cc2d9439ebcf.Text) + Val(Me.__n2aebe12132ddb192f4a5160f.Text) + Val(Me.__nab34c342b3b99152861b162b.Text) + Val(Me.__n9eefa461c6e7babd740914c9.Text) + Val(Me.__n421dd6c30feb9149b349ae67.Text) + Val(Me.__nba3f41a0f9a89d07b7bfb26e.Text) + Val(Me.__nf25a3ecbac0116fdbb747757.Text) + Val(Me.__n690ba5b8a42559f61d848e99.Text) + Val(Me.__n3ff9292ba5f21031dff50cc2.Text) + Val(Me.__n434437dd2e551013d4d24b6c.Text) - (Val(Me.__n951a5261ad98036aba4de65a.Text) + Val(Me.__n8d7f7d4d96368539325e532f.Text) + Val(Me.__n75046585de3d1d05fdf793a3.Text) + Val(Me.__n76041893ded822cad95e7825.Text))
        ' This total covers the same ten additions boxes but leaves out both
        ' __na7c8b8d447cd4c99415c906a and the subtraction boxes. With the example figures above it
        ' shows 250.
        Me.__n92eba72bd612cf1d4846597b.Text = Val(Me.__n65d0cdc55364cc2d9439ebcf.Text) + Val(Me.__n2aebe12132ddb192f4a5160f.Text) + Val(Me.__nab34c342b3b99152861b162b.Text) + Val(Me.__n9eefa461c6e7babd740914c9.Text) + Val(Me.__n421dd6c30feb9149b349ae67.Text) + Val(Me.__nba3f41a0f9a89d07b7bfb26e.Text) + Val(Me.__nf25a3ecbac0116fdbb747757.Text) + Val(Me.__n690ba5b8a42559f61d848e99.Text) + Val(Me.__n3ff9292ba5f21031dff50cc2.Text) + Val(Me.__n434437dd2e551013d4d24b6c.Text)

    End Sub

    ''' <summary>
    ''' This repeats gek's calculation, triggered by __n3ff9292ba5f21031dff50cc2. All copies of each
    ''' formula must stay identical, or the total boxes will show different results depending on
    ''' which box was edited last.
    ''' </summary>
    Private Sub gel(ByVal e As Object, ByVal i As System.EventArgs) Handles __n3ff9292ba5f21031dff50cc2.TextChanged
        Me.__n7991e5727f4e5f4d6d8e679e.Text = Val(Me.__na7c8b8d447cd4c99415c906a.Text) + Val(Me.__n65d0cdc55364cc2d9439ebcf.Text) + Val(Me.__n2aebe12132ddb192f4a5160f.Text) + Val(Me.__nab34c342b3b99152861b162b.Text) + Val(Me.__n9eefa461c6e7babd740914c9.Text) + Val(Me.__n421dd6c30feb9149b349ae67.Text) + Val(Me.__nba3f41a0f9a89d07b7bfb26e.Text) + Val(Me.__nf25a3ecbac0116fdbb747757.Text) + Val(Me.__n690ba5b8a42559f61d848e99.Text) + Val(Me.__n3ff9292ba5f21031dff50cc2.Text) + Val(Me.__n434437dd2e551013d4d24b6c.Text) - (Val(Me.__n951a5261ad98036aba4de65a.Text) + Val(Me.__n8d7f7d4d96368539325e532f.Text) + Val(Me.__n75046585de3d1d05fdf793a3.Text) + Val(Me.__n76041893ded822cad95e7825.Text))
        Me.__n92eba72bd612cf1d4846597b.Text = Val(Me.__n65d0cdc55364cc2d9439ebcf.Text) + Val(Me.__n2aebe12132ddb192f4a5160f.Text) + Val(Me.__nab34c342b3b99152861b162b.Text) + Val(Me.__n9eefa461c6e7babd740914c9.Text) + Val(Me.__n421dd6c30feb9149b349ae67.Text) + Val(Me.__nba3f41a0f9a89d07b7bfb26e.Text) + Val(Me.__nf25a3ecbac0116fdbb747757.Text) + Val(Me.__n690ba5b8a42559f61d848e99.Text) + Val(Me.__n3ff9292ba5f21031dff50cc2.Text) + Val(Me.__n434437dd2e551013d4d24b6c.Text)
    End Sub

    ''' <summary>
    ''' This is the third copy of gek's two lines, triggered by __n434437dd2e551013d4d24b6c. Like
    ''' gek and gel, it leaves the subtraction total __nee9040f65c341855e070ff43 as it was.
    ''' </summary>
    Private Sub gem(ByVal e As Object, ByVal i As System.EventArgs) Handles __n434437dd2e551013d4d24b6c.TextChanged
        Me.__n7991e5727f4e5f4d6d8e679e.Text = Val(Me.__na7c8b8d447cd4c99415c906a.Text) + Val(Me.__n65d0cdc55364cc2d9439ebcf.Text) + Val(Me.__n2aebe12132ddb192f4a5160f.Text) + Val(Me.__nab34c342b3b99152861b162b.Text) + Val(Me.__n9eefa461c6e7babd740914c9.Text) + Val(Me.__n421dd6c30feb9149b349ae67.Text) + Val(Me.__nba3f41a0f9a89d07b7bfb26e.Text) + Val(Me.__nf25a3ecbac0116fdbb747757.Text) + Val(Me.__n690ba5b8a42559f61d848e99.Text) + Val(Me.__n3ff9292ba5f21031dff50cc2.Text) + Val(Me.__n434437dd2e551013d4d24b6c.Text) - (Val(Me.__n951a5261ad98036aba4de65a.Text) + Val(Me.__n8d7f7d4d96368539325e532f.Text) + Val(Me.__n75046585de3d1d05fdf793a3.Text) + Val(Me.__n76041893ded822cad95e7825.Text))
        Me.__n92eba72bd612cf1d4846597b.Text = Val(Me.__n65d0cdc55364cc2d9439ebcf.Text) + Val(Me.__n2aebe12132ddb192f4a5160f.Text) + Val(Me.__nab34c342b3b99152861b162b.Text) + Val(Me.__n9eefa461c6e7babd740914c9.Text) + Val(Me.__n421dd6c30feb9149b349ae67.Text) + Val(Me.__nba3f41a0f9a89d07b7bfb26e.Text) + Val(Me.__nf25a3ecbac0116fdbb747757.Text) + Val(Me.__n690ba5b8a42559f61d848e99.Text) + Val(Me.__n3ff9292ba5f21031dff50cc2.Text) + Val(Me.__n434437dd2e551013d4d24b6c.Text)
    End Sub

    ''' <summary>
    ''' __n8d7f7d4d96368539325e532f is one of the four subtraction boxes, so this handler also
    ''' rebuilds the subtraction total before the two totals that gek refreshes.
    ''' </summary>
    Private Sub gen(ByVal e As Object, ByVal i As System.EventArgs) Handles __n8d7f7d4d96368539325e532f.TextChanged
        ' This is the sum of the four subtraction boxes, which is 30 in the example. The next line
        ' adds the same four boxes again instead of reading __nee9040f65c341855e070ff43, so the
        ' order of these three assignments does not change any result.
        Me.__nee9040f65c341855e070ff43.Text = Val(Me.__n951a5261ad98036aba4de65a.Text) + Val(Me.__n8d7f7d4d96368539325e532f.Text) + Val(Me.__n75046585de3d1d05fdf793a3.Text) + Val(Me.__n76041893ded822cad95e7825.Text)
        Me.__n7991e5727f4e5f4d6d8e679e.Text = Val(Me.__na7c8b8d447cd4c99415c906a.Text) + Val(Me.__n65d0cdc55364cc2d9439ebcf.Text) + Val(Me.__n2aebe12132ddb192f4a5160f.Text) + Val(Me.__nab34c342b3b99152861b162b.Text) + Val(Me.__n9eefa461c6e7babd740914c9.Text) + Val(Me.__n421dd6c30feb9149b349ae67.Text) + Val(Me.__nba3f41a0f9a89d07b7bfb26e.Text) + Val(Me.__nf25a3ecbac0116fdbb747757.Text) + Val(Me.__n690ba5b8a42559f61d848e99.Text) + Val(Me.__n3ff9292ba5f21031dff50cc2.Text) + Val(Me.__n434437dd2e551013d4d24b6c.Text) - (Val(Me.__n951a5261ad98036aba4de65a.Text) + Val(Me.__n8d7f7d4d96368539325e532f.Text) + Val(Me.__n75046585de3d1d05fdf793a3.Text) + Val(Me.__n76041893ded822cad95e7825.Text))
        Me.__n92eba72bd612cf1d4846597b.Text = Val(Me.__n65d0cdc55364cc2d9439ebcf.Text) + Val(Me.__n2aebe12132ddb192f4a5160f.Text) + Val(Me.__nab34c342b3b99152861b162b.Text) + Val(Me.__n9eefa461c6e7babd740914c9.Text) + Val(Me.__n421dd6c30feb9149b349ae67.Text) + Val(Me.__nba3f41a0f9a89d07b7bfb26e.Text) + Val(Me.__nf25a3ecbac0116fdbb747757.Text) + Val(Me.__n690ba5b8a42559f61d848e99.Text) + Val(Me.__n3ff9292ba5f21031dff50cc2.Text) + Val(Me.__n434437dd2e551013d4d24b6c.Text)

    End Sub

    ''' <summary>
    ''' This runs the same three assignments as gen, triggered by the subtraction box
    ''' __n75046585de3d1d05fdf793a3.
    ''' </summary>
    Private Sub geo(ByVal e As Object, ByVal i As System.EventArgs) Handles __n75046585de3d1d05fdf793a3.TextChanged
        Me.__nee9040f65c341855e070ff43.Text = Val(Me.__n951a5261ad98036aba4de65a.Text) + Val(Me.__n8d7f7d4d96368539325e532f.Text) + Val(Me.__n75046585de3d1d05fdf793a3.Text) + Val(Me.__n76041893ded822cad95e7825.Text)
        Me.__n7991e5727f4e5f4d6d8e679e.Text = Val(Me.__na7c8b8d447cd4c99415c906a.Text) + Val(Me.__n65d0cdc55364cc2d9439ebcf.Text) + Val(Me.__n2aebe12132ddb192f4a5160f.Text) + Val(Me.__nab34c342b3b99152861b162b.Text) + Val(Me.__n9eefa461c6e7babd740914c9.Text) + Val(Me.__n421dd6c30feb9149b349ae67.Text) + Val(Me.__nba3f41a0f9a89d07b7bfb26e.Text) + Val(Me.__nf25a3ecbac0116fdbb747757.Text) + Val(Me.__n690ba5b8a42559f61d848e99.Text) + Val(Me.__n3ff9292ba5f21031dff50cc2.Text) + Val(Me.__n434437dd2e551013d4d24b6c.Text) - (Val(Me.__n951a5261ad98036aba4de65a.Text) + Val(Me.__n8d7f7d4d96368539325e532f.Text) + Val(Me.__n75046585de3d1d05fdf793a3.Text) + Val(Me.__n76041893ded822cad95e7825.Text))
        Me.__n92eba72bd612cf1d4846597b.Text = Val(Me.__n65d0cdc55364cc2d9439ebcf.Text) + Val(Me.__n2aebe12132ddb192f4a5160f.Text) + Val(Me.__nab34c342b3b99152861b162b.Text) + Val(Me.__n9eefa461c6e7babd740914c9.Text) + Val(Me.__n421dd6c30feb9149b349ae67.Text) + Val(Me.__nba3f41a0f9a89d07b7bfb26e.Text) + Val(Me.__nf25a3ecbac0116fdbb747757.Text) + Val(Me.__n690ba5b8a42559f61d848e99.Text) + Val(Me.__n3ff9292ba5f21031dff50cc2.Text) + Val(Me.__n434437dd2e551013d4d24b6c.Text)
    End Sub

    ''' <summary>
    ''' This runs the same three assignments as gen, triggered by the subtraction box
    ''' __n76041893ded822cad95e7825.
    ''' </summary>
    Private Sub gep(ByVal e As Object, ByVal i As System.EventArgs) Handles __n76041893ded822cad95e7825.TextChanged
        Me.__nee9040f65c341855e070ff43.Text = Val(Me.__n951a5261ad98036aba4de65a.Text) + Val(Me.__n8d7f7d4d96368539325e532f.Text) + Val(Me.__n75046585de3d1d05fdf793a3.Text) + Val(Me.__n76041893ded822cad95e7825.Text)
        Me.__n7991e5727f4e5f4d6d8e679e.Text = Val(Me.__na7c8b8d447cd4c99415c906a.Text) + Val(Me.__n65d0cdc55364cc2d9439ebcf.Text) + Val(Me.__n2aebe12132ddb192f4a5160f.Text) + Val(Me.__nab34c342b3b99152861b162b.Text) + Val(Me.__n9eefa461c6e7babd740914c9.Text) + Val(Me.__n421dd6c30feb9149b349ae67.Text) + Val(Me.__nba3f41a0f9a89d07b7bfb26e.Text) + Val(Me.__nf25a3ecbac0116fdbb747757.Text) + Val(Me.__n690ba5b8a42559f61d848e99.Text) + Val(Me.__n3ff9292ba5f21031dff50cc2.Text) + Val(Me.__n434437dd2e551013d4d24b6c.Text) - (Val(Me.__n951a5261ad98036aba4de65a.Text) + Val(Me.__n8d7f7d4d96368539325e532f.Text) + Val(Me.__n75046585de3d1d05fdf793a3.Text) + Val(Me.__n76041893ded822cad95e7825.Text))
        Me.__n92eba72bd612cf1d4846597b.Text = Val(Me.__n65d0cdc55364cc2d9439ebcf.Text) + Val(Me.__n2aebe12132ddb192f4a5160f.Text) + Val(Me.__nab34c342b3b99152861b162b.Text) + Val(Me.__n9eefa461c6e7babd740914c9.Text) + Val(Me.__n421dd6c30feb9149b349ae67.Text) + Val(Me.__nba3f41a0f9a89d07b7bfb26e.Text) + Val(Me.__nf25a3ecbac0116fdbb747757.Text) + Val(Me.__n690ba5b8a42559f61d848e99.Text) + Val(Me.__n3ff9292ba5f21031dff50cc2.Text) + Val(Me.__n434437dd2e551013d4d24b6c.Text)
    End Sub

    ''' <summary>
    ''' A second, separate group of boxes starts here. A change in __n2d8a2f07b3508ed650e91220
    ''' recomputes this group's additions total and net total. No box of the first group is read or
    ''' written.
    ''' </summary>
    Private Sub geq(ByVal e As Object, ByVal i As System.EventArgs) Handles __n2d8a2f07b3508ed650e91220.TextChanged

        ' The additions total is the ten boxes from __n2d8a2f07b3508ed650e91220 to
        ' __n2d88972e9536ba54deed37db. Like __n92eba72bd612cf1d4846597b, it leaves out the extra
        ' leading term __n1d862ab0c2c6246bdfa5a7e5. Example: __n2d8a2f07b3508ed650e91220 = 300 and
        ' __n14c85afd45ee6028313acea4 = 100, the rest blank, gives 400.
        Me.__n9429193a40303966886d9f1d.Text = Val(Me.__n2d8a2f07b3508ed650e91220.Text) + Val(Me.__n14c85afd45ee6028313acea4.Text) + Val(Me.__n6d2bae4fd9f6892ec95bdbc8.Text) + Val(Me.__n5ea6d85d0fbe5fe428c0ac09.Text) + Val(Me.__nb4cc09a903fa62a167ff8ad0.Text) + Val(Me.__nb0dc5c381a7c21a3fa9fdc2b.Text) + Val(Me.__nae592fea7a46588094901044.Text) + Val(Me.__n3d73c0c831c942c1996ca667.Text) + Val(Me.__nbd3dd7a61e34584edd374ac1.Text) + Val(Me.__n2d88972e9536ba54deed37db.Text)

        ' The net total is __n1d862ab0c2c6246bdfa5a7e5 plus the same ten boxes, minus
        ' __n4a095b18e3bbcbddb68389e0, __nbd6e29718aa3b7dd0d1df56c, __n57a811f1ed181bb2fd2786c1
        ' and __nd26b715881de3752c4e857a1. With __n1d862ab0c2c6246bdfa5a7e5 = 2000, the figures
        ' above and __n4a095b18e3bbcbddb68389e0 = 150, it shows 2000 + 400 − 150 = 2250.
        Me.__n6cd1a1a840a03e7e590161f9.Text = Val(Me.__n1d862ab0c2c6246bdfa5a7e5.Text) + Val(Me.__n2d8a2f07b3508ed650e91220.Text) + Val(Me.__n14c85afd45ee6028313acea4.Text) + Val(Me.__n6d2bae4fd9f6892ec95bdbc8.Text) + Val(Me.__n5ea6d85d0fbe5fe428c0ac09.Text) + Val(Me.__nb4cc09a903fa62a167ff8ad0.Text) + Val(Me.__nb0dc5c381a7c21a3fa9fdc2b.Text) + Val(Me.__nae592fea7a46588094901044.Text) + Val(Me.__n3d73c0c831c942c1996ca667.Text) + Val(Me.__nbd3dd7a61e34584edd374ac1.Text) + Val(Me.__n2d88972e9536ba54deed37db.Text) - (Val(Me.__n4a095b18e3bbcbddb68389e0.Text) + Val(Me.__nbd6e29718aa3b7dd0d1df56c.Text) + Val(Me.__n57a811f1ed181bb2fd2786c1.Text) + Val(Me.__nd26b715881de3752c4e857a1.Text))

    End Sub

    ''' <summary>
    ''' __n4a095b18e3bbcbddb68389e0 is a subtraction box of the second group. This handler therefore
    ''' refreshes the subtraction total and the net total, but not the additions total, which does
    ''' not include it.
    ''' </summary>
    Private Sub ger(ByVal e As Object, ByVal i As System.EventArgs) Handles __n4a095b18e3bbcbddb68389e0.TextChanged

        ' This is the second group's subtraction total, which is 150 in the example. As in the
        ' first group, the net-total formula re-adds the four boxes and does not read this value
        ' back.
        Me.__n8655173af1ec080de2dae0c6.Text = Val(Me.__n4a095b18e3bbcbddb68389e0.Text) + Val(Me.__nbd6e29718aa3b7dd0d1df56c.Text) + Val(Me.__n57a811f1ed181bb2fd2786c1.Text) + Val(Me.__nd26b715881de3752c4e857a1.Text)

        ' This is the same formula as in geq. Both copies must stay matched so the net total
        ' agrees whichever box changed.
        Me.__n6cd1a1a840a03e7e590161f9.Text = Val(Me.__n1d862ab0c2c6246bdfa5a7e5.Text) + Val(Me.__n2d8a2f07b3508ed650e91220.Text) + Val(Me.__n14c85afd45ee6028313acea4.Text) + Val(Me.__n6d2bae4fd9f6892ec95bdbc8.Text) + Val(Me.__n5ea6d85d0fbe5fe428c0ac09.Text) + Val(Me.__nb4cc09a903fa62a167ff8ad0.Text) + Val(Me.__nb0dc5c381a7c21a3fa9fdc2b.Text) + Val(Me.__nae592fea7a46588094901044.Text) + Val(Me.__n3d73c0c831c942c1996ca667.Text) + Val(Me.__nbd3dd7a61e34584edd374ac1.Text) + Val(Me.__n2d88972e9536ba54deed37db.Text) - (Val(Me.__n4a095b18e3bbcbddb68389e0.Text) + Val(Me.__nbd6e29718aa3b7dd0d1df56c.Text) + Val(Me.__n57a811f1ed181bb2fd2786c1.Text) + Val(Me.__nd26b715881de3752c4e857a1.Text))

    End Sub

End Class
