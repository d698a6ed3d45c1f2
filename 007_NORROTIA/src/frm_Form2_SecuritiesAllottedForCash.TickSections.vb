Partial Public Class frm_Form2_SecuritiesAllottedForCash
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Keeps two repeated sections of the allotment form in step with their tick boxes and fills
    ''' their per-share boxes. Each tick box's CheckedChanged handler calls a parameterless routine.
    ''' That routine enables the section's ten input boxes when the box is ticked. When it is
    ''' unticked, it blanks and disables them and also blanks their companion result boxes. The two
    ''' TextChanged handlers rerun whenever a count or amount box in their section changes: they
    ''' first re-enable one dependent box, then divide amounts by the section's share count into
    ''' paired boxes. A KeyPress filter limits one box to digits with no leading zero.
    ''' </summary>
    Private Sub lbv(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        __n57a811f1ed181bb2fd2786c1.TextChanged, __ne52a17ac92fe77c8d553d5a4.TextChanged, __nf25a3ecbac0116fdbb747757.TextChanged, __n332078622e9d44ebffd2e1df.TextChanged, __na8d5dd63fba471ebcb1f3e8f.TextChanged, __n988af319139bfea146ca2abd.TextChanged, __n62c5e5f8411632eb7f39af42.TextChanged
        ' Acts only while this section's tick box is set. Both branches leave
        ' __n332078622e9d44ebffd2e1df enabled. The first branch also blanks it and its per-share
        ' box __n3d73c0c831c942c1996ca667 when the box tested next holds non-blank text other than
        ' N/A.
        If __nd4ea3fc5537ce615543ea44f.Checked Then
            If CType(__ne52a17ac92fe77c8d553d5a4, TextBox).Text.Trim.Length > 0 And CType(__ne52a17ac92fe77c8d553d5a4, TextBox).Text <> "N/A" = True Then
                ' This box is in the Handles list above, so blanking it raises TextChanged and
                ' re-enters this handler before the method carries on.
                CType(__n332078622e9d44ebffd2e1df, TextBox).Text = ""
                CType(__n3d73c0c831c942c1996ca667, TextBox).Text = ""
                CType(__n332078622e9d44ebffd2e1df, Control).Enabled = True
            Else
                CType(__n332078622e9d44ebffd2e1df, Control).Enabled = True
            End If
        End If
        lbx()
        ' Every block shares one guard: Val of the share count must be above zero, which keeps
        ' each division off a zero divisor. Val returns 0 for blank or non-numeric text such as
        ' "abc". The Double quotient is turned into text by implicit conversion in the current
        ' culture, so 2.5 may show as "2,5".
        If Val(CType(__n57a811f1ed181bb2fd2786c1, TextBox).Text) > 0 And CType(__n988af319139bfea146ca2abd, TextBox).Text.Trim = "" = True Then
            CType(__nd26b715881de3752c4e857a1, TextBox).Text = Val(CType(__n988af319139bfea146ca2abd, TextBox).Text) / Val(CType(__n57a811f1ed181bb2fd2786c1, TextBox).Text)
        End If
        ' Each source box feeds its own result box. The six targets written here are the same
        ' boxes lcb blanks on untick, so a new pair must be added in both places.
        If Val(CType(__n57a811f1ed181bb2fd2786c1, TextBox).Text) > 0 And CType(__n62c5e5f8411632eb7f39af42, TextBox).Text.Trim = "" = True Then
            CType(__n7a53cc5deb60512f3dacacc7, TextBox).Text = Val(CType(__n62c5e5f8411632eb7f39af42, TextBox).Text) / Val(CType(__n57a811f1ed181bb2fd2786c1, TextBox).Text)
        End If
        If Val(CType(__n57a811f1ed181bb2fd2786c1, TextBox).Text) > 0 And CType(__ne52a17ac92fe77c8d553d5a4, TextBox).Text.Trim = "" = True Then
            CType(__n2d88972e9536ba54deed37db, TextBox).Text = Val(CType(__ne52a17ac92fe77c8d553d5a4, TextBox).Text) / Val(CType(__n57a811f1ed181bb2fd2786c1, TextBox).Text)
        End If
        If Val(CType(__n57a811f1ed181bb2fd2786c1, TextBox).Text) > 0 And CType(__nf25a3ecbac0116fdbb747757, TextBox).Text.Trim = "" = True Then
            CType(__nba3f41a0f9a89d07b7bfb26e, TextBox).Text = Val(CType(__nf25a3ecbac0116fdbb747757, TextBox).Text) / Val(CType(__n57a811f1ed181bb2fd2786c1, TextBox).Text)
        End If
        ' Refills the per-share box that the N/A branch above blanked, so both spots must keep
        ' naming the same pair.
        If Val(CType(__n57a811f1ed181bb2fd2786c1, TextBox).Text) > 0 And CType(__n332078622e9d44ebffd2e1df, TextBox).Text.Trim = "" = True Then
            CType(__n3d73c0c831c942c1996ca667, TextBox).Text = Val(CType(__n332078622e9d44ebffd2e1df, TextBox).Text) / Val(CType(__n57a811f1ed181bb2fd2786c1, TextBox).Text)
        End If
        If Val(CType(__n57a811f1ed181bb2fd2786c1, TextBox).Text) > 0 And CType(__na8d5dd63fba471ebcb1f3e8f, TextBox).Text.Trim = "" = True Then
            CType(__nf5ced90fd1be73a76a863237, TextBox).Text = Val(CType(__na8d5dd63fba471ebcb1f3e8f, TextBox).Text) / Val(CType(__n57a811f1ed181bb2fd2786c1, TextBox).Text)
        End If
    End Sub
    ''' <summary>
    ''' Parallel copy of lbv for the section guarded by __n50cff72c8e550546d661ec23, with
    ''' __n75046585de3d1d05fdf793a3 as its share count. The guard and division rules are the same.
    ''' </summary>
    Private Sub lbw(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
            __n75046585de3d1d05fdf793a3.TextChanged, __n742ef2bb209e9ea73760a276.TextChanged, __n8655173af1ec080de2dae0c6.TextChanged, __nbd3dd7a61e34584edd374ac1.TextChanged, __n873003201bf934ec46e1bb3e.TextChanged, __nffd2b38b328fe2e10d03587f.TextChanged, __ne8546cc76760ca144478fd5a.TextChanged
        If __n50cff72c8e550546d661ec23.Checked Then
            ' Same N/A test as the first section: non-blank text other than N/A blanks
            ' __nbd3dd7a61e34584edd374ac1 and its per-share box __n690ba5b8a42559f61d848e99.
            ' Because the first of these is in this handler's Handles list, blanking it re-enters
            ' the handler.
            If CType(__n742ef2bb209e9ea73760a276, TextBox).Text.Trim.Length > 0 And CType(__n742ef2bb209e9ea73760a276, TextBox).Text <> "N/A" = True Then
                CType(__nbd3dd7a61e34584edd374ac1, TextBox).Text = ""
                CType(__n690ba5b8a42559f61d848e99, TextBox).Text = ""
                CType(__nbd3dd7a61e34584edd374ac1, Control).Enabled = True
            Else
                CType(__nbd3dd7a61e34584edd374ac1, Control).Enabled = True
            End If
        End If
        lby()
        ' A share count of 0, blank or non-numeric fails the guard, so no block below divides and
        ' no result box changes.
        If Val(CType(__n75046585de3d1d05fdf793a3, TextBox).Text) > 0 And CType(__ne8546cc76760ca144478fd5a, TextBox).Text.Trim = "" = True Then
            CType(__n76041893ded822cad95e7825, TextBox).Text = Val(CType(__ne8546cc76760ca144478fd5a, TextBox).Text) / Val(CType(__n75046585de3d1d05fdf793a3, TextBox).Text)
        End If
        If Val(CType(__n75046585de3d1d05fdf793a3, TextBox).Text) > 0 And CType(__n8655173af1ec080de2dae0c6, TextBox).Text.Trim = "" = True Then
            CType(__n70e34c863b2cd26829ca7eaf, TextBox).Text = Val(CType(__n8655173af1ec080de2dae0c6, TextBox).Text) / Val(CType(__n75046585de3d1d05fdf793a3, TextBox).Text)
        End If
        If Val(CType(__n75046585de3d1d05fdf793a3, TextBox).Text) > 0 And CType(__n742ef2bb209e9ea73760a276, TextBox).Text.Trim = "" = True Then
            CType(__n434437dd2e551013d4d24b6c, TextBox).Text = Val(CType(__n742ef2bb209e9ea73760a276, TextBox).Text) / Val(CType(__n75046585de3d1d05fdf793a3, TextBox).Text)
        End If
        If Val(CType(__n75046585de3d1d05fdf793a3, TextBox).Text) > 0 And CType(__n873003201bf934ec46e1bb3e, TextBox).Text.Trim = "" = True Then
            CType(__nf038decc242e73ab95e6a7bc, TextBox).Text = Val(CType(__n873003201bf934ec46e1bb3e, TextBox).Text) / Val(CType(__n75046585de3d1d05fdf793a3, TextBox).Text)
        End If
        ' Refills __n690ba5b8a42559f61d848e99, the box the N/A branch above blanked.
        If Val(CType(__n75046585de3d1d05fdf793a3, TextBox).Text) > 0 And CType(__nbd3dd7a61e34584edd374ac1, TextBox).Text.Trim = "" = True Then
            CType(__n690ba5b8a42559f61d848e99, TextBox).Text = Val(CType(__nbd3dd7a61e34584edd374ac1, TextBox).Text) / Val(CType(__n75046585de3d1d05fdf793a3, TextBox).Text)
        End If
        If Val(CType(__n75046585de3d1d05fdf793a3, TextBox).Text) > 0 And CType(__nffd2b38b328fe2e10d03587f, TextBox).Text.Trim = "" = True Then
            CType(__ne707bb0255363ce4af4d59c8, TextBox).Text = Val(CType(__nffd2b38b328fe2e10d03587f, TextBox).Text) / Val(CType(__n75046585de3d1d05fdf793a3, TextBox).Text)
        End If
    End Sub
    Private Sub lbs(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles __n452ba1ddef80246c48be7690.KeyDown, __n4d7b3ef7300acf70c892d832.Click

    End Sub
    ''' <summary>
    ''' Filters keystrokes for __n452ba1ddef80246c48be7690. Setting Handled to True discards the
    ''' key, and False lets it reach the box.
    ''' </summary>
    Private Sub lbr(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles __n9d1e0e2d9459d06523ad13e2.Click, __n452ba1ddef80246c48be7690.KeyPress
        ' The test sees the text before the pressed key lands. An empty box accepts only codes 49
        ' to 57 (1 to 9); a non-empty one accepts 48 to 57 (0 to 9). So typing 0 first is refused,
        ' while 1, 0, 5 gives 105.
        If CType(__n452ba1ddef80246c48be7690, TextBox).Text.Length = 0 Then
            If Asc(e.KeyChar) > 48 And Asc(e.KeyChar) < 58 Then
                e.Handled = False
            Else
                e.Handled = True
            End If
        ElseIf Asc(e.KeyChar) > 47 And Asc(e.KeyChar) < 58 Then
            e.Handled = False
        Else
            e.Handled = True
        End If
        ' Runs after both branches, so backspace (code 8) always gets through even when the
        ' branches above refused it. Other control keys stay refused.
        If Asc(e.KeyChar) = 8 Then
            e.Handled = False
        End If
    End Sub
    ''' <summary>
    ''' Handles __n7c2f2290b282a9630f38a244. The call has no arguments, so it resolves to the
    ''' parameterless lbz overload, not the handler of the same name below.
    ''' </summary>
    Private Sub lbx(ByVal sender As Object, ByVal e As System.EventArgs) Handles __n7c2f2290b282a9630f38a244.CheckedChanged
        lbz()
    End Sub
    ''' <summary>
    ''' Ticking or unticking __nb7586d310e5efb1b7d10a917 toggles its section through lca.
    ''' </summary>
    Private Sub lby(ByVal sender As Object, ByVal e As System.EventArgs) Handles __nb7586d310e5efb1b7d10a917.CheckedChanged
        lca()
    End Sub
    ''' <summary>
    ''' Shares its name with the section routine lbz but differs by signature. This one handles
    ''' __nd4ea3fc5537ce615543ea44f, whose section lcb toggles and whose fields lbv reads.
    ''' </summary>
    Private Sub lbz(ByVal sender As Object, ByVal e As System.EventArgs) Handles __nd4ea3fc5537ce615543ea44f.CheckedChanged
        lcb()
    End Sub
    ''' <summary>
    ''' Handles __n50cff72c8e550546d661ec23, the tick box lbw checks before re-enabling
    ''' __nbd3dd7a61e34584edd374ac1.
    ''' </summary>
    Private Sub lca(ByVal sender As Object, ByVal e As System.EventArgs) Handles __n50cff72c8e550546d661ec23.CheckedChanged
        lcc()
    End Sub
    ''' <summary>
    ''' Toggles the section tied to __n7c2f2290b282a9630f38a244. Ticking only enables the ten input
    ''' boxes and keeps any text they hold. Unticking blanks and disables them, so a re-ticked
    ''' section starts empty.
    ''' </summary>
    Private Sub lbz()
        If __n7c2f2290b282a9630f38a244.Checked Then
            CType(__n730cf5cef8fe9097fe1f450c, Control).Enabled = True
            CType(__n4e354948009000152409650b, Control).Enabled = True
            CType(__nc555eab45d08845ae9f10d45, Control).Enabled = True
            CType(__n067dba1d4cb3765f24fcd163, Control).Enabled = True
            CType(__n7cb7c4547cf2653590d7a9ac, Control).Enabled = True
            CType(__n34d9ef9208d1b26bc3c7c614, Control).Enabled = True
            CType(__n83891d7fe85c33e52c8b4e58, Control).Enabled = True
            CType(__n0cbe2530826620a35c083d1e, Control).Enabled = True
            CType(__n14016934aaeb3931346dc771, Control).Enabled = True
            CType(__n0ce3940bebf2b22a5d2108ec, Control).Enabled = True
        Else
            CType(__n730cf5cef8fe9097fe1f450c, TextBox).Text = ""
            CType(__n730cf5cef8fe9097fe1f450c, Control).Enabled = False
            CType(__n4e354948009000152409650b, TextBox).Text = ""
            CType(__n4e354948009000152409650b, Control).Enabled = False
            ' Some boxes, like this one, are blanked but never enabled or disabled here, so their
            ' Enabled state is left as it was. Each sits beside an input box and is cleared with
            ' it.
            CType(__necabcf9456f655b8133caeb0, TextBox).Text = ""
            CType(__nc555eab45d08845ae9f10d45, TextBox).Text = ""
            CType(__nc555eab45d08845ae9f10d45, Control).Enabled = False
            CType(__nad406961a6518e07ac4e4003, TextBox).Text = ""
            CType(__n067dba1d4cb3765f24fcd163, TextBox).Text = ""
            CType(__n067dba1d4cb3765f24fcd163, Control).Enabled = False
            CType(__n7cb7c4547cf2653590d7a9ac, TextBox).Text = ""
            CType(__n7cb7c4547cf2653590d7a9ac, Control).Enabled = False
            CType(__n34d9ef9208d1b26bc3c7c614, TextBox).Text = ""
            CType(__n34d9ef9208d1b26bc3c7c614, Control).Enabled = False
            CType(__nf299791cddd3d6664f667084, TextBox).Text = ""
            CType(__n83891d7fe85c33e52c8b4e58, TextBox).Text = ""
            CType(__n83891d7fe85c33e52c8b4e58, Control).Enabled = False
            CType(__n556fc67dccaa745d4770d698, TextBox).Text = ""
            CType(__n0cbe2530826620a35c083d1e, TextBox).Text = ""
            CType(__n0cbe2530826620a35c083d1e, Control).Enabled = False
            CType(__n907fc8ee5625eb4ce539e155, TextBox).Text = ""
            CType(__n14016934aaeb3931346dc771, TextBox).Text = ""
            CType(__n14016934aaeb3931346dc771, Control).Enabled = False
            CType(__n3ff9292ba5f21031dff50cc2, TextBox).Text = ""
            CType(__n0ce3940bebf2b22a5d2108ec, TextBox).Text = ""
            CType(__n0ce3940bebf2b22a5d2108ec, Control).Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Same enable-or-clear pattern as lbz, for __nb7586d310e5efb1b7d10a917. The six boxes it
    ''' blanks without disabling, starting with __n5c6037e17112ad2502ced33a, are treated like lbz's
    ''' companions.
    ''' </summary>
    Private Sub lca()
        If __nb7586d310e5efb1b7d10a917.Checked Then
            CType(__na352b1a99ea9f8e7a2db9014, Control).Enabled = True
            CType(__ndf5a59a3fc11519aaa5e9566, Control).Enabled = True
            CType(__n8f11b05da785e43e713d0377, Control).Enabled = True
            CType(__n88a570240d07fd1ed883b7b9, Control).Enabled = True
            CType(__n2f0fd1e89b8de1d57292742e, Control).Enabled = True
            CType(__n4a095b18e3bbcbddb68389e0, Control).Enabled = True
            CType(__nab897fbdedfa502b2d839b6a, Control).Enabled = True
            CType(__nae592fea7a46588094901044, Control).Enabled = True
            CType(__n5ef358b2b0d9ec7733f53e68, Control).Enabled = True
            CType(__n421dd6c30feb9149b349ae67, Control).Enabled = True
        Else
            CType(__na352b1a99ea9f8e7a2db9014, TextBox).Text = ""
            CType(__na352b1a99ea9f8e7a2db9014, Control).Enabled = False
            CType(__ndf5a59a3fc11519aaa5e9566, TextBox).Text = ""
            CType(__ndf5a59a3fc11519aaa5e9566, Control).Enabled = False
            CType(__n5c6037e17112ad2502ced33a, TextBox).Text = ""
            CType(__n8f11b05da785e43e713d0377, TextBox).Text = ""
            CType(__n8f11b05da785e43e713d0377, Control).Enabled = False
            CType(__nf9535535516e208e35e9c0e7, TextBox).Text = ""
            CType(__n88a570240d07fd1ed883b7b9, TextBox).Text = ""
            CType(__n88a570240d07fd1ed883b7b9, Control).Enabled = False
            CType(__n2f0fd1e89b8de1d57292742e, TextBox).Text = ""
            CType(__n2f0fd1e89b8de1d57292742e, Control).Enabled = False
            CType(__n4a095b18e3bbcbddb68389e0, TextBox).Text = ""
            CType(__n4a095b18e3bbcbddb68389e0, Control).Enabled = False
            CType(__n4a64a107f0cb32536e5bce6c, TextBox).Text = ""
            CType(__nab897fbdedfa502b2d839b6a, TextBox).Text = ""
            CType(__nab897fbdedfa502b2d839b6a, Control).Enabled = False
            CType(__nb0dc5c381a7c21a3fa9fdc2b, TextBox).Text = ""
            CType(__nae592fea7a46588094901044, TextBox).Text = ""
            CType(__nae592fea7a46588094901044, Control).Enabled = False
            CType(__n19d2caac5b173e21e7f0e6a7, TextBox).Text = ""
            CType(__n5ef358b2b0d9ec7733f53e68, TextBox).Text = ""
            CType(__n5ef358b2b0d9ec7733f53e68, Control).Enabled = False
            CType(__nc8375c97ff4de7ffd388c9d4, TextBox).Text = ""
            CType(__n421dd6c30feb9149b349ae67, TextBox).Text = ""
            CType(__n421dd6c30feb9149b349ae67, Control).Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Enables or clears the section whose boxes lbv reads and writes, including the share count
    ''' __n57a811f1ed181bb2fd2786c1. The six boxes blanked without being disabled are exactly lbv's
    ''' per-share targets, so no stale quotient is left behind after an untick.
    ''' </summary>
    Private Sub lcb()
        If __nd4ea3fc5537ce615543ea44f.Checked Then
            CType(__nbd6e29718aa3b7dd0d1df56c, Control).Enabled = True
            CType(__n57a811f1ed181bb2fd2786c1, Control).Enabled = True
            CType(__n988af319139bfea146ca2abd, Control).Enabled = True
            CType(__n62c5e5f8411632eb7f39af42, Control).Enabled = True
            CType(__nee9040f65c341855e070ff43, Control).Enabled = True
            CType(__n951a5261ad98036aba4de65a, Control).Enabled = True
            CType(__ne52a17ac92fe77c8d553d5a4, Control).Enabled = True
            CType(__nf25a3ecbac0116fdbb747757, Control).Enabled = True
            CType(__n332078622e9d44ebffd2e1df, Control).Enabled = True
            CType(__na8d5dd63fba471ebcb1f3e8f, Control).Enabled = True
        Else
            CType(__nbd6e29718aa3b7dd0d1df56c, TextBox).Text = ""
            CType(__nbd6e29718aa3b7dd0d1df56c, Control).Enabled = False
            ' The count is blanked before any amount box, and that order matters. Each later
            ' blanking raises TextChanged and runs lbv, which now sees a count of 0 and writes
            ' nothing. If an amount were cleared while the count was still set, lbv could write a
            ' fresh value into a per-share box this routine had just blanked.
            CType(__n57a811f1ed181bb2fd2786c1, TextBox).Text = ""
            CType(__n57a811f1ed181bb2fd2786c1, Control).Enabled = False
            CType(__nd26b715881de3752c4e857a1, TextBox).Text = ""
            CType(__n988af319139bfea146ca2abd, TextBox).Text = ""
            CType(__n988af319139bfea146ca2abd, Control).Enabled = False
            CType(__n7a53cc5deb60512f3dacacc7, TextBox).Text = ""
            CType(__n62c5e5f8411632eb7f39af42, TextBox).Text = ""
            CType(__n62c5e5f8411632eb7f39af42, Control).Enabled = False
            CType(__nee9040f65c341855e070ff43, TextBox).Text = ""
            CType(__nee9040f65c341855e070ff43, Control).Enabled = False
            CType(__n951a5261ad98036aba4de65a, TextBox).Text = ""
            CType(__n951a5261ad98036aba4de65a, Control).Enabled = False
            ' Blanked just before its source __ne52a17ac92fe77c8d553d5a4. By then the count is
            ' already empty, so the TextChanged call from the next line cannot refill it.
            CType(__n2d88972e9536ba54deed37db, TextBox).Text = ""
            CType(__ne52a17ac92fe77c8d553d5a4, TextBox).Text = ""
            CType(__ne52a17ac92fe77c8d553d5a4, Control).Enabled = False
            CType(__nba3f41a0f9a89d07b7bfb26e, TextBox).Text = ""
            CType(__nf25a3ecbac0116fdbb747757, TextBox).Text = ""
            CType(__nf25a3ecbac0116fdbb747757, Control).Enabled = False
            CType(__n3d73c0c831c942c1996ca667, TextBox).Text = ""
            CType(__n332078622e9d44ebffd2e1df, TextBox).Text = ""
            CType(__n332078622e9d44ebffd2e1df, Control).Enabled = False
            CType(__nf5ced90fd1be73a76a863237, TextBox).Text = ""
            CType(__na8d5dd63fba471ebcb1f3e8f, TextBox).Text = ""
            CType(__na8d5dd63fba471ebcb1f3e8f, Control).Enabled = False
        End If
    End Sub
End Class
