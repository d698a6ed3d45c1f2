Imports WebControl
Imports WebControlCS.UtilHelper

Partial Public Class frm_Form8
    Inherits Form

    ''' <summary>
    ''' Holds the saved answers, read from its T_FILL_RPT table. Every helper below does nothing
    ''' while it is Nothing, and the restore handler clears it once it finishes.
    ''' </summary>
    Private dgg As DataSet
    ''' <summary>
    ''' Holds the lookup table that dgw uses to turn a stored code into the text shown in a
    ''' combo.
    ''' </summary>
    Private dgm As DataSet

    ''' <summary>
    ''' Runs the whole restore on a click, but only when T_FILL_RPT exists and has at least one
    ''' row. Dates, radio pairs, check boxes and combos are filled one after another. Each
    ''' helper looks up its answer with a filter taken from the label's Tag (or from the key,
    ''' for check boxes) and uses only the first matching row.
    ''' </summary>
    Private Sub dhi() Handles __n616ce4aa8a5d46a317c452af.Click
        If Not dgg Is Nothing Then
            If Not dgg.Tables("T_FILL_RPT") Is Nothing Then
                If dgg.Tables("T_FILL_RPT").Rows.Count > 0 Then
                    ' The overload is chosen by the second argument's type. A DateTimePicker
                    ' goes to the date filler, and a WebCombo goes to the combo filler of the
                    ' same name.
                    dgu(__n9e6282e4f25e370ce617e21d, __na768f894220cdae2ac798d95)
                    dgu(__nde02a9e3b3e97b411fae5869, __nf36a1756634f1e6665ec124d)
                    dgu(__n34a6225b83a638ed08f01ecd, __nc745bff5807b8395268c224c)
                    dgu(__nd10c8375d0a88efd1bb0fa1a, __n6c166939bbd94a6b63f83d11)
                    ' Checking a radio button here can raise CheckedChanged. When the pair is
                    ' the one dhj handles, dhj then runs in the middle of the restore while
                    ' dgg is still set, so its controls are filled at that point as well.
                    dgv(__ndc0e9c3658a1a3ed1ec94274, __n4d7b3ef7300acf70c892d832, __n9d1e0e2d9459d06523ad13e2)
                    dgv(__na12871fee210fb8619291eae, __n36a9e7f1c95b82ffb99743e0, __nffe679bb831c95b67dc17819)
                    dgv(__n1f18d650d205d71d934c3646, __n76041893ded822cad95e7825, __nd26b715881de3752c4e857a1)
                    dgv(__n77adfc95029e73b173f60e55, __n67df21b268fabeed13b2f2e4, __n2fa1b377bf67309f65e5e7bc)
                    dgv(__n7cb7c4547cf2653590d7a9ac, __ne8546cc76760ca144478fd5a, __n988af319139bfea146ca2abd)
                    dgv(__nab897fbdedfa502b2d839b6a, __n7a53cc5deb60512f3dacacc7, __nf9535535516e208e35e9c0e7)
                    dgv(__n4a64a107f0cb32536e5bce6c, __n7c2f2290b282a9630f38a244, __nf94d7226f46fe9ddfec9f135)
                    dgv(__nf5ced90fd1be73a76a863237, __n2d88972e9536ba54deed37db, __ne707bb0255363ce4af4d59c8)
                    dgv(__n88a570240d07fd1ed883b7b9, __n8655173af1ec080de2dae0c6, __n62c5e5f8411632eb7f39af42)
                    dgv(__nf2a8f5a7237bff17cfc695b8, __n9bc23741223ce09509d6bc0f, __n19e3cd7e6f87199d50a61a6f)
                    dgv(__n6e708a45221ae89ebdacccf4, __n1caf79a37337b53c4f3ae0d0, __n69987d9dbeb0371cd9e95af4)
                    dgt(__ncb496541ddb528b03ee3e2b5, __n817a8eb3e78d86de4f46ae08, "")
                    dgt(__ncb496541ddb528b03ee3e2b5, __ne8822f532ae9349b2b5743c4, "")
                    dgt(__ncb496541ddb528b03ee3e2b5, __n31609426297325bdb28c86ab, "")
                    dgt(__ncb496541ddb528b03ee3e2b5, __nfa3b026410137a2445d8b01e, "")
                    dgt(__ncb496541ddb528b03ee3e2b5, __n73907589101a7e8ab83178e7, "")
                    dgt(__ncb496541ddb528b03ee3e2b5, __n13e645db6ab5483ac7a1529f, "")
                    dgt(__ncb496541ddb528b03ee3e2b5, __n9fdded952da6a0b5e0b5caa9, "")
                    dgt(__ncb496541ddb528b03ee3e2b5, __nf2a8f1265933826335a2594c, "")
                    dgt(__ncb496541ddb528b03ee3e2b5, __n4b2871da34670fde248604e0, "")
                    dgt(__ncb496541ddb528b03ee3e2b5, __nac9e61d54eb6967e212c06aa, "")
                    dgt(__ncb496541ddb528b03ee3e2b5, __na55d69c8253f3bee6326d2ea, "")
                    dgt(__ncb496541ddb528b03ee3e2b5, __nc3c2c3dcff3b4badbcd94162, "")
                    dgt(__ncb496541ddb528b03ee3e2b5, __n10d76ebde09e23d3c615f5d7, "")
                    dgt(__ncb496541ddb528b03ee3e2b5, __ne1a664df756c35c7ec9b5c83, "")
                    dgt(__ncb496541ddb528b03ee3e2b5, __nfd298acc3b6e6831c60e2e0e, "")
                    dgt(__ncb496541ddb528b03ee3e2b5, __n564521f665be2c789b876705, "")
                    dhc(__n730cf5cef8fe9097fe1f450c, __nd68f7bf845d67f3870c38017)
                    dgw(__n873003201bf934ec46e1bb3e, __nf54b6bd467e5893e66a69e5e)
                    dgz(__n907fc8ee5625eb4ce539e155, __n662bb6846ad57116d123d130)
                    dhb(__n19d2caac5b173e21e7f0e6a7, __n17ad7c180b87fe33a4031ee9)
                    dgu(__n6cd1a1a840a03e7e590161f9, __n7991e5727f4e5f4d6d8e679e)
                    ' This call has two arguments, so it goes to the combo overload of dgv and
                    ' not the radio overload. The combo's text comes from the dgm lookup in
                    ' dgw.
                    dgv(__n60c2c15bacace4ea1abe2bcf, __nb7b0c5dca5a8b7a81780b5e0)
                    dgu(__n68aa2e2ee5dff96e3355e6c7, __n452ba1ddef80246c48be7690)
                    dgu(__n9fb9d223021739797a567e44, __nfbc5bc32805d29f815000497)
                    dgu(__n6f8fa5feb9d88713c8bae7c3, __n0473cd25797cf73bdd04c61a)
                    dgu(__n4fa6a745891da8c465f62189, __n7d773ae93d86b415303e01dd)
                    dgu(__n3da5c199770b6698291ece54, __n34d9ef9208d1b26bc3c7c614)
                    dgu(__nce43ee4403938454977cd110, __nca6c6588fa01171b20074034)
                    dgu(__nbd6e29718aa3b7dd0d1df56c, __n690ba5b8a42559f61d848e99)
                    dgu(__ndffc5883aeb580c84ea339b2, __n14016934aaeb3931346dc771)
                    dgu(__n57a811f1ed181bb2fd2786c1, __n5ef358b2b0d9ec7733f53e68)
                    dgu(__n75046585de3d1d05fdf793a3, __n332078622e9d44ebffd2e1df)
                    dgu(__na8b1b4fe0930de4baff9b552, __nbd3dd7a61e34584edd374ac1)
                    dgu(__n3d73c0c831c942c1996ca667, __n0cbe2530826620a35c083d1e)
                    dgu(__nf25a3ecbac0116fdbb747757, __nae592fea7a46588094901044)
                    dgu(__n064b59039fc2d97b04d82933, __n1041c8358b05357711c5ed04)
                    dgu(__n742ef2bb209e9ea73760a276, __nab34c342b3b99152861b162b)
                    dgu(__nf038decc242e73ab95e6a7bc, __nf0f639189843668f480629df)
                    dgu(__nae73cbf5ed35a09a919057d9, __n5ea6d85d0fbe5fe428c0ac09)
                    dgu(__n421dd6c30feb9149b349ae67, __na8d5dd63fba471ebcb1f3e8f)
                    dgu(__nc2af9027bdd4ca217729bb92, __n34a6d9e79e0e668b4d0283fa)
                    dgu(__nd7b7af63870551553faf46d2, __ne492ba2583428d98c712a540)
                    dgu(__nc3cc23dd4a7202e19f344b6a, __naa885d1d2fc9879a4af1d726)
                    dgu(__na7f9045547466ec8dd4ae6db, __n05565904fe65aa6c49626e54)
                    dgu(__n71e44ad13a62c1ea8c843189, __n1e2eadba7fb98449151906ce)
                    dgu(__n8553b42f632bfb7fa1f436ce, __nab2491c3b754d3ba49e93fb0)
                    dgu(__n7eb70257593da06f682a3ddd, __n376c8353f8b69e84c3a7f00e)
                    dgu(__n51b05cecae8a29507731d305, __n170f7f9197ab92fa15a0a1ab)
                    dgu(__n323b730f87b4e7cc0948351a, __n3583fc672f8bba139cdb6f8a)
                    dgu(__n9c85ae29c8bdc4831e0bebe9, __n2d8a2f07b3508ed650e91220)
                    dgu(__n5ed9f33e4b004682e03bed14, __ncc3b39181a7b3677e834cc35)
                    dgu(__nfe5cd61f2088b17ead633ff8, __n781460f019e0c639245bc12d)
                    dgu(__n7e80fcd9a404d52be6cb6a0e, __n31bf9e1978b6a90511a0b7c3)
                    dgu(__n6a8c6e8627af70589f2df105, __n1fb3b094d8104b358a60785f)
                    dgu(__n8cbe9b40a9caad8751f0d148, __nd388221116240aed3ee378a5)
                    ' dhj is also called directly because CheckedChanged fires only when the
                    ' checked state actually changes. If the saved choice matches the button's
                    ' current state, no event is raised, and its dependent controls would
                    ' otherwise stay empty.
                    dhj()
                    dhc()
                    dhe()
                End If
            End If
        End If
        ' This runs whether or not anything was restored. Once dgg is Nothing, later
        ' CheckedChanged events that reach dhj find no data and leave the user's edits alone.
        ' A second click also restores nothing.
        dgg = Nothing
    End Sub

    ''' <summary>
    ''' Fills the controls that depend on one radio pair. It runs on that pair's CheckedChanged
    ''' and from the restore handler. Each fill takes effect only while dgg still holds data, so
    ''' toggling the pair after a restore changes nothing.
    ''' </summary>
    Private Sub dhj() Handles __nffe679bb831c95b67dc17819.CheckedChanged, __n36a9e7f1c95b82ffb99743e0.CheckedChanged
        dgv(__n6ce59dd6d92067814f6e4f0a, __n0d95dedc99951bc847fe9999, __n6b6daa8334bbcc8f6b5906b6)
        dgv(__nc62eb9f702c5de92c10120f5, __n1b47e3acf9cd496936430df4, __n7060584c3e59f0b2f12f34aa)
        dgu(__n36c2e3ba73226a26143753f7, __n6bfa5bd58e24750ac6e6ff1e, __ned804b775aa34afd5d7e38e5)
        dgu(__n24425aff3642fda4c9e82267, __n5d582fc7e025819796e74893)
        dgu(__n9cf3dfc3c7e7762c2089883a, __nb1001fa04eef0ba4f38c4b0b)
        dgu(__n89c0c2d74467289c8bf954f4, __n0150db2f57f465a132223652)
        dgu(__ne46547bc05b1d4fd1cba7bae, __n52b0030b43d9ad34047ec088)
        dgu(__n94190f0fcbf8b25e62422658, __ncd3d0eba4b4b2f92d3505cb5)
        dgu(__na278fcf5fb0aa30f8eaff61b, __n91eec9f9e2ad2a65cee124b7)
        dgu(__n22bc4de3a478ac1fc40d8817, __n6f7ede00fead96f7cefe77e6)
        dgu(__nce450ce86e9a9f5c0e100236, __nd06f5aa956644f69c80b9236)
        dgu(__ne07b7ccc462a059149c33aed, __nb8bb74ad7ace7895f89696e6)
        dgu(__nc7b89cfb9abf2c4cb212a484, __n37ef2f6b62faeeb64a7c0f51)
        dgu(__na69673139980b4a6c36653b1, __n9f2c6ae8fc94c5273c171c6b)
        dgu(__n6f6fd8e92a9e76e81324d5db, __n80416d354a8d496f8fa74c5b)
        dgu(__n089d70f819696ba295dc0635, __nd94ad3e9fab9eff7b6322694)
        dgu(__n63423999811162719c22b4c7, __n2deb7fbb54e355c629190636)
        dgu(__nfdd13a0e89ad611dd149566d, __naa891924644baa2b5f8d6179)
        dgu(__ne7d8059f4dab08d0644e81d8, __ne36943f76016107417e1f078)
        dgu(__n9dfe6416bca92691b08d8ebd, __n76003d0023ae381a7c0a88a2)
        dgu(__n82cb0b6c8239aa1dad7532c6, __ne37c8326d81bd33bc8410e54)
        dgu(__ne7cb0e2eee308f3556ad0a88, __na8cb50bcfab3e40c0b1e5c89)
        dgu(__nfac59fd986da995eac3ad1fc, __n42cf92d66156bb4e2ebb1627)
        dgu(__n97203c850a13dee500082b8a, __n1155e08212408195053ea668)
        dgz(__ne583ba1359ea3383562f9fb0, __n6ad5e2ca49baf38ed23255a6)
        dgu(__nab257c49c86dfd9404ee6a01, __n649ba1b2f65d31054f4e7022)
        dgu(__na8bbf6f4735ec9f7f78372df, __n8410712ea6e18e4ebe5b367a)
        dgu(__n55d89d08086a1c63eedb7894, __ne8c6c784e5a68b6a25c2d9a6)
        dgu(__n90bd5f29726c4ec95799dc2b, __n907e1e843d8263c0981a226a)
        dgu(__n4b3ad3a092aaa00fb3f57db4, __n653b3bb3e18ef84d5b1e8ff9)
        dgu(__nad007c5c39db8f02734805c4, __nb5bb0f8ed101edbd174adea3)
        dgu(__n99f13aa2f47a9490ac8aa878, __n817191358b955319ed0809cc)
        dgu(__nad2419214b0cb1ebf71c7a0e, __n6f8a0b8c21586537fc32110f)
        dgu(__ndb7e41204b0ea6cb933dfc1c, __na6d286d70768d37e88f7e51c)
        dha(__n5b99193246c9fab889620a7f, __n07653ec08000c93dedea7816)
    End Sub

    ''' <summary>
    ''' Restores one date. When the first matching row's value compares equal to 0, the picker
    ''' is left unchecked, Value is not touched, and the raw value is kept in Tag. Any other
    ''' value is read through GetDate into Value, and then the picker is marked checked. If no
    ''' row matches, the picker stays exactly as it was.
    ''' </summary>
    Private Sub dgu(ByVal lbl As Label, ByVal dtp As DateTimePicker)
        If Not dgg Is Nothing Then
            If Not dgg.Tables("T_FILL_RPT") Is Nothing Then
                ' The filter text comes from the label's Tag, so a label with a wrong or
                ' missing Tag matches nothing or the wrong row. When several rows match, only
                ' the first is used.
                Dim rows As DataRow() = dgg.Tables("T_FILL_RPT").Select("" & lbl.Tag & "")
                If rows.Length > 0 Then
                    ' The value goes through NullToValue before it is compared with 0. A
                    ' non-numeric stored value can make this comparison fail at run time.
                    If NullToValue(rows(0)(""), "") = 0 Then
                        dtp.Checked = False
                        dtp.Tag = NullToValue(rows(0)(""), "")
                    Else
                        dtp.Value = GetDate(rows(0)(""))
                        dtp.Tag = NullToValue(rows(0)(""), "")
                        dtp.Checked = True
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Restores a yes/no answer into a pair of radio buttons. A stored 1 checks the first
    ''' button and a stored 0 checks the second. Checking one button of a group in Windows Forms
    ''' unchecks the other. Any other value leaves both buttons as they were.
    ''' </summary>
    Private Sub dgv(ByVal lbl As Label, ByVal rbFirst As RadioButton, ByVal rbSecond As RadioButton)
        If Not dgg Is Nothing Then
            If Not dgg.Tables("T_FILL_RPT") Is Nothing Then
                Dim rows As DataRow() = dgg.Tables("T_FILL_RPT").Select("" & lbl.Tag & "")
                If rows.Length > 0 Then
                    If NullToValue(rows(0)(""), "") = 1 Then
                        rbFirst.Checked = True
                    ElseIf NullToValue(rows(0)(""), "") = 0 Then
                        rbSecond.Checked = True
                    End If
                    ' Only the first button receives the stored value in its Tag. It is set
                    ' even when the value was neither 1 nor 0.
                    rbFirst.Tag = NullToValue(rows(0)(""), "")
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Restores one check box. The lookup uses the key argument, not the label's Tag; the label
    ''' is passed but never read. A stored 1 checks the box and a stored 0 clears it. Any other
    ''' value leaves the box unchanged, but the value is still copied into its Tag.
    ''' </summary>
    Private Sub dgt(ByVal lbl As Label, ByVal chk As CheckBox, ByVal key As String)
        If Not dgg Is Nothing Then
            If Not dgg.Tables("T_FILL_RPT") Is Nothing Then
                Dim rows As DataRow() = dgg.Tables("T_FILL_RPT").Select("" & key & "")
                If rows.Length > 0 Then
                    If NullToValue(rows(0)(""), "") = 1 Then
                        chk.Checked = True
                    ElseIf NullToValue(rows(0)(""), "") = 0 Then
                        chk.Checked = False
                    End If
                    chk.Tag = NullToValue(rows(0)(""), "")
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Restores a combo from a stored numeric code. The code is converted with CInt and passed
    ''' to the one-argument dgt to get the display text. The raw value is kept in the combo's
    ''' Tag.
    ''' </summary>
    Private Sub dgu(ByVal lbl As Label, ByVal cmb As WebCombo)
        If Not dgg Is Nothing Then
            If Not dgg.Tables("T_FILL_RPT") Is Nothing Then
                Dim rows As DataRow() = dgg.Tables("T_FILL_RPT").Select("" & lbl.Tag & "")
                If rows.Length > 0 Then
                    ' CInt needs a value that converts to an integer. A stored value that is
                    ' empty or not numeric raises an exception here, and that aborts the rest
                    ' of the restore sequence.
                    cmb.Text = dgt(CInt(NullToValue(rows(0)(""), "")))
                    cmb.Tag = NullToValue(rows(0)(""), "")
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same as the combo overload of dgu, except the display text comes from dgw, which
    ''' searches dgm. Example: a stored value of 3 becomes CInt 3, dgw(3) returns the matching
    ''' lookup text, and 3 is kept in Tag.
    ''' </summary>
    Private Sub dgv(ByVal lbl As Label, ByVal cmb As WebCombo)
        If Not dgg Is Nothing Then
            If Not dgg.Tables("T_FILL_RPT") Is Nothing Then
                Dim rows As DataRow() = dgg.Tables("T_FILL_RPT").Select("" & lbl.Tag & "")
                If rows.Length > 0 Then
                    ' If dgw finds no match, it returns an empty string, so the combo's text
                    ' is cleared rather than left at its previous value.
                    cmb.Text = dgw(CInt(NullToValue(rows(0)(""), "")))
                    cmb.Tag = NullToValue(rows(0)(""), "")
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Turns a numeric code into display text using the dgm lookup. The result is an empty
    ''' string when dgm is Nothing, when its table is missing, or when no row matches the code.
    ''' </summary>
    Private Function dgw(ByVal code As Integer) As String
        Dim result As String = ""
        If Not dgm Is Nothing AndAlso Not dgm.Tables("") Is Nothing Then
            ' The filter is built by appending the code to a fixed text, so every integer code
            ' produces a valid filter string.
            Dim rows As DataRow() = dgm.Tables("").Select("" & code)
            If rows.Length > 0 Then
                ' When several rows match, the first one is used. NullToString converts its
                ' value to the returned text.
                result = NullToString(rows(0)(""))
            End If
        End If
        Return result
    End Function
End Class
