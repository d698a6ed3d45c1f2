Partial Public Class Frm_PrefanceShareCapital_MGT_7
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the labels and figure boxes of the preference share capital grid and, each time
    ''' __nba3f41a0f9a89d07b7bfb26e raises Click, passes every box to ffl together with a key made
    ''' from label Tag text. The seventeen labels in the first group always supply the leading part
    ''' of a key. The eleven labels in the second group supply the trailing part. The sixty-five
    ''' text boxes are the figure boxes. The handler is a fixed table of sixty-four calls in which
    ''' the label Tags are the only shared state, so all Tags must be set before the first click.
    ''' </summary>
    Friend WithEvents __n2d88972e9536ba54deed37db As Label
    Friend WithEvents __n332078622e9d44ebffd2e1df As Label
    Friend WithEvents __n3d73c0c831c942c1996ca667 As Label
    Friend WithEvents __nbd6e29718aa3b7dd0d1df56c As Label
    Friend WithEvents __n57a811f1ed181bb2fd2786c1 As Label
    Friend WithEvents __nd26b715881de3752c4e857a1 As Label
    Friend WithEvents __nad406961a6518e07ac4e4003 As Label
    Friend WithEvents __n7c2f2290b282a9630f38a244 As Label
    Friend WithEvents __n36a9e7f1c95b82ffb99743e0 As Label
    Friend WithEvents __n77adfc95029e73b173f60e55 As Label
    Friend WithEvents __n7cb7c4547cf2653590d7a9ac As Label
    Friend WithEvents __n4a64a107f0cb32536e5bce6c As Label
    Friend WithEvents __nef6cbd2161eaea7943ce8693 As Label
    Friend WithEvents __n556fc67dccaa745d4770d698 As Label
    Friend WithEvents __n9eefa461c6e7babd740914c9 As Label
    Friend WithEvents __na7f9045547466ec8dd4ae6db As Label
    Friend WithEvents __nc3cc23dd4a7202e19f344b6a As Label

    ''' <summary>
    ''' Second-part labels: their Tag is only ever appended after a first-group Tag, never used
    ''' first or alone. Six of them belong to the two outer blocks, and three carry the large middle
    ''' blocks.
    ''' </summary>
    Friend WithEvents __n62c5e5f8411632eb7f39af42 As Label
    Friend WithEvents __n873003201bf934ec46e1bb3e As Label
    Friend WithEvents __n19d2caac5b173e21e7f0e6a7 As Label
    Friend WithEvents __n690ba5b8a42559f61d848e99 As Label
    Friend WithEvents __ne707bb0255363ce4af4d59c8 As Label
    Friend WithEvents __n3da5c199770b6698291ece54 As Label
    Friend WithEvents __n34d9ef9208d1b26bc3c7c614 As Label
    Friend WithEvents __n4a095b18e3bbcbddb68389e0 As Label
    Friend WithEvents __n951a5261ad98036aba4de65a As Label
    Friend WithEvents __n6d2bae4fd9f6892ec95bdbc8 As Label
    Friend WithEvents __n330f727f4b59150983aa6292 As Label

    ''' <summary>
    ''' Sixty-five boxes feed sixty-four calls because one call passes two boxes under a single key.
    ''' The handler passes each box exactly once, in the same order as these declarations, so a new
    ''' cell needs one field here and one call in the matching place below.
    ''' </summary>
    Friend WithEvents __n88a570240d07fd1ed883b7b9 As TextBox
    Friend WithEvents __n067dba1d4cb3765f24fcd163 As TextBox
    Friend WithEvents __n434437dd2e551013d4d24b6c As TextBox
    Friend WithEvents __nf5ced90fd1be73a76a863237 As TextBox
    Friend WithEvents __n3ff9292ba5f21031dff50cc2 As TextBox
    Friend WithEvents __n14016934aaeb3931346dc771 As TextBox
    Friend WithEvents __n907fc8ee5625eb4ce539e155 As TextBox
    Friend WithEvents __nf25a3ecbac0116fdbb747757 As TextBox
    Friend WithEvents __n0cbe2530826620a35c083d1e As TextBox
    Friend WithEvents __nf038decc242e73ab95e6a7bc As TextBox
    Friend WithEvents __n2d37035d29adb13da1bc43a5 As TextBox
    Friend WithEvents __nae592fea7a46588094901044 As TextBox
    Friend WithEvents __n5ef358b2b0d9ec7733f53e68 As TextBox
    Friend WithEvents __nbd3dd7a61e34584edd374ac1 As TextBox
    Friend WithEvents __nc8375c97ff4de7ffd388c9d4 As TextBox
    Friend WithEvents __na352b1a99ea9f8e7a2db9014 As TextBox
    Friend WithEvents __ndf5a59a3fc11519aaa5e9566 As TextBox
    Friend WithEvents __n5c6037e17112ad2502ced33a As TextBox
    Friend WithEvents __ne8546cc76760ca144478fd5a As TextBox
    Friend WithEvents __ne52d9c508c502347344d8c07 As TextBox
    Friend WithEvents __nf94d7226f46fe9ddfec9f135 As TextBox
    Friend WithEvents __na12871fee210fb8619291eae As TextBox
    Friend WithEvents __nbd4fc42a21f1f860a1030e6e As TextBox
    Friend WithEvents __n8f11b05da785e43e713d0377 As TextBox
    Friend WithEvents __nf299791cddd3d6664f667084 As TextBox
    Friend WithEvents __n9d1e0e2d9459d06523ad13e2 As TextBox
    Friend WithEvents __n084fed08b978af4d7d196a74 As TextBox
    Friend WithEvents __n730cf5cef8fe9097fe1f450c As TextBox
    Friend WithEvents __ndffc5883aeb580c84ea339b2 As TextBox
    Friend WithEvents __na8b1b4fe0930de4baff9b552 As TextBox
    Friend WithEvents __nd2b626dae0c97499d0cc2bdc As TextBox
    Friend WithEvents __n7a53cc5deb60512f3dacacc7 As TextBox
    Friend WithEvents __nd4ea3fc5537ce615543ea44f As TextBox
    Friend WithEvents __n9652595f37edd08c51dfa265 As TextBox
    Friend WithEvents __n68aa2e2ee5dff96e3355e6c7 As TextBox
    Friend WithEvents __n83891d7fe85c33e52c8b4e58 As TextBox
    Friend WithEvents __ndc0e9c3658a1a3ed1ec94274 As TextBox
    Friend WithEvents __nddc33e37775dda87f02e504e As TextBox
    Friend WithEvents __n8d7f7d4d96368539325e532f As TextBox
    Friend WithEvents __n75046585de3d1d05fdf793a3 As TextBox
    Friend WithEvents __n76041893ded822cad95e7825 As TextBox
    Friend WithEvents __nf9535535516e208e35e9c0e7 As TextBox
    Friend WithEvents __nb7586d310e5efb1b7d10a917 As TextBox
    Friend WithEvents __nffe679bb831c95b67dc17819 As TextBox
    Friend WithEvents __n58f7b0780592032e4d8602a3 As TextBox
    Friend WithEvents __n2f0fd1e89b8de1d57292742e As TextBox
    Friend WithEvents __nc555eab45d08845ae9f10d45 As TextBox
    Friend WithEvents __n4e354948009000152409650b As TextBox
    Friend WithEvents __necabcf9456f655b8133caeb0 As TextBox
    Friend WithEvents __n988af319139bfea146ca2abd As TextBox
    Friend WithEvents __n70e34c863b2cd26829ca7eaf As TextBox
    Friend WithEvents __n50cff72c8e550546d661ec23 As TextBox
    Friend WithEvents __n1f18d650d205d71d934c3646 As TextBox
    Friend WithEvents __n452ba1ddef80246c48be7690 As TextBox
    Friend WithEvents __nab897fbdedfa502b2d839b6a As TextBox
    Friend WithEvents __n4d7b3ef7300acf70c892d832 As TextBox
    Friend WithEvents __nffd2b38b328fe2e10d03587f As TextBox
    Friend WithEvents __ne52a17ac92fe77c8d553d5a4 As TextBox
    Friend WithEvents __n742ef2bb209e9ea73760a276 As TextBox
    Friend WithEvents __nf0f639189843668f480629df As RadioButton
    Friend WithEvents __n0c5490ca2f6d61c2d410e790 As RadioButton
    Friend WithEvents __n05565904fe65aa6c49626e54 As TextBox
    Friend WithEvents __n2aebe12132ddb192f4a5160f As TextBox
    Friend WithEvents __naa885d1d2fc9879a4af1d726 As TextBox
    Friend WithEvents __n14c85afd45ee6028313acea4 As TextBox

    ''' <summary>
    ''' Reads no box text itself. It only builds keys and hands them, with their boxes, to ffl in a
    ''' fixed order. Every Tag.ToString throws NullReferenceException when that label's Tag is
    ''' Nothing, and the exception stops all calls after it. The same sixty-four calls with the same
    ''' keys run again on every click.
    ''' </summary>
    Private Sub ffn() Handles __nba3f41a0f9a89d07b7bfb26e.Click
        ' First block: three first-part labels crossed with the first five second-part labels,
        ' with the first-part label varying fastest, giving fifteen keys. Joining tags "X" and "Y"
        ' gives "XY" with no separator. Keys stay distinct only while no two tag pairs join to the
        ' same text.
        ffl(__n2d88972e9536ba54deed37db.Tag.ToString + __n62c5e5f8411632eb7f39af42.Tag.ToString(), __n88a570240d07fd1ed883b7b9)
        ffl(__n332078622e9d44ebffd2e1df.Tag.ToString + __n62c5e5f8411632eb7f39af42.Tag.ToString(), __n067dba1d4cb3765f24fcd163)
        ffl(__n3d73c0c831c942c1996ca667.Tag.ToString + __n62c5e5f8411632eb7f39af42.Tag.ToString(), __n434437dd2e551013d4d24b6c)
        ffl(__n2d88972e9536ba54deed37db.Tag.ToString + __n873003201bf934ec46e1bb3e.Tag.ToString(), __nf5ced90fd1be73a76a863237)
        ffl(__n332078622e9d44ebffd2e1df.Tag.ToString + __n873003201bf934ec46e1bb3e.Tag.ToString(), __n3ff9292ba5f21031dff50cc2)
        ffl(__n3d73c0c831c942c1996ca667.Tag.ToString + __n873003201bf934ec46e1bb3e.Tag.ToString(), __n14016934aaeb3931346dc771)
        ffl(__n2d88972e9536ba54deed37db.Tag.ToString + __n19d2caac5b173e21e7f0e6a7.Tag.ToString(), __n907fc8ee5625eb4ce539e155)
        ffl(__n332078622e9d44ebffd2e1df.Tag.ToString + __n19d2caac5b173e21e7f0e6a7.Tag.ToString(), __nf25a3ecbac0116fdbb747757)
        ffl(__n3d73c0c831c942c1996ca667.Tag.ToString + __n19d2caac5b173e21e7f0e6a7.Tag.ToString(), __n0cbe2530826620a35c083d1e)
        ffl(__n2d88972e9536ba54deed37db.Tag.ToString + __n690ba5b8a42559f61d848e99.Tag.ToString(), __nf038decc242e73ab95e6a7bc)
        ffl(__n332078622e9d44ebffd2e1df.Tag.ToString + __n690ba5b8a42559f61d848e99.Tag.ToString(), __n2d37035d29adb13da1bc43a5)
        ffl(__n3d73c0c831c942c1996ca667.Tag.ToString + __n690ba5b8a42559f61d848e99.Tag.ToString(), __nae592fea7a46588094901044)
        ffl(__n2d88972e9536ba54deed37db.Tag.ToString + __ne707bb0255363ce4af4d59c8.Tag.ToString(), __n5ef358b2b0d9ec7733f53e68)
        ffl(__n332078622e9d44ebffd2e1df.Tag.ToString + __ne707bb0255363ce4af4d59c8.Tag.ToString(), __nbd3dd7a61e34584edd374ac1)
        ffl(__n3d73c0c831c942c1996ca667.Tag.ToString + __ne707bb0255363ce4af4d59c8.Tag.ToString(), __nc8375c97ff4de7ffd388c9d4)
        ' Start of the middle section. The same ten first-part labels, always in the same order,
        ' are crossed with one second-part label per block. This first block also includes two
        ' bare-tag calls, so it makes twelve calls.
        ffl(__nbd6e29718aa3b7dd0d1df56c.Tag.ToString + __n3da5c199770b6698291ece54.Tag.ToString(), __na352b1a99ea9f8e7a2db9014)
        ffl(__n57a811f1ed181bb2fd2786c1.Tag.ToString + __n3da5c199770b6698291ece54.Tag.ToString(), __ndf5a59a3fc11519aaa5e9566)
        ffl(__nd26b715881de3752c4e857a1.Tag.ToString + __n3da5c199770b6698291ece54.Tag.ToString(), __n5c6037e17112ad2502ced33a)
        ffl(__nad406961a6518e07ac4e4003.Tag.ToString + __n3da5c199770b6698291ece54.Tag.ToString(), __ne8546cc76760ca144478fd5a)
        ' Passes this label's Tag alone with no second part. Its key is therefore exactly the
        ' prefix of the key built on the next line, and the two differ only by the appended row
        ' tag.
        ffl(__n7c2f2290b282a9630f38a244.Tag.ToString, __ne52d9c508c502347344d8c07)
        ' Resumes the ten-label sequence with the same second-part label, right after the bare-tag
        ' call for this same first-part label.
        ffl(__n7c2f2290b282a9630f38a244.Tag.ToString + __n3da5c199770b6698291ece54.Tag.ToString(), __nf94d7226f46fe9ddfec9f135)
        ffl(__n36a9e7f1c95b82ffb99743e0.Tag.ToString + __n3da5c199770b6698291ece54.Tag.ToString(), __na12871fee210fb8619291eae)
        ffl(__n77adfc95029e73b173f60e55.Tag.ToString + __n3da5c199770b6698291ece54.Tag.ToString(), __nbd4fc42a21f1f860a1030e6e)
        ffl(__n7cb7c4547cf2653590d7a9ac.Tag.ToString + __n3da5c199770b6698291ece54.Tag.ToString(), __n8f11b05da785e43e713d0377)
        ffl(__n4a64a107f0cb32536e5bce6c.Tag.ToString + __n3da5c199770b6698291ece54.Tag.ToString(), __nf299791cddd3d6664f667084)
        ffl(__nef6cbd2161eaea7943ce8693.Tag.ToString + __n3da5c199770b6698291ece54.Tag.ToString(), __n9d1e0e2d9459d06523ad13e2)
        ' Second bare-tag call, for the last label of the ten-label sequence. It comes after that
        ' label's combined key rather than before it as in the earlier bare call.
        ffl(__nef6cbd2161eaea7943ce8693.Tag.ToString(), __n084fed08b978af4d7d196a74)
        ' Repeats the ten-label sequence against the next second-part label. There are no bare-tag
        ' calls here, so this block has exactly ten calls.
        ffl(__nbd6e29718aa3b7dd0d1df56c.Tag.ToString + __n34d9ef9208d1b26bc3c7c614.Tag.ToString(), __n730cf5cef8fe9097fe1f450c)
        ffl(__n57a811f1ed181bb2fd2786c1.Tag.ToString + __n34d9ef9208d1b26bc3c7c614.Tag.ToString(), __ndffc5883aeb580c84ea339b2)
        ffl(__nd26b715881de3752c4e857a1.Tag.ToString + __n34d9ef9208d1b26bc3c7c614.Tag.ToString(), __na8b1b4fe0930de4baff9b552)
        ffl(__nad406961a6518e07ac4e4003.Tag.ToString + __n34d9ef9208d1b26bc3c7c614.Tag.ToString(), __nd2b626dae0c97499d0cc2bdc)
        ffl(__n7c2f2290b282a9630f38a244.Tag.ToString + __n34d9ef9208d1b26bc3c7c614.Tag.ToString(), __n7a53cc5deb60512f3dacacc7)
        ffl(__n36a9e7f1c95b82ffb99743e0.Tag.ToString + __n34d9ef9208d1b26bc3c7c614.Tag.ToString(), __nd4ea3fc5537ce615543ea44f)
        ffl(__n77adfc95029e73b173f60e55.Tag.ToString + __n34d9ef9208d1b26bc3c7c614.Tag.ToString(), __n9652595f37edd08c51dfa265)
        ffl(__n7cb7c4547cf2653590d7a9ac.Tag.ToString + __n34d9ef9208d1b26bc3c7c614.Tag.ToString(), __n68aa2e2ee5dff96e3355e6c7)
        ffl(__n4a64a107f0cb32536e5bce6c.Tag.ToString + __n34d9ef9208d1b26bc3c7c614.Tag.ToString(), __n83891d7fe85c33e52c8b4e58)
        ffl(__nef6cbd2161eaea7943ce8693.Tag.ToString + __n34d9ef9208d1b26bc3c7c614.Tag.ToString(), __ndc0e9c3658a1a3ed1ec94274)
        ' Third block of the middle section, again exactly ten calls in the same label order,
        ' using the third of its second-part labels.
        ffl(__nbd6e29718aa3b7dd0d1df56c.Tag.ToString + __n4a095b18e3bbcbddb68389e0.Tag.ToString(), __nddc33e37775dda87f02e504e)
        ffl(__n57a811f1ed181bb2fd2786c1.Tag.ToString + __n4a095b18e3bbcbddb68389e0.Tag.ToString(), __n8d7f7d4d96368539325e532f)
        ffl(__nd26b715881de3752c4e857a1.Tag.ToString + __n4a095b18e3bbcbddb68389e0.Tag.ToString(), __n75046585de3d1d05fdf793a3)
        ffl(__nad406961a6518e07ac4e4003.Tag.ToString + __n4a095b18e3bbcbddb68389e0.Tag.ToString(), __n76041893ded822cad95e7825)
        ffl(__n7c2f2290b282a9630f38a244.Tag.ToString + __n4a095b18e3bbcbddb68389e0.Tag.ToString(), __nf9535535516e208e35e9c0e7)
        ffl(__n36a9e7f1c95b82ffb99743e0.Tag.ToString + __n4a095b18e3bbcbddb68389e0.Tag.ToString(), __nb7586d310e5efb1b7d10a917)
        ffl(__n77adfc95029e73b173f60e55.Tag.ToString + __n4a095b18e3bbcbddb68389e0.Tag.ToString(), __nffe679bb831c95b67dc17819)
        ffl(__n7cb7c4547cf2653590d7a9ac.Tag.ToString + __n4a095b18e3bbcbddb68389e0.Tag.ToString(), __n58f7b0780592032e4d8602a3)
        ffl(__n4a64a107f0cb32536e5bce6c.Tag.ToString + __n4a095b18e3bbcbddb68389e0.Tag.ToString(), __n2f0fd1e89b8de1d57292742e)
        ffl(__nef6cbd2161eaea7943ce8693.Tag.ToString + __n4a095b18e3bbcbddb68389e0.Tag.ToString(), __nc555eab45d08845ae9f10d45)
        ' The fourth second-part label is paired with only nine first-part labels. The first label
        ' of the ten-label sequence is skipped here, so this block yields nine keys and nine
        ' boxes.
        ffl(__n57a811f1ed181bb2fd2786c1.Tag.ToString + __n951a5261ad98036aba4de65a.Tag.ToString(), __n4e354948009000152409650b)
        ffl(__nd26b715881de3752c4e857a1.Tag.ToString + __n951a5261ad98036aba4de65a.Tag.ToString(), __necabcf9456f655b8133caeb0)
        ffl(__nad406961a6518e07ac4e4003.Tag.ToString + __n951a5261ad98036aba4de65a.Tag.ToString(), __n988af319139bfea146ca2abd)
        ffl(__n7c2f2290b282a9630f38a244.Tag.ToString + __n951a5261ad98036aba4de65a.Tag.ToString(), __n70e34c863b2cd26829ca7eaf)
        ffl(__n36a9e7f1c95b82ffb99743e0.Tag.ToString + __n951a5261ad98036aba4de65a.Tag.ToString(), __n50cff72c8e550546d661ec23)
        ffl(__n77adfc95029e73b173f60e55.Tag.ToString + __n951a5261ad98036aba4de65a.Tag.ToString(), __n1f18d650d205d71d934c3646)
        ffl(__n7cb7c4547cf2653590d7a9ac.Tag.ToString + __n951a5261ad98036aba4de65a.Tag.ToString(), __n452ba1ddef80246c48be7690)
        ffl(__n4a64a107f0cb32536e5bce6c.Tag.ToString + __n951a5261ad98036aba4de65a.Tag.ToString(), __nab897fbdedfa502b2d839b6a)
        ffl(__nef6cbd2161eaea7943ce8693.Tag.ToString + __n951a5261ad98036aba4de65a.Tag.ToString(), __n4d7b3ef7300acf70c892d832)
        ' One more first-part label, outside the ten-label sequence, is crossed with the first
        ' three middle-section second-part labels but not with the fourth. These three keys come
        ' after all the ten-label blocks.
        ffl(__n556fc67dccaa745d4770d698.Tag.ToString + __n3da5c199770b6698291ece54.Tag.ToString(), __nffd2b38b328fe2e10d03587f)
        ffl(__n556fc67dccaa745d4770d698.Tag.ToString + __n34d9ef9208d1b26bc3c7c614.Tag.ToString(), __ne52a17ac92fe77c8d553d5a4)
        ffl(__n556fc67dccaa745d4770d698.Tag.ToString + __n4a095b18e3bbcbddb68389e0.Tag.ToString(), __n742ef2bb209e9ea73760a276)
        ' The only call that takes the Tag through CStr instead of Tag.ToString. It is also the
        ' only call that passes two boxes under one key. CStr on a Nothing Tag yields Nothing
        ' rather than throwing, so this line does not stop the handler the way an unset Tag
        ' elsewhere would.
        ffl(CStr(__n9eefa461c6e7babd740914c9.Tag), __nf0f639189843668f480629df, __n0c5490ca2f6d61c2d410e790)
        ' Last block: two first-part labels crossed with two second-part labels that appear
        ' nowhere else, giving four keys. Here the second-part label varies fastest, the reverse
        ' of the first block, so the fixed call order follows a different pattern than above.
        ffl(__na7f9045547466ec8dd4ae6db.Tag.ToString + __n6d2bae4fd9f6892ec95bdbc8.Tag.ToString(), __n05565904fe65aa6c49626e54)
        ffl(__na7f9045547466ec8dd4ae6db.Tag.ToString + __n330f727f4b59150983aa6292.Tag.ToString(), __n2aebe12132ddb192f4a5160f)
        ffl(__nc3cc23dd4a7202e19f344b6a.Tag.ToString + __n6d2bae4fd9f6892ec95bdbc8.Tag.ToString(), __naa885d1d2fc9879a4af1d726)
        ffl(__nc3cc23dd4a7202e19f344b6a.Tag.ToString + __n330f727f4b59150983aa6292.Tag.ToString(), __n14c85afd45ee6028313acea4)
    End Sub

    ''' <summary>
    ''' Amount = number of shares times nominal value, for each 1A row of the grid above, as
    ''' Txt_1A_CT_NumberOfShares_TextChanged does for the named boxes.
    ''' </summary>
    Private Sub Grid1A_CT_TextChanged(sender As Object, e As EventArgs) Handles __n88a570240d07fd1ed883b7b9.TextChanged, __n067dba1d4cb3765f24fcd163.TextChanged
        __n434437dd2e551013d4d24b6c.Text = CStr(Val(__n88a570240d07fd1ed883b7b9.Text) * Val(__n067dba1d4cb3765f24fcd163.Text))
    End Sub

    Private Sub Grid1A_IC_TextChanged(sender As Object, e As EventArgs) Handles __nf5ced90fd1be73a76a863237.TextChanged, __n3ff9292ba5f21031dff50cc2.TextChanged
        __n14016934aaeb3931346dc771.Text = CStr(Val(__nf5ced90fd1be73a76a863237.Text) * Val(__n3ff9292ba5f21031dff50cc2.Text))
    End Sub

    Private Sub Grid1A_SC_TextChanged(sender As Object, e As EventArgs) Handles __n907fc8ee5625eb4ce539e155.TextChanged, __nf25a3ecbac0116fdbb747757.TextChanged
        __n0cbe2530826620a35c083d1e.Text = CStr(Val(__n907fc8ee5625eb4ce539e155.Text) * Val(__nf25a3ecbac0116fdbb747757.Text))
    End Sub

    Private Sub Grid1A_PC_TextChanged(sender As Object, e As EventArgs) Handles __nf038decc242e73ab95e6a7bc.TextChanged, __n2d37035d29adb13da1bc43a5.TextChanged
        __nae592fea7a46588094901044.Text = CStr(Val(__nf038decc242e73ab95e6a7bc.Text) * Val(__n2d37035d29adb13da1bc43a5.Text))
    End Sub

    Private Sub Grid1A_IS_TextChanged(sender As Object, e As EventArgs) Handles __n5ef358b2b0d9ec7733f53e68.TextChanged, __nbd3dd7a61e34584edd374ac1.TextChanged
        __nc8375c97ff4de7ffd388c9d4.Text = CStr(Val(__n5ef358b2b0d9ec7733f53e68.Text) * Val(__nbd3dd7a61e34584edd374ac1.Text))
    End Sub

    ''' <summary>
    ''' Breakup share counts: increase and decrease totals from their reasons, and the year-end count
    ''' from the opening count, as Txt_INC1_NumberOfShares_TextChanged does for the named boxes.
    ''' </summary>
    Private Sub GridBreakup_NumberOfShares_TextChanged(sender As Object, e As EventArgs) Handles __na352b1a99ea9f8e7a2db9014.TextChanged, __n5c6037e17112ad2502ced33a.TextChanged, __ne8546cc76760ca144478fd5a.TextChanged, __nf94d7226f46fe9ddfec9f135.TextChanged, __nbd4fc42a21f1f860a1030e6e.TextChanged, __n8f11b05da785e43e713d0377.TextChanged, __nf299791cddd3d6664f667084.TextChanged, __n9d1e0e2d9459d06523ad13e2.TextChanged
        __ndf5a59a3fc11519aaa5e9566.Text = CStr(Val(__n5c6037e17112ad2502ced33a.Text) + Val(__ne8546cc76760ca144478fd5a.Text) + Val(__nf94d7226f46fe9ddfec9f135.Text))
        __na12871fee210fb8619291eae.Text = CStr(Val(__nbd4fc42a21f1f860a1030e6e.Text) + Val(__n8f11b05da785e43e713d0377.Text) + Val(__nf299791cddd3d6664f667084.Text) + Val(__n9d1e0e2d9459d06523ad13e2.Text))
        __nffd2b38b328fe2e10d03587f.Text = CStr(Val(__na352b1a99ea9f8e7a2db9014.Text) + Val(__n5c6037e17112ad2502ced33a.Text) + Val(__ne8546cc76760ca144478fd5a.Text) + Val(__nf94d7226f46fe9ddfec9f135.Text) - (Val(__nbd4fc42a21f1f860a1030e6e.Text) + Val(__n8f11b05da785e43e713d0377.Text) + Val(__nf299791cddd3d6664f667084.Text) + Val(__n9d1e0e2d9459d06523ad13e2.Text)))
    End Sub

    ''' <summary>
    ''' Breakup nominal amounts, paid-up amounts and premiums: each column's increase and decrease
    ''' totals from its reasons. The year-end amounts stand as entered.
    ''' </summary>
    Private Sub GridBreakup_TotalNominalAmount_TextChanged(sender As Object, e As EventArgs) Handles __na8b1b4fe0930de4baff9b552.TextChanged, __nd2b626dae0c97499d0cc2bdc.TextChanged, __n7a53cc5deb60512f3dacacc7.TextChanged, __n9652595f37edd08c51dfa265.TextChanged, __n68aa2e2ee5dff96e3355e6c7.TextChanged, __n83891d7fe85c33e52c8b4e58.TextChanged, __ndc0e9c3658a1a3ed1ec94274.TextChanged
        __ndffc5883aeb580c84ea339b2.Text = CStr(Val(__na8b1b4fe0930de4baff9b552.Text) + Val(__nd2b626dae0c97499d0cc2bdc.Text) + Val(__n7a53cc5deb60512f3dacacc7.Text))
        __nd4ea3fc5537ce615543ea44f.Text = CStr(Val(__n9652595f37edd08c51dfa265.Text) + Val(__n68aa2e2ee5dff96e3355e6c7.Text) + Val(__n83891d7fe85c33e52c8b4e58.Text) + Val(__ndc0e9c3658a1a3ed1ec94274.Text))
    End Sub

    Private Sub GridBreakup_TotalPaidupAmount_TextChanged(sender As Object, e As EventArgs) Handles __n75046585de3d1d05fdf793a3.TextChanged, __n76041893ded822cad95e7825.TextChanged, __nf9535535516e208e35e9c0e7.TextChanged, __nffe679bb831c95b67dc17819.TextChanged, __n58f7b0780592032e4d8602a3.TextChanged, __n2f0fd1e89b8de1d57292742e.TextChanged, __nc555eab45d08845ae9f10d45.TextChanged
        __n8d7f7d4d96368539325e532f.Text = CStr(Val(__n75046585de3d1d05fdf793a3.Text) + Val(__n76041893ded822cad95e7825.Text) + Val(__nf9535535516e208e35e9c0e7.Text))
        __nb7586d310e5efb1b7d10a917.Text = CStr(Val(__nffe679bb831c95b67dc17819.Text) + Val(__n58f7b0780592032e4d8602a3.Text) + Val(__n2f0fd1e89b8de1d57292742e.Text) + Val(__nc555eab45d08845ae9f10d45.Text))
    End Sub

    Private Sub GridBreakup_TotalPremium_TextChanged(sender As Object, e As EventArgs) Handles __necabcf9456f655b8133caeb0.TextChanged, __n988af319139bfea146ca2abd.TextChanged, __n70e34c863b2cd26829ca7eaf.TextChanged, __n1f18d650d205d71d934c3646.TextChanged, __n452ba1ddef80246c48be7690.TextChanged, __nab897fbdedfa502b2d839b6a.TextChanged, __n4d7b3ef7300acf70c892d832.TextChanged
        __n4e354948009000152409650b.Text = CStr(Val(__necabcf9456f655b8133caeb0.Text) + Val(__n988af319139bfea146ca2abd.Text) + Val(__n70e34c863b2cd26829ca7eaf.Text))
        __n50cff72c8e550546d661ec23.Text = CStr(Val(__n1f18d650d205d71d934c3646.Text) + Val(__n452ba1ddef80246c48be7690.Text) + Val(__nab897fbdedfa502b2d839b6a.Text) + Val(__n4d7b3ef7300acf70c892d832.Text))
    End Sub

    ''' <summary>
    ''' With the officer's No chosen the before/after split boxes hold 0, as Handle_SAVE_MGT7 leaves
    ''' them when saving.
    ''' </summary>
    Private Sub GridTND_Officer_CheckedChanged(sender As Object, e As EventArgs) Handles __nf0f639189843668f480629df.CheckedChanged
        If __nf0f639189843668f480629df.Checked = False Then
            __n05565904fe65aa6c49626e54.Text = "0"
            __n2aebe12132ddb192f4a5160f.Text = "0"
            __naa885d1d2fc9879a4af1d726.Text = "0"
            __n14c85afd45ee6028313acea4.Text = "0"
        End If
    End Sub
End Class
