Imports BL = W23ACBLL.ClsShareHoldingBLL
Imports UT = Brasatia.Web.WebUtil23AC.ClsUtils23AC
Imports WC = WebControl
Imports WebUtil = WebUtilCs.Brasatia002


Partial Public Class Frm_ShareHolding
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Runs on every TextChanged of its box, so typing 250 recalculates three times, for 2, 25 and
    ''' 250. The total box therefore follows the figure keystroke by keystroke, not only when the
    ''' user leaves the box.
    ''' </summary>
    Private Sub Calculate_JumlahTanah(sender As System.Object, e As System.EventArgs) Handles __n67399f7b7b578ddfb367d6e7.TextChanged

        ' Rebuilds the whole total from all fourteen boxes rather than adjusting it by the change,
        ' so the result never depends on earlier values or on which box fired. Val reads each Text
        ' from the left and stops at the first character it cannot parse, so a blank box counts as
        ' 0 and "12abc" counts as 12. The Double sum is turned back into text: 100 and 250 with
        ' the rest blank gives "350".
        __nb94f82274fe77dff278988a9.Text = CType(Val(__n2f0fd1e89b8de1d57292742e.Text) + Val(__n49958ca2e72a5dc877c0fa9f.Text) +
                                               Val(__n86cf384458ee22739ac999ee.Text) + Val(__nace2f803026668b66bf08686.Text) +
                                               Val(__n662bb6846ad57116d123d130.Text) + Val(__nba2aef4e8af127c8f0356848.Text) +
                                               Val(__n67399f7b7b578ddfb367d6e7.Text) + Val(__n131cb2a662cfa434ccfd981f.Text) +
                                               Val(__n83cc0c779806c41457a9e876.Text) + Val(__n1b660866f12d0bbf96a8dbde.Text) +
                                               Val(__n44602a999abbebedf7de0ae1.Text) + Val(__nca48add3f02da5be26aadd79.Text) +
                                               Val(__n119ff5c74427f49a44cb3fac.Text) + Val(__n9a3fbafcc66820020707730a.Text), String)

    End Sub

    ''' <summary>
    ''' Uses the same formula as the handler above, wired to a different box of the same group. A
    ''' change to this sum must be made in all six copies, or the total will differ depending on
    ''' which box was edited last.
    ''' </summary>
    Private Sub Calculate_JumlahTanah2(sender As System.Object, e As System.EventArgs) Handles __n131cb2a662cfa434ccfd981f.TextChanged

        ' sender and e are not read. The result comes only from the current text of the fourteen
        ' boxes, so it matches what any of the sibling handlers would write.
        __nb94f82274fe77dff278988a9.Text = CType(Val(__n2f0fd1e89b8de1d57292742e.Text) + Val(__n49958ca2e72a5dc877c0fa9f.Text) +
                                               Val(__n86cf384458ee22739ac999ee.Text) + Val(__nace2f803026668b66bf08686.Text) +
                                               Val(__n662bb6846ad57116d123d130.Text) + Val(__nba2aef4e8af127c8f0356848.Text) +
                                               Val(__n67399f7b7b578ddfb367d6e7.Text) + Val(__n131cb2a662cfa434ccfd981f.Text) +
                                               Val(__n83cc0c779806c41457a9e876.Text) + Val(__n1b660866f12d0bbf96a8dbde.Text) +
                                               Val(__n44602a999abbebedf7de0ae1.Text) + Val(__nca48add3f02da5be26aadd79.Text) +
                                               Val(__n119ff5c74427f49a44cb3fac.Text) + Val(__n9a3fbafcc66820020707730a.Text), String)

    End Sub

    ''' <summary>
    ''' Another copy of the fourteen-box land total, triggered by a further input box of the group.
    ''' </summary>
    Private Sub Calculate_JumlahTanah3(sender As System.Object, e As System.EventArgs) Handles __n83cc0c779806c41457a9e876.TextChanged

        ' Val treats the period as the decimal point whatever the machine's regional settings, so
        ' 10.5 and 2.25 with the rest blank sum to 12.75.
        __nb94f82274fe77dff278988a9.Text = CType(Val(__n2f0fd1e89b8de1d57292742e.Text) + Val(__n49958ca2e72a5dc877c0fa9f.Text) +
                                               Val(__n86cf384458ee22739ac999ee.Text) + Val(__nace2f803026668b66bf08686.Text) +
                                               Val(__n662bb6846ad57116d123d130.Text) + Val(__nba2aef4e8af127c8f0356848.Text) +
                                               Val(__n67399f7b7b578ddfb367d6e7.Text) + Val(__n131cb2a662cfa434ccfd981f.Text) +
                                               Val(__n83cc0c779806c41457a9e876.Text) + Val(__n1b660866f12d0bbf96a8dbde.Text) +
                                               Val(__n44602a999abbebedf7de0ae1.Text) + Val(__nca48add3f02da5be26aadd79.Text) +
                                               Val(__n119ff5c74427f49a44cb3fac.Text) + Val(__n9a3fbafcc66820020707730a.Text), String)

    End Sub

    ''' <summary>
    ''' Identical recalculation for one more input of the fourteen-box group.
    ''' </summary>
    Private Sub Calculate_JumlahTanah4(sender As System.Object, e As System.EventArgs) Handles __n1b660866f12d0bbf96a8dbde.TextChanged

        __nb94f82274fe77dff278988a9.Text = CType(Val(__n2f0fd1e89b8de1d57292742e.Text) + Val(__n49958ca2e72a5dc877c0fa9f.Text) +
                                               Val(__n86cf384458ee22739ac999ee.Text) + Val(__nace2f803026668b66bf08686.Text) +
                                               Val(__n662bb6846ad57116d123d130.Text) + Val(__nba2aef4e8af127c8f0356848.Text) +
                                               Val(__n67399f7b7b578ddfb367d6e7.Text) + Val(__n131cb2a662cfa434ccfd981f.Text) +
                                               Val(__n83cc0c779806c41457a9e876.Text) + Val(__n1b660866f12d0bbf96a8dbde.Text) +
                                               Val(__n44602a999abbebedf7de0ae1.Text) + Val(__nca48add3f02da5be26aadd79.Text) +
                                               Val(__n119ff5c74427f49a44cb3fac.Text) + Val(__n9a3fbafcc66820020707730a.Text), String)

    End Sub

    ''' <summary>
    ''' Identical recalculation for one more input of the fourteen-box group.
    ''' </summary>
    Private Sub Calculate_JumlahTanah5(sender As System.Object, e As System.EventArgs) Handles __n44602a999abbebedf7de0ae1.TextChanged

        __nb94f82274fe77dff278988a9.Text = CType(Val(__n2f0fd1e89b8de1d57292742e.Text) + Val(__n49958ca2e72a5dc877c0fa9f.Text) +
                                               Val(__n86cf384458ee22739ac999ee.Text) + Val(__nace2f803026668b66bf08686.Text) +
                                               Val(__n662bb6846ad57116d123d130.Text) + Val(__nba2aef4e8af127c8f0356848.Text) +
                                               Val(__n67399f7b7b578ddfb367d6e7.Text) + Val(__n131cb2a662cfa434ccfd981f.Text) +
                                               Val(__n83cc0c779806c41457a9e876.Text) + Val(__n1b660866f12d0bbf96a8dbde.Text) +
                                               Val(__n44602a999abbebedf7de0ae1.Text) + Val(__nca48add3f02da5be26aadd79.Text) +
                                               Val(__n119ff5c74427f49a44cb3fac.Text) + Val(__n9a3fbafcc66820020707730a.Text), String)

    End Sub

    ''' <summary>
    ''' Last of the six handlers that share the fourteen-box formula; each writes the same result
    ''' box. It also watches the last two addends.
    ''' </summary>
    Private Sub Calculate_JumlahTanah6(sender As System.Object, e As System.EventArgs) Handles __nca48add3f02da5be26aadd79.TextChanged, __n119ff5c74427f49a44cb3fac.TextChanged, __n9a3fbafcc66820020707730a.TextChanged

        __nb94f82274fe77dff278988a9.Text = CType(Val(__n2f0fd1e89b8de1d57292742e.Text) + Val(__n49958ca2e72a5dc877c0fa9f.Text) +
                                               Val(__n86cf384458ee22739ac999ee.Text) + Val(__nace2f803026668b66bf08686.Text) +
                                               Val(__n662bb6846ad57116d123d130.Text) + Val(__nba2aef4e8af127c8f0356848.Text) +
                                               Val(__n67399f7b7b578ddfb367d6e7.Text) + Val(__n131cb2a662cfa434ccfd981f.Text) +
                                               Val(__n83cc0c779806c41457a9e876.Text) + Val(__n1b660866f12d0bbf96a8dbde.Text) +
                                               Val(__n44602a999abbebedf7de0ae1.Text) + Val(__nca48add3f02da5be26aadd79.Text) +
                                               Val(__n119ff5c74427f49a44cb3fac.Text) + Val(__n9a3fbafcc66820020707730a.Text), String)

    End Sub


    ''' <summary>
    ''' This handler and the next two keep one result box equal to the first input plus the second
    ''' minus the third. The result is recalculated whenever any of the three inputs changes, so
    ''' edits can happen in any order.
    ''' </summary>
    Private Sub Calculate_ContSpec(sender As System.Object, e As System.EventArgs) Handles __ncc3b39181a7b3677e834cc35.TextChanged

        ' Worked example: 500 and 200 with 150 in the third box gives "550". If the third figure
        ' exceeds the other two, the result goes negative: 100, blank, 300 gives "-200".
        __n9fb9d223021739797a567e44.Text = CType(Val(__ncc3b39181a7b3677e834cc35.Text) + Val(__nd10c8375d0a88efd1bb0fa1a.Text) - Val(__n6c166939bbd94a6b63f83d11.Text), String)

    End Sub

    ''' <summary>
    ''' Same first-plus-second-minus-third formula, fired by the second input of the trio.
    ''' </summary>
    Private Sub Calculate_ContSpec2(sender As System.Object, e As System.EventArgs) Handles __nd10c8375d0a88efd1bb0fa1a.TextChanged

        __n9fb9d223021739797a567e44.Text = CType(Val(__ncc3b39181a7b3677e834cc35.Text) + Val(__nd10c8375d0a88efd1bb0fa1a.Text) - Val(__n6c166939bbd94a6b63f83d11.Text), String)

    End Sub

    ''' <summary>
    ''' Same formula, fired by the subtracted input, so lowering that figure raises the result.
    ''' </summary>
    Private Sub Calculate_ContSpec3(sender As System.Object, e As System.EventArgs) Handles __n6c166939bbd94a6b63f83d11.TextChanged

        __n9fb9d223021739797a567e44.Text = CType(Val(__ncc3b39181a7b3677e834cc35.Text) + Val(__nd10c8375d0a88efd1bb0fa1a.Text) - Val(__n6c166939bbd94a6b63f83d11.Text), String)

    End Sub

    ''' <summary>
    ''' Applies the first-plus-second-minus-third rule to another trio of inputs and its own result
    ''' box. The three handlers of this trio again share one formula.
    ''' </summary>
    Private Sub Calculate_SelfDev(sender As System.Object, e As System.EventArgs) Handles __n6cd1a1a840a03e7e590161f9.TextChanged

        ' Example: 1000 plus 250 less 400 gives "850". A blank subtracted box counts as 0, leaving
        ' the plain sum of the first two.
        __nfbc5bc32805d29f815000497.Text = CType(Val(__n6cd1a1a840a03e7e590161f9.Text) + Val(__n7991e5727f4e5f4d6d8e679e.Text) - Val(__nd41ab920863795a707bd1797.Text), String)

    End Sub

    ''' <summary>
    ''' Recalculates the same trio when its second input changes.
    ''' </summary>
    Private Sub Calculate_SelfDev2(sender As System.Object, e As System.EventArgs) Handles __n7991e5727f4e5f4d6d8e679e.TextChanged

        __nfbc5bc32805d29f815000497.Text = CType(Val(__n6cd1a1a840a03e7e590161f9.Text) + Val(__n7991e5727f4e5f4d6d8e679e.Text) - Val(__nd41ab920863795a707bd1797.Text), String)

    End Sub

    ''' <summary>
    ''' Recalculates the same trio when the subtracted input changes.
    ''' </summary>
    Private Sub Calculate_SelfDev3(sender As System.Object, e As System.EventArgs) Handles __nd41ab920863795a707bd1797.TextChanged

        __nfbc5bc32805d29f815000497.Text = CType(Val(__n6cd1a1a840a03e7e590161f9.Text) + Val(__n7991e5727f4e5f4d6d8e679e.Text) - Val(__nd41ab920863795a707bd1797.Text), String)

    End Sub


    ''' <summary>
    ''' Third trio using the first-plus-second-minus-third rule, with its own result box.
    ''' </summary>
    Private Sub Calculate_OtherSub(sender As System.Object, e As System.EventArgs) Handles __n678feb3f747a2d2f550e9442.TextChanged

        ' Writing the result box raises that box's own TextChanged. None of the handlers here
        ' listen to a result box, so the update does not cascade into further recalculation.
        __n67df21b268fabeed13b2f2e4.Text = CType(Val(__n678feb3f747a2d2f550e9442.Text) + Val(__n4a35ad75f928b2364bae7003.Text) - Val(__n2fa1b377bf67309f65e5e7bc.Text), String)

    End Sub

    ''' <summary>
    ''' Recalculates the third trio when its second input changes.
    ''' </summary>
    Private Sub Calculate_OtherSub2(sender As System.Object, e As System.EventArgs) Handles __n4a35ad75f928b2364bae7003.TextChanged

        __n67df21b268fabeed13b2f2e4.Text = CType(Val(__n678feb3f747a2d2f550e9442.Text) + Val(__n4a35ad75f928b2364bae7003.Text) - Val(__n2fa1b377bf67309f65e5e7bc.Text), String)

    End Sub

    ''' <summary>
    ''' Recalculates the third trio when the subtracted input changes.
    ''' </summary>
    Private Sub Calculate_OtherSub3(sender As System.Object, e As System.EventArgs) Handles __n2fa1b377bf67309f65e5e7bc.TextChanged

        __n67df21b268fabeed13b2f2e4.Text = CType(Val(__n678feb3f747a2d2f550e9442.Text) + Val(__n4a35ad75f928b2364bae7003.Text) - Val(__n2fa1b377bf67309f65e5e7bc.Text), String)

    End Sub


    ''' <summary>
    ''' Starts the two-figure groups, where a result box is the sum of the box in the Handles clause
    ''' and one partner box. Example: 1200 and a blank partner gives "1200".
    ''' </summary>
    Private Sub Calculate_PdkFasiDanBazarSub(sender As System.Object, e As System.EventArgs) Handles __n8553b42f632bfb7fa1f436ce.TextChanged

        ' The partner's value is read as it stands when this box changes. Both Val results are
        ' Doubles, so whole numbers show without a decimal part, e.g. "1200" rather than "1200.0".
        __ne3e334b9572c1ffaa6f92aee.Text = CType(Val(__n8553b42f632bfb7fa1f436ce.Text) + Val(__n01570302732b5458e82bf2b3.Text), String)

    End Sub

    ''' <summary>
    ''' Another two-figure sum with its own input pair and result box.
    ''' </summary>
    Private Sub Calculate_JumBdgnYgDisewaDanBayarSewaTahunSemasaSub(sender As System.Object, e As System.EventArgs) Handles __nab2491c3b754d3ba49e93fb0.TextChanged

        ' Example: 3000 and 600 gives "3600"; a partner holding only text with no leading digits
        ' counts as 0.
        __nebf16fe7c400f116de46b932.Text = CType(Val(__nab2491c3b754d3ba49e93fb0.Text) + Val(__nbe626255b985e345f5d5e023.Text), String)

    End Sub

    ''' <summary>
    ''' Two-figure sum for a further pair of inputs.
    ''' </summary>
    Private Sub Calculate_JumBdgnKediamanSesuaiDgGaji(sender As System.Object, e As System.EventArgs) Handles __nd8f7d74ec3a8f99d48818dd8.TextChanged

        __n94b6d7efebcc0a9b91c8b7d4.Text = CType(Val(__nd8f7d74ec3a8f99d48818dd8.Text) + Val(__n71e44ad13a62c1ea8c843189.Text), String)

    End Sub

    ''' <summary>
    ''' Two-figure sum for a further pair of inputs.
    ''' </summary>
    Private Sub Calculate_JumPdkFasiPeribadiSendiri(sender As System.Object, e As System.EventArgs) Handles __ne16f1596201850fd4a63680b.TextChanged

        __n864eaceabbeec03b16ec5ee4.Text = CType(Val(__ne16f1596201850fd4a63680b.Text) + Val(__n59de9659aa68ef0274f5b310.Text), String)

    End Sub

    ''' <summary>
    ''' Two-figure sum for a further pair of inputs.
    ''' </summary>
    Private Sub Calculate_JumPdkFasiPegawai(sender As System.Object, e As System.EventArgs) Handles __n57bfd1cb0adda3d94315053f.TextChanged

        __n373f49926f195fbfd091394b.Text = CType(Val(__n57bfd1cb0adda3d94315053f.Text) + Val(__n1e2eadba7fb98449151906ce.Text), String)

    End Sub

    ''' <summary>
    ''' Two-figure sum for the last pair of this kind.
    ''' </summary>
    Private Sub Calculate_JumAlatan(sender As System.Object, e As System.EventArgs) Handles __n08914aef826f83b4857f8943.TextChanged

        __n3e60aa79a49adc360cb6fd1b.Text = CType(Val(__n08914aef826f83b4857f8943.Text) + Val(__n128989930f03905ed4506023.Text), String)

    End Sub

    ''' <summary>
    ''' Starts the five-figure groups, where one result box holds the sum of five inputs. The
    ''' Calculate_JumHarta handlers below also write this same result box with the identical
    ''' formula.
    ''' </summary>
    Private Sub Calculate_JumNilaiHartanahSub(sender As System.Object, e As System.EventArgs) Handles __nde02a9e3b3e97b411fae5869.TextChanged

        ' Example: 1000, 2000, blank, 500 and 250 gives "3750". Each input is parsed
        ' independently, so one unreadable box lowers the total only by its own share.
        __n6d7b54f0ec7443b5090dc85a.Text = CType(Val(__nde02a9e3b3e97b411fae5869.Text) + Val(__nc745bff5807b8395268c224c.Text) + Val(__nc04b5bb1a5b2eb3e9cd48054.Text) + Val(__n29562390b2d654a415390612.Text) + Val(__n6f8fa5feb9d88713c8bae7c3.Text), String)

    End Sub

    ''' <summary>
    ''' Five-figure sum for a separate group, with its own inputs and result box.
    ''' </summary>
    Private Sub Calculate_JumLiabSub(sender As System.Object, e As System.EventArgs) Handles __ne049042885f55a69bb497828.TextChanged

        ' A negative figure such as "-200" is parsed by Val with its sign and reduces the total.
        __n817a8eb3e78d86de4f46ae08.Text = CType(Val(__ne049042885f55a69bb497828.Text) + Val(__n216aad30ea7f64d1050f8268.Text) + Val(__nd7b7af63870551553faf46d2.Text) + Val(__nd8f68e8a6cc3911d489ff301.Text) + Val(__n0473cd25797cf73bdd04c61a.Text), String)

    End Sub

    ''' <summary>
    ''' Five-figure sum for a separate group, with its own inputs and result box.
    ''' </summary>
    Private Sub Calculate_JumAdakOrgLainDimanaAnakBiologit44Sub(sender As System.Object, e As System.EventArgs) Handles __n7eb70257593da06f682a3ddd.TextChanged

        __ne8822f532ae9349b2b5743c4.Text = CType(Val(__n7eb70257593da06f682a3ddd.Text) + Val(__n51b05cecae8a29507731d305.Text) + Val(__ne0c06eba2f471b2fd8b6b4c8.Text) + Val(__nd5ed949ae07bd0a886af07b6.Text) + Val(__n4fa6a745891da8c465f62189.Text), String)

    End Sub

    ''' <summary>
    ''' Five-figure sum for a separate group, with its own inputs and result box.
    ''' </summary>
    Private Sub Calculate_Tgg3(sender As System.Object, e As System.EventArgs) Handles __n376c8353f8b69e84c3a7f00e.TextChanged

        __n73907589101a7e8ab83178e7.Text = CType(Val(__n376c8353f8b69e84c3a7f00e.Text) + Val(__nb80d00ff2021d295c1d7ac48.Text) + Val(__n34a6d9e79e0e668b4d0283fa.Text) + Val(__nea46a36dd6711d4b9757a4a3.Text) + Val(__nc1d6126f82e0c9693fa673c4.Text), String)

    End Sub

    ''' <summary>
    ''' Five-figure sum for a separate group, with its own inputs and result box.
    ''' </summary>
    Private Sub Calculate_Kenderaan(sender As System.Object, e As System.EventArgs) Handles __nf36a1756634f1e6665ec124d.TextChanged

        __n31609426297325bdb28c86ab.Text = CType(Val(__nf36a1756634f1e6665ec124d.Text) + Val(__n170f7f9197ab92fa15a0a1ab.Text) + Val(__nc2af9027bdd4ca217729bb92.Text) + Val(__nf14d0b72b8bd9edd441c881b.Text) + Val(__n7d773ae93d86b415303e01dd.Text), String)

    End Sub

    ''' <summary>
    ''' Five-figure sum for a separate group, with its own inputs and result box.
    ''' </summary>
    Private Sub Calculate_JumBdkPeribadi(sender As System.Object, e As System.EventArgs) Handles __n75a11da44c802486bc6f6564.TextChanged

        __n13e645db6ab5483ac7a1529f.Text = CType(Val(__n75a11da44c802486bc6f6564.Text) + Val(__n323b730f87b4e7cc0948351a.Text) + Val(__ne492ba2583428d98c712a540.Text) + Val(__nc34a0b4e6f1297c63e046fcd.Text) + Val(__n372e4987009545e435e6f1e8.Text), String)

    End Sub

    ''' <summary>
    ''' Shares its result box and formula with Calculate_JumNilaiHartanahSub. Each handler re-reads
    ''' all five boxes, so whichever fires last leaves the same total.
    ''' </summary>
    Private Sub Calculate_JumHarta(sender As System.Object, e As System.EventArgs) Handles __nc745bff5807b8395268c224c.TextChanged

        ' Example: changing this box from 2000 to 2500 while the others hold 1000, blank, 500 and
        ' 250 moves the total from "3750" to "4250".
        __n6d7b54f0ec7443b5090dc85a.Text = CType(Val(__nde02a9e3b3e97b411fae5869.Text) + Val(__nc745bff5807b8395268c224c.Text) + Val(__nc04b5bb1a5b2eb3e9cd48054.Text) + Val(__n29562390b2d654a415390612.Text) + Val(__n6f8fa5feb9d88713c8bae7c3.Text), String)

    End Sub

    ''' <summary>
    ''' Recalculates the shared five-box total when another of its inputs changes.
    ''' </summary>
    Private Sub Calculate_JumHarta2(sender As System.Object, e As System.EventArgs) Handles __nc04b5bb1a5b2eb3e9cd48054.TextChanged

        __n6d7b54f0ec7443b5090dc85a.Text = CType(Val(__nde02a9e3b3e97b411fae5869.Text) + Val(__nc745bff5807b8395268c224c.Text) + Val(__nc04b5bb1a5b2eb3e9cd48054.Text) + Val(__n29562390b2d654a415390612.Text) + Val(__n6f8fa5feb9d88713c8bae7c3.Text), String)

    End Sub

    ''' <summary>
    ''' Recalculates the shared five-box total when another of its inputs changes.
    ''' </summary>
    Private Sub Calculate_JumHarta3(sender As System.Object, e As System.EventArgs) Handles __n29562390b2d654a415390612.TextChanged

        ' Because the total is recomputed from scratch, clearing this box simply drops its share:
        ' 1000, 2500, blank, blank and 250 gives "3750".
        __n6d7b54f0ec7443b5090dc85a.Text = CType(Val(__nde02a9e3b3e97b411fae5869.Text) + Val(__nc745bff5807b8395268c224c.Text) + Val(__nc04b5bb1a5b2eb3e9cd48054.Text) + Val(__n29562390b2d654a415390612.Text) + Val(__n6f8fa5feb9d88713c8bae7c3.Text), String)

    End Sub

End Class
