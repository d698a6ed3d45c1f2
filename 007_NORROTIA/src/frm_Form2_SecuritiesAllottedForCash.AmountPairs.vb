Partial Public Class frm_Form2_SecuritiesAllottedForCash
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Keeps pairs of amount fields on the form consistent with each other. Two check-change
    ''' handlers, one for each option group, blank out every derived field whose source field is
    ''' empty, and blank both fields of a pair when the group's key field is empty. A text-change
    ''' handler shared by seven inputs divides each filled-in total by the count in
    ''' __ndf5a59a3fc11519aaa5e9566 and writes the quotient into the paired field. Before dividing,
    ''' it makes one total exclude another. The lbo flag is only read in these handlers, and it
    ''' decides whether a checked option also wipes all six derived fields of its group.
    ''' </summary>
    Dim lbo As Boolean
    ''' <summary>
    ''' This handler is wired to __n7c2f2290b282a9630f38a244 but tests __nd4ea3fc5537ce615543ea44f,
    ''' so it does nothing unless that second control is checked.
    ''' </summary>
    Private Sub lbx() Handles __n7c2f2290b282a9630f38a244.CheckedChanged
        If __nd4ea3fc5537ce615543ea44f.Checked = True Then
            If lbo = True Then
                ' The wholesale wipe runs only when lbo is set and the key field holds at least
                ' one non-space character. With "  " as the key, this block is skipped, but the
                ' six pair blocks below still clear every pair.
                If __n57a811f1ed181bb2fd2786c1.Text.Trim.Length > 0 And __n57a811f1ed181bb2fd2786c1.Text = "" = False Then
                    __nd26b715881de3752c4e857a1.Text = ""
                    __n7a53cc5deb60512f3dacacc7.Text = ""
                    __n2d88972e9536ba54deed37db.Text = ""
                    __nba3f41a0f9a89d07b7bfb26e.Text = ""
                    __n3d73c0c831c942c1996ca667.Text = ""
                    __nf5ced90fd1be73a76a863237.Text = ""
                End If
            End If
            ' The Text = "" test and the ElseIf Trim test together mean "empty or whitespace
            ' only". Both branches clear the derived field and its source.
            If __n57a811f1ed181bb2fd2786c1.Text = "" = True Then
                __nd26b715881de3752c4e857a1.Text = ""
                __n988af319139bfea146ca2abd.Text = ""
            ElseIf __n57a811f1ed181bb2fd2786c1.Text.Trim = "" = True Then
                __nd26b715881de3752c4e857a1.Text = ""
                __n988af319139bfea146ca2abd.Text = ""
            End If
            ' If the source is blank, even when the key is filled, its derived field is blanked so
            ' that no derived value outlives its source. The same three-step pattern repeats below
            ' for the other five pairs.
            If __n988af319139bfea146ca2abd.Text.Trim = "" = True Then
                __nd26b715881de3752c4e857a1.Text = ""
            End If
            If __n57a811f1ed181bb2fd2786c1.Text = "" = True Then
                __n7a53cc5deb60512f3dacacc7.Text = ""
                __n62c5e5f8411632eb7f39af42.Text = ""
            ElseIf __n57a811f1ed181bb2fd2786c1.Text.Trim = "" = True Then
                __n7a53cc5deb60512f3dacacc7.Text = ""
                __n62c5e5f8411632eb7f39af42.Text = ""
            End If
            If __n62c5e5f8411632eb7f39af42.Text.Trim = "" = True Then
                __n7a53cc5deb60512f3dacacc7.Text = ""
            End If
            If __n57a811f1ed181bb2fd2786c1.Text = "" = True Then
                __n2d88972e9536ba54deed37db.Text = ""
                __ne52a17ac92fe77c8d553d5a4.Text = ""
            ElseIf __n57a811f1ed181bb2fd2786c1.Text.Trim = "" = True Then
                __n2d88972e9536ba54deed37db.Text = ""
                __ne52a17ac92fe77c8d553d5a4.Text = ""
            End If
            If __ne52a17ac92fe77c8d553d5a4.Text.Trim = "" = True Then
                __n2d88972e9536ba54deed37db.Text = ""
            End If
            If __n57a811f1ed181bb2fd2786c1.Text = "" = True Then
                __nba3f41a0f9a89d07b7bfb26e.Text = ""
                __nf25a3ecbac0116fdbb747757.Text = ""
            ElseIf __n57a811f1ed181bb2fd2786c1.Text.Trim = "" = True Then
                __nba3f41a0f9a89d07b7bfb26e.Text = ""
                __nf25a3ecbac0116fdbb747757.Text = ""
            End If
            If __nf25a3ecbac0116fdbb747757.Text.Trim = "" = True Then
                __nba3f41a0f9a89d07b7bfb26e.Text = ""
            End If
            If __n57a811f1ed181bb2fd2786c1.Text = "" = True Then
                __n3d73c0c831c942c1996ca667.Text = ""
                __n332078622e9d44ebffd2e1df.Text = ""
            ElseIf __n57a811f1ed181bb2fd2786c1.Text.Trim = "" = True Then
                __n3d73c0c831c942c1996ca667.Text = ""
                __n332078622e9d44ebffd2e1df.Text = ""
            End If
            If __n332078622e9d44ebffd2e1df.Text.Trim = "" = True Then
                __n3d73c0c831c942c1996ca667.Text = ""
            End If
            If __n57a811f1ed181bb2fd2786c1.Text = "" = True Then
                __nf5ced90fd1be73a76a863237.Text = ""
                __na8d5dd63fba471ebcb1f3e8f.Text = ""
            ElseIf __n57a811f1ed181bb2fd2786c1.Text.Trim = "" = True Then
                __nf5ced90fd1be73a76a863237.Text = ""
                __na8d5dd63fba471ebcb1f3e8f.Text = ""
            End If
            If __na8d5dd63fba471ebcb1f3e8f.Text.Trim = "" = True Then
                __nf5ced90fd1be73a76a863237.Text = ""
            End If
        End If
    End Sub
    ''' <summary>
    ''' This handler mirrors the one above for the second option group. It is wired to
    ''' __nb7586d310e5efb1b7d10a917 and acts only when __n50cff72c8e550546d661ec23 is checked, with
    ''' __n75046585de3d1d05fdf793a3 as the key field.
    ''' </summary>
    Private Sub lby() Handles __nb7586d310e5efb1b7d10a917.CheckedChanged
        If __nb7586d310e5efb1b7d10a917.Checked = False Then
            __n5ef358b2b0d9ec7733f53e68.Enabled = True
        End If
        If __n50cff72c8e550546d661ec23.Checked = True Then
            If lbo = True Then
                ' As in the first group, the six derived fields are wiped only when lbo is set and
                ' the key has non-space text.
                If __n75046585de3d1d05fdf793a3.Text.Trim.Length > 0 And __n75046585de3d1d05fdf793a3.Text = "" = False Then
                    __n76041893ded822cad95e7825.Text = ""
                    __n70e34c863b2cd26829ca7eaf.Text = ""
                    __n434437dd2e551013d4d24b6c.Text = ""
                    __nf038decc242e73ab95e6a7bc.Text = ""
                    __n690ba5b8a42559f61d848e99.Text = ""
                    __ne707bb0255363ce4af4d59c8.Text = ""
                End If
            End If
            ' The pairs here are __n76041893ded822cad95e7825 from __ne8546cc76760ca144478fd5a, and
            ' so on down to __ne707bb0255363ce4af4d59c8 from __nffd2b38b328fe2e10d03587f. A blank
            ' key clears both fields of each pair, and a blank source clears its derived field.
            If __n75046585de3d1d05fdf793a3.Text = "" = True Then
                __n76041893ded822cad95e7825.Text = ""
                __ne8546cc76760ca144478fd5a.Text = ""
            ElseIf __n75046585de3d1d05fdf793a3.Text.Trim = "" = True Then
                __n76041893ded822cad95e7825.Text = ""
                __ne8546cc76760ca144478fd5a.Text = ""
            End If
            If __ne8546cc76760ca144478fd5a.Text.Trim = "" = True Then
                __n76041893ded822cad95e7825.Text = ""
            End If
            If __n75046585de3d1d05fdf793a3.Text = "" = True Then
                __n70e34c863b2cd26829ca7eaf.Text = ""
                __n8655173af1ec080de2dae0c6.Text = ""
            ElseIf __n75046585de3d1d05fdf793a3.Text.Trim = "" = True Then
                __n70e34c863b2cd26829ca7eaf.Text = ""
                __n8655173af1ec080de2dae0c6.Text = ""
            End If
            If __n8655173af1ec080de2dae0c6.Text.Trim = "" = True Then
                __n70e34c863b2cd26829ca7eaf.Text = ""
            End If
            If __n75046585de3d1d05fdf793a3.Text = "" = True Then
                __n434437dd2e551013d4d24b6c.Text = ""
                __n742ef2bb209e9ea73760a276.Text = ""
            ElseIf __n75046585de3d1d05fdf793a3.Text.Trim = "" = True Then
                __n434437dd2e551013d4d24b6c.Text = ""
                __n742ef2bb209e9ea73760a276.Text = ""
            End If
            If __n742ef2bb209e9ea73760a276.Text.Trim = "" = True Then
                __n434437dd2e551013d4d24b6c.Text = ""
            End If
            If __n75046585de3d1d05fdf793a3.Text = "" = True Then
                __nf038decc242e73ab95e6a7bc.Text = ""
                __n873003201bf934ec46e1bb3e.Text = ""
            ElseIf __n75046585de3d1d05fdf793a3.Text.Trim = "" = True Then
                __nf038decc242e73ab95e6a7bc.Text = ""
                __n873003201bf934ec46e1bb3e.Text = ""
            End If
            If __n873003201bf934ec46e1bb3e.Text.Trim = "" = True Then
                __nf038decc242e73ab95e6a7bc.Text = ""
            End If
            If __n75046585de3d1d05fdf793a3.Text = "" = True Then
                __n690ba5b8a42559f61d848e99.Text = ""
                __nbd3dd7a61e34584edd374ac1.Text = ""
            ElseIf __n75046585de3d1d05fdf793a3.Text.Trim = "" = True Then
                __n690ba5b8a42559f61d848e99.Text = ""
                __nbd3dd7a61e34584edd374ac1.Text = ""
            End If
            If __nbd3dd7a61e34584edd374ac1.Text.Trim = "" = True Then
                __n690ba5b8a42559f61d848e99.Text = ""
            End If
            If __n75046585de3d1d05fdf793a3.Text = "" = True Then
                __ne707bb0255363ce4af4d59c8.Text = ""
                __nffd2b38b328fe2e10d03587f.Text = ""
            ElseIf __n75046585de3d1d05fdf793a3.Text.Trim = "" = True Then
                __ne707bb0255363ce4af4d59c8.Text = ""
                __nffd2b38b328fe2e10d03587f.Text = ""
            End If
            If __nffd2b38b328fe2e10d03587f.Text.Trim = "" = True Then
                __ne707bb0255363ce4af4d59c8.Text = ""
            End If
        End If
    End Sub
    ''' <summary>
    ''' Any edit to one of the seven inputs recomputes all six quotients, not only the one that
    ''' changed, because the count field is in the handled list too.
    ''' </summary>
    Private Sub lbu(ByVal e As Object, ByVal i As EventArgs) Handles __nab897fbdedfa502b2d839b6a.TextChanged, __n8f11b05da785e43e713d0377.TextChanged, __ndf5a59a3fc11519aaa5e9566.TextChanged, _
    __n88a570240d07fd1ed883b7b9.TextChanged, __n5ef358b2b0d9ec7733f53e68.TextChanged, __nae592fea7a46588094901044.TextChanged, __n421dd6c30feb9149b349ae67.TextChanged
        If __nb7586d310e5efb1b7d10a917.Checked = True Then
            ' While __nb7586d310e5efb1b7d10a917 is checked, a non-blank
            ' __nab897fbdedfa502b2d839b6a forces __n5ef358b2b0d9ec7733f53e68 and its quotient
            ' empty and locks that field. Clearing it when it held text raises its TextChanged, so
            ' this handler runs again, nested inside this call.
            If __nab897fbdedfa502b2d839b6a.Text.Trim.Length > 0 And __nab897fbdedfa502b2d839b6a.Text = "" = False Then
                __n5ef358b2b0d9ec7733f53e68.Text = ""
                __n19d2caac5b173e21e7f0e6a7.Text = ""
                __n5ef358b2b0d9ec7733f53e68.Enabled = False
            Else
                ' When the other total is blank again, or the option is unchecked, the field is
                ' not touched here. Unchecking the option unlocks the field in lby.
                __n5ef358b2b0d9ec7733f53e68.Enabled = True
            End If
        End If
        ' lbw runs after the lock step and before any quotient is written.
        lbw()
        ' Val reads only the leading number, so "1,000" becomes 1 and "abc" becomes 0. For a text
        ' total, the Trim test passes and the result is "0". The count must be above zero, which
        ' rules out division by zero. A blank total or a zero count clears the quotient.
        If __n8f11b05da785e43e713d0377.Text.Trim = "" = False And Val(__ndf5a59a3fc11519aaa5e9566.Text) > 0 Then
            ' The Double quotient is converted to text implicitly. For example, a total of 1000
            ' over a count of 400 gives 2.5.
            __n5c6037e17112ad2502ced33a.Text = Val(__n8f11b05da785e43e713d0377.Text) / Val(__ndf5a59a3fc11519aaa5e9566.Text)
        Else
            __n5c6037e17112ad2502ced33a.Text = ""
        End If
        If Val(__ndf5a59a3fc11519aaa5e9566.Text) > 0 And __n88a570240d07fd1ed883b7b9.Text.Trim = "" = False Then
            __nf9535535516e208e35e9c0e7.Text = Val(__n88a570240d07fd1ed883b7b9.Text) / Val(__ndf5a59a3fc11519aaa5e9566.Text)
        Else
            __nf9535535516e208e35e9c0e7.Text = ""
        End If
        If Val(__ndf5a59a3fc11519aaa5e9566.Text) > 0 And __nab897fbdedfa502b2d839b6a.Text.Trim = "" = False Then
            __n4a64a107f0cb32536e5bce6c.Text = Val(__nab897fbdedfa502b2d839b6a.Text) / Val(__ndf5a59a3fc11519aaa5e9566.Text)
        Else
            __n4a64a107f0cb32536e5bce6c.Text = ""
        End If
        If Val(__ndf5a59a3fc11519aaa5e9566.Text) > 0 And __nae592fea7a46588094901044.Text.Trim = "" = False Then
            __nb0dc5c381a7c21a3fa9fdc2b.Text = Val(__nae592fea7a46588094901044.Text) / Val(__ndf5a59a3fc11519aaa5e9566.Text)
        Else
            __nb0dc5c381a7c21a3fa9fdc2b.Text = ""
        End If
        ' When the lock above has emptied __n5ef358b2b0d9ec7733f53e68, this division is skipped,
        ' so __n19d2caac5b173e21e7f0e6a7 stays empty.
        If Val(__ndf5a59a3fc11519aaa5e9566.Text) > 0 And __n5ef358b2b0d9ec7733f53e68.Text.Trim = "" = False Then
            __n19d2caac5b173e21e7f0e6a7.Text = Val(__n5ef358b2b0d9ec7733f53e68.Text) / Val(__ndf5a59a3fc11519aaa5e9566.Text)
        Else
            __n19d2caac5b173e21e7f0e6a7.Text = ""
        End If
        ' This is the last pair, with the same rule: it runs only for a count above zero and a
        ' non-blank total.
        If Val(__ndf5a59a3fc11519aaa5e9566.Text) > 0 And __n421dd6c30feb9149b349ae67.Text.Trim = "" = False Then
            __nc8375c97ff4de7ffd388c9d4.Text = Val(__n421dd6c30feb9149b349ae67.Text) / Val(__ndf5a59a3fc11519aaa5e9566.Text)
        Else
            __nc8375c97ff4de7ffd388c9d4.Text = ""
        End If
    End Sub
End Class
