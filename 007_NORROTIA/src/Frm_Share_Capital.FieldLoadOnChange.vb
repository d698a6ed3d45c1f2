Imports W23ACEntity.A.k
Imports W23ACBLL.A
Imports System.Data.SqlClient
Imports Brasatia.Web.WebUtil23AC
Imports WebWinFormsUI.Docking
Imports Importer_Exporter

Partial Public Class Frm_Share_Capital
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Runs on every text change of the watched control and, once the data is loaded, passes each
    ''' share-capital text box to one of two helpers along with a key made by joining a row
    ''' control's Tag to a column control's Tag. aaql() picks the helper: if it returns True every
    ''' pair goes to fsn, otherwise every pair goes to fsq, and the calls run one after another in
    ''' written order. Both branches walk a grid of row tags crossed with up to four column tags,
    ''' but the two lists differ, so adding or re-keying a box in one branch means checking the
    ''' other. Every row and column control must have a non-Nothing Tag; otherwise Tag.ToString
    ''' throws NullReferenceException partway through, after some pairs have already been handled.
    ''' </summary>
    Private Sub ftg() Handles __n9652595f37edd08c51dfa265.TextChanged

        ' Exits before touching any data when fsj has not been set yet. A text change fired by
        ' code during form setup can run this handler that early. This check must come before the
        ' next one, because the next one dereferences fsj.
        If fsj Is Nothing Then Exit Sub
        ' Also exits when the table looked up through sj(408567) is absent. Neither helper is ever
        ' called unless fsj exists and that table is present.
        If fsj.Tables(sj(408567)) Is Nothing Then Exit Sub

        ' aaql() is read once per run, so its value at this moment decides the direction for every
        ' pair below. A change to what it returns takes effect only on the next TextChanged.
        If aaql() Then

            ' Keys are plain joins with no separator: row tag "R1" and column tag "C2" give
            ' "R1C2". Tags "R1" + "2C" and "R12" + "C" both give "R12C", so tags must be chosen so
            ' that joined keys never collide. In this branch these first three boxes are keyed
            ' under __nba2aef4e8af127c8f0356848's row. The Else branch pairs the same three boxes
            ' with __nf038decc242e73ab95e6a7bc's row instead.
            fsn(__nba2aef4e8af127c8f0356848.Tag.ToString & __n4e399d0536e9eb556ea05e7c.Tag.ToString, __n0d8956e2d0bb1d75564b4539)
            fsn(__nba2aef4e8af127c8f0356848.Tag.ToString & __na37473f76d4814e67eb34285.Tag.ToString, __nca6c6588fa01171b20074034)
            fsn(__nba2aef4e8af127c8f0356848.Tag.ToString & __naf6e7a8f6997348343d9e0e7.Tag.ToString, __nce43ee4403938454977cd110)

            ' The main grid starts here: sixteen row controls, each joined with
            ' __n4e399d0536e9eb556ea05e7c's column tag and paired with its own box. The same
            ' sixteen rows repeat, in the same order, for each of the next three column tags.
            fsn(__n75046585de3d1d05fdf793a3.Tag.ToString & __n4e399d0536e9eb556ea05e7c.Tag.ToString, __n8d5e7ecfce08e1f05caf21a2)
            fsn(__na8e774a529ecac8cd402f402.Tag.ToString & __n4e399d0536e9eb556ea05e7c.Tag.ToString, __ncf13d96a83a46484f881f389)
            fsn(__n0b2971bb3cda0c3dbef0deb1.Tag.ToString & __n4e399d0536e9eb556ea05e7c.Tag.ToString, __n1b660866f12d0bbf96a8dbde)
            fsn(__n1d2e36c0b4cdd850e7b387b3.Tag.ToString & __n4e399d0536e9eb556ea05e7c.Tag.ToString, __ned84881810218c8698a054fd)
            fsn(__n7f5465b4bea12e7c94f8ff2e.Tag.ToString & __n4e399d0536e9eb556ea05e7c.Tag.ToString, __n167fa3bd837a7c1db48f1fdd)
            fsn(__nabaf3907d9d8ae0f0abff3e5.Tag.ToString & __n4e399d0536e9eb556ea05e7c.Tag.ToString, __n9429193a40303966886d9f1d)
            fsn(__n678feb3f747a2d2f550e9442.Tag.ToString & __n4e399d0536e9eb556ea05e7c.Tag.ToString, __na5d1bfc41f7c667e3904d7c6)
            fsn(__n4c989e7b0bdd8d9c81d6e18d.Tag.ToString & __n4e399d0536e9eb556ea05e7c.Tag.ToString, __ne4c4dc8820db4972223043f6)
            fsn(__n49958ca2e72a5dc877c0fa9f.Tag.ToString & __n4e399d0536e9eb556ea05e7c.Tag.ToString, __n47f844a39ac23142445523cb)
            fsn(__n27e585329a694b76ebd58676.Tag.ToString & __n4e399d0536e9eb556ea05e7c.Tag.ToString, __n7a4f21b2c6b9c69afb76b227)
            fsn(__n7ca19a2994e0f667ba5e504e.Tag.ToString & __n4e399d0536e9eb556ea05e7c.Tag.ToString, __nbe6554d953b60391e44550af)
            ' Unlike its neighbours, this key is the row tag alone with no column tag appended. If
            ' that bare tag ever equalled some other row-plus-column join, the two keys would be
            ' indistinguishable.
            fsn(__n7ca19a2994e0f667ba5e504e.Tag.ToString, __n0ce3940bebf2b22a5d2108ec)
            ' __n44602a999abbebedf7de0ae1's boxes in all four columns are passed again further
            ' down under __n2d37035d29adb13da1bc43a5's row. Changing one of these boxes therefore
            ' affects two keys.
            fsn(__n44602a999abbebedf7de0ae1.Tag.ToString & __n4e399d0536e9eb556ea05e7c.Tag.ToString, __nfd43c46a32827174ded67c66)
            fsn(__nfbc5bc32805d29f815000497.Tag.ToString & __n4e399d0536e9eb556ea05e7c.Tag.ToString, __n7991e5727f4e5f4d6d8e679e)
            fsn(__na7c8b8d447cd4c99415c906a.Tag.ToString & __n4e399d0536e9eb556ea05e7c.Tag.ToString, __n97593e9d571686f39790eeee)
            fsn(__nc3cc23dd4a7202e19f344b6a.Tag.ToString & __n4e399d0536e9eb556ea05e7c.Tag.ToString, __n330f727f4b59150983aa6292)
            fsn(__n9eefa461c6e7babd740914c9.Tag.ToString & __n4e399d0536e9eb556ea05e7c.Tag.ToString, __n5ea6d85d0fbe5fe428c0ac09)
            ' A second row-tag-only key, this time for __n9eefa461c6e7babd740914c9's row. It is
            ' built the same way as the earlier bare key, and the same collision rule applies.
            fsn(__n9eefa461c6e7babd740914c9.Tag.ToString, __nffd2b38b328fe2e10d03587f)
            ' Second column: the same sixteen rows in the same order, now joined with
            ' __na37473f76d4814e67eb34285's tag. Each key gets its own box, except where a later
            ' row reuses one.
            fsn(__n75046585de3d1d05fdf793a3.Tag.ToString & __na37473f76d4814e67eb34285.Tag.ToString, __n97eafe52c20479ce5d2e4479)
            fsn(__na8e774a529ecac8cd402f402.Tag.ToString & __na37473f76d4814e67eb34285.Tag.ToString, __n9b0d9ea2b13953454052944b)
            fsn(__n0b2971bb3cda0c3dbef0deb1.Tag.ToString & __na37473f76d4814e67eb34285.Tag.ToString, __n218dce40be32f613cff79013)
            fsn(__n1d2e36c0b4cdd850e7b387b3.Tag.ToString & __na37473f76d4814e67eb34285.Tag.ToString, __n9385514d971afeefb74d9e1a)
            fsn(__n7f5465b4bea12e7c94f8ff2e.Tag.ToString & __na37473f76d4814e67eb34285.Tag.ToString, __n2ecc640698d4b261e06ed01d)
            fsn(__nabaf3907d9d8ae0f0abff3e5.Tag.ToString & __na37473f76d4814e67eb34285.Tag.ToString, __nd41ab920863795a707bd1797)
            fsn(__n678feb3f747a2d2f550e9442.Tag.ToString & __na37473f76d4814e67eb34285.Tag.ToString, __n91f2c23bfd965fd6fbf8c7b3)
            fsn(__n4c989e7b0bdd8d9c81d6e18d.Tag.ToString & __na37473f76d4814e67eb34285.Tag.ToString, __nce175b867a1e88f9a5799858)
            fsn(__n49958ca2e72a5dc877c0fa9f.Tag.ToString & __na37473f76d4814e67eb34285.Tag.ToString, __n047da525b8931691a621d885)
            fsn(__n27e585329a694b76ebd58676.Tag.ToString & __na37473f76d4814e67eb34285.Tag.ToString, __n37bb3b15f28a17babc239305)
            fsn(__n7ca19a2994e0f667ba5e504e.Tag.ToString & __na37473f76d4814e67eb34285.Tag.ToString, __n2fa1b377bf67309f65e5e7bc)
            fsn(__n44602a999abbebedf7de0ae1.Tag.ToString & __na37473f76d4814e67eb34285.Tag.ToString, __n5afca95c7d5190420fa373fe)
            fsn(__nfbc5bc32805d29f815000497.Tag.ToString & __na37473f76d4814e67eb34285.Tag.ToString, __n6c166939bbd94a6b63f83d11)
            fsn(__na7c8b8d447cd4c99415c906a.Tag.ToString & __na37473f76d4814e67eb34285.Tag.ToString, __n67df21b268fabeed13b2f2e4)
            fsn(__nc3cc23dd4a7202e19f344b6a.Tag.ToString & __na37473f76d4814e67eb34285.Tag.ToString, __n9c85ae29c8bdc4831e0bebe9)
            fsn(__n9eefa461c6e7babd740914c9.Tag.ToString & __na37473f76d4814e67eb34285.Tag.ToString, __nab34c342b3b99152861b162b)
            ' Third column: the sixteen rows again, joined with __naf6e7a8f6997348343d9e0e7's tag.
            ' No bare row-tag keys appear in this column or the next.
            fsn(__n75046585de3d1d05fdf793a3.Tag.ToString & __naf6e7a8f6997348343d9e0e7.Tag.ToString, __n3c71c1a61228bd976f7a3e0f)
            fsn(__na8e774a529ecac8cd402f402.Tag.ToString & __naf6e7a8f6997348343d9e0e7.Tag.ToString, __n131cb2a662cfa434ccfd981f)
            fsn(__n0b2971bb3cda0c3dbef0deb1.Tag.ToString & __naf6e7a8f6997348343d9e0e7.Tag.ToString, __n453c5964ad7110b8e05e51d3)
            fsn(__n1d2e36c0b4cdd850e7b387b3.Tag.ToString & __naf6e7a8f6997348343d9e0e7.Tag.ToString, __nc42522128b49193de8cd45d8)
            fsn(__n7f5465b4bea12e7c94f8ff2e.Tag.ToString & __naf6e7a8f6997348343d9e0e7.Tag.ToString, __n39d286a801db89a2f9790778)
            fsn(__nabaf3907d9d8ae0f0abff3e5.Tag.ToString & __naf6e7a8f6997348343d9e0e7.Tag.ToString, __nd388221116240aed3ee378a5)
            fsn(__n678feb3f747a2d2f550e9442.Tag.ToString & __naf6e7a8f6997348343d9e0e7.Tag.ToString, __naa885d1d2fc9879a4af1d726)
            fsn(__n4c989e7b0bdd8d9c81d6e18d.Tag.ToString & __naf6e7a8f6997348343d9e0e7.Tag.ToString, __n5ed9f33e4b004682e03bed14)
            fsn(__n49958ca2e72a5dc877c0fa9f.Tag.ToString & __naf6e7a8f6997348343d9e0e7.Tag.ToString, __n53bd9133146631a2a2a89188)
            fsn(__n27e585329a694b76ebd58676.Tag.ToString & __naf6e7a8f6997348343d9e0e7.Tag.ToString, __n83cc0c779806c41457a9e876)
            fsn(__n7ca19a2994e0f667ba5e504e.Tag.ToString & __naf6e7a8f6997348343d9e0e7.Tag.ToString, __n1d862ab0c2c6246bdfa5a7e5)
            fsn(__n44602a999abbebedf7de0ae1.Tag.ToString & __naf6e7a8f6997348343d9e0e7.Tag.ToString, __nee3747da99ef96634d147b4b)
            fsn(__nfbc5bc32805d29f815000497.Tag.ToString & __naf6e7a8f6997348343d9e0e7.Tag.ToString, __n9fb9d223021739797a567e44)
            fsn(__na7c8b8d447cd4c99415c906a.Tag.ToString & __naf6e7a8f6997348343d9e0e7.Tag.ToString, __n4a35ad75f928b2364bae7003)
            fsn(__nc3cc23dd4a7202e19f344b6a.Tag.ToString & __naf6e7a8f6997348343d9e0e7.Tag.ToString, __n60f36778672960a29dea1793)
            fsn(__n9eefa461c6e7babd740914c9.Tag.ToString & __naf6e7a8f6997348343d9e0e7.Tag.ToString, __n05565904fe65aa6c49626e54)
            ' Fourth column: the sixteen rows joined with __n48986d85f8c0a0601ef7c44a's tag. This
            ' finishes the 16 × 4 grid, plus the two bare keys.
            fsn(__n75046585de3d1d05fdf793a3.Tag.ToString & __n48986d85f8c0a0601ef7c44a.Tag.ToString, __n67399f7b7b578ddfb367d6e7)
            fsn(__na8e774a529ecac8cd402f402.Tag.ToString & __n48986d85f8c0a0601ef7c44a.Tag.ToString, __n2e02f7288d8ba05c1d03e7f5)
            fsn(__n0b2971bb3cda0c3dbef0deb1.Tag.ToString & __n48986d85f8c0a0601ef7c44a.Tag.ToString, __nf700d2c90e33a34b079f7004)
            fsn(__n1d2e36c0b4cdd850e7b387b3.Tag.ToString & __n48986d85f8c0a0601ef7c44a.Tag.ToString, __n86cf384458ee22739ac999ee)
            fsn(__n7f5465b4bea12e7c94f8ff2e.Tag.ToString & __n48986d85f8c0a0601ef7c44a.Tag.ToString, __nd10c8375d0a88efd1bb0fa1a)
            fsn(__nabaf3907d9d8ae0f0abff3e5.Tag.ToString & __n48986d85f8c0a0601ef7c44a.Tag.ToString, __ncde0a477c1bd5d1169068fae)
            fsn(__n678feb3f747a2d2f550e9442.Tag.ToString & __n48986d85f8c0a0601ef7c44a.Tag.ToString, __n92eba72bd612cf1d4846597b)
            fsn(__n4c989e7b0bdd8d9c81d6e18d.Tag.ToString & __n48986d85f8c0a0601ef7c44a.Tag.ToString, __n0dcf836e8c7001d0faf4a4b2)
            fsn(__n49958ca2e72a5dc877c0fa9f.Tag.ToString & __n48986d85f8c0a0601ef7c44a.Tag.ToString, __n7306c1520838bd3b312946c6)
            fsn(__n27e585329a694b76ebd58676.Tag.ToString & __n48986d85f8c0a0601ef7c44a.Tag.ToString, __nf67213595624d183689a4109)
            fsn(__n7ca19a2994e0f667ba5e504e.Tag.ToString & __n48986d85f8c0a0601ef7c44a.Tag.ToString, __n6cd1a1a840a03e7e590161f9)
            fsn(__n44602a999abbebedf7de0ae1.Tag.ToString & __n48986d85f8c0a0601ef7c44a.Tag.ToString, __nca48add3f02da5be26aadd79)
            fsn(__nfbc5bc32805d29f815000497.Tag.ToString & __n48986d85f8c0a0601ef7c44a.Tag.ToString, __ncc3b39181a7b3677e834cc35)
            fsn(__na7c8b8d447cd4c99415c906a.Tag.ToString & __n48986d85f8c0a0601ef7c44a.Tag.ToString, __nbc5959f43bc6e47175374b67)
            fsn(__nc3cc23dd4a7202e19f344b6a.Tag.ToString & __n48986d85f8c0a0601ef7c44a.Tag.ToString, __n65d0cdc55364cc2d9439ebcf)
            fsn(__n9eefa461c6e7babd740914c9.Tag.ToString & __n48986d85f8c0a0601ef7c44a.Tag.ToString, __n0c5490ca2f6d61c2d410e790)
            ' __n0cbe2530826620a35c083d1e's four keys reuse the four boxes already passed for
            ' __n75046585de3d1d05fdf793a3's row. Each of those boxes is handed over twice under
            ' two different keys. Because the calls run in order, whatever this second call does
            ' to a box happens after the first call for that box.
            fsn(__n0cbe2530826620a35c083d1e.Tag.ToString & __n4e399d0536e9eb556ea05e7c.Tag.ToString, __n8d5e7ecfce08e1f05caf21a2)
            fsn(__n0cbe2530826620a35c083d1e.Tag.ToString & __na37473f76d4814e67eb34285.Tag.ToString, __n97eafe52c20479ce5d2e4479)
            fsn(__n0cbe2530826620a35c083d1e.Tag.ToString & __naf6e7a8f6997348343d9e0e7.Tag.ToString, __n3c71c1a61228bd976f7a3e0f)
            fsn(__n0cbe2530826620a35c083d1e.Tag.ToString & __n48986d85f8c0a0601ef7c44a.Tag.ToString, __n67399f7b7b578ddfb367d6e7)

            ' Same pattern for __n2d37035d29adb13da1bc43a5's row: its four keys reuse the boxes
            ' already passed for __n44602a999abbebedf7de0ae1's row, one per column, so those boxes
            ' are also handled twice per run.
            fsn(__n2d37035d29adb13da1bc43a5.Tag.ToString & __n4e399d0536e9eb556ea05e7c.Tag.ToString, __nfd43c46a32827174ded67c66)
            fsn(__n2d37035d29adb13da1bc43a5.Tag.ToString & __na37473f76d4814e67eb34285.Tag.ToString, __n5afca95c7d5190420fa373fe)
            fsn(__n2d37035d29adb13da1bc43a5.Tag.ToString & __naf6e7a8f6997348343d9e0e7.Tag.ToString, __nee3747da99ef96634d147b4b)
            fsn(__n2d37035d29adb13da1bc43a5.Tag.ToString & __n48986d85f8c0a0601ef7c44a.Tag.ToString, __nca48add3f02da5be26aadd79)


            ' __nf038decc242e73ab95e6a7bc's row gets four boxes of its own here. This branch has
            ' no call pairing this row with any of the first three boxes. The fsq branch keys this
            ' row's first three columns to those boxes and has no fourth-column key for the row.
            fsn(__nf038decc242e73ab95e6a7bc.Tag.ToString & __n4e399d0536e9eb556ea05e7c.Tag.ToString, __nba3f41a0f9a89d07b7bfb26e)
            fsn(__nf038decc242e73ab95e6a7bc.Tag.ToString & __na37473f76d4814e67eb34285.Tag.ToString, __n556fc67dccaa745d4770d698)
            fsn(__nf038decc242e73ab95e6a7bc.Tag.ToString & __naf6e7a8f6997348343d9e0e7.Tag.ToString, __n742ef2bb209e9ea73760a276)
            fsn(__nf038decc242e73ab95e6a7bc.Tag.ToString & __n48986d85f8c0a0601ef7c44a.Tag.ToString, __nb0dc5c381a7c21a3fa9fdc2b)

        Else

            ' Else branch: pairs go to fsq instead of fsn. The branch opens with
            ' __nf038decc242e73ab95e6a7bc's row joined to the first column and paired with the box
            ' that fsn received under __nba2aef4e8af127c8f0356848's row.
            ' __nba2aef4e8af127c8f0356848's tag is not used anywhere in this branch.
            fsq(__nf038decc242e73ab95e6a7bc.Tag.ToString & __n4e399d0536e9eb556ea05e7c.Tag.ToString, __n0d8956e2d0bb1d75564b4539)

            ' Second and third columns of the same row, again paired with the boxes that the fsn
            ' branch keyed under the other row. These keys are built exactly as above, so the
            ' no-separator collision rule applies here too.
            fsq(__nf038decc242e73ab95e6a7bc.Tag.ToString & __na37473f76d4814e67eb34285.Tag.ToString, __nca6c6588fa01171b20074034)
            fsq(__nf038decc242e73ab95e6a7bc.Tag.ToString & __naf6e7a8f6997348343d9e0e7.Tag.ToString, __nce43ee4403938454977cd110)
            ' The sixteen-row grid follows in the same order and with the same box for each key as
            ' in the fsn branch. Keep both lists in step when a pair is added, removed or
            ' re-keyed.
            fsq(__n75046585de3d1d05fdf793a3.Tag.ToString & __n4e399d0536e9eb556ea05e7c.Tag.ToString, __n8d5e7ecfce08e1f05caf21a2)
            fsq(__na8e774a529ecac8cd402f402.Tag.ToString & __n4e399d0536e9eb556ea05e7c.Tag.ToString, __ncf13d96a83a46484f881f389)
            fsq(__n0b2971bb3cda0c3dbef0deb1.Tag.ToString & __n4e399d0536e9eb556ea05e7c.Tag.ToString, __n1b660866f12d0bbf96a8dbde)
            fsq(__n1d2e36c0b4cdd850e7b387b3.Tag.ToString & __n4e399d0536e9eb556ea05e7c.Tag.ToString, __ned84881810218c8698a054fd)
            fsq(__n7f5465b4bea12e7c94f8ff2e.Tag.ToString & __n4e399d0536e9eb556ea05e7c.Tag.ToString, __n167fa3bd837a7c1db48f1fdd)
            fsq(__nabaf3907d9d8ae0f0abff3e5.Tag.ToString & __n4e399d0536e9eb556ea05e7c.Tag.ToString, __n9429193a40303966886d9f1d)
            fsq(__n678feb3f747a2d2f550e9442.Tag.ToString & __n4e399d0536e9eb556ea05e7c.Tag.ToString, __na5d1bfc41f7c667e3904d7c6)
            fsq(__n4c989e7b0bdd8d9c81d6e18d.Tag.ToString & __n4e399d0536e9eb556ea05e7c.Tag.ToString, __ne4c4dc8820db4972223043f6)
            fsq(__n49958ca2e72a5dc877c0fa9f.Tag.ToString & __n4e399d0536e9eb556ea05e7c.Tag.ToString, __n47f844a39ac23142445523cb)
            fsq(__n27e585329a694b76ebd58676.Tag.ToString & __n4e399d0536e9eb556ea05e7c.Tag.ToString, __n7a4f21b2c6b9c69afb76b227)
            fsq(__n7ca19a2994e0f667ba5e504e.Tag.ToString & __n4e399d0536e9eb556ea05e7c.Tag.ToString, __nbe6554d953b60391e44550af)
            ' Row-tag-only key, matching its counterpart in the fsn branch and sharing the same
            ' box.
            fsq(__n7ca19a2994e0f667ba5e504e.Tag.ToString, __n0ce3940bebf2b22a5d2108ec)
            fsq(__n44602a999abbebedf7de0ae1.Tag.ToString & __n4e399d0536e9eb556ea05e7c.Tag.ToString, __nfd43c46a32827174ded67c66)
            fsq(__nfbc5bc32805d29f815000497.Tag.ToString & __n4e399d0536e9eb556ea05e7c.Tag.ToString, __n7991e5727f4e5f4d6d8e679e)
            fsq(__na7c8b8d447cd4c99415c906a.Tag.ToString & __n4e399d0536e9eb556ea05e7c.Tag.ToString, __n97593e9d571686f39790eeee)
            fsq(__nc3cc23dd4a7202e19f344b6a.Tag.ToString & __n4e399d0536e9eb556ea05e7c.Tag.ToString, __n330f727f4b59150983aa6292)
            fsq(__n9eefa461c6e7babd740914c9.Tag.ToString & __n4e399d0536e9eb556ea05e7c.Tag.ToString, __n5ea6d85d0fbe5fe428c0ac09)
            ' The second bare row-tag key, also identical to its fsn counterpart. Both bare keys
            ' sit at the end of the first-column block in both branches.
            fsq(__n9eefa461c6e7babd740914c9.Tag.ToString, __nffd2b38b328fe2e10d03587f)
            ' Second column of the grid, rows in the same order as the fsn branch, joined with
            ' __na37473f76d4814e67eb34285's tag.
            fsq(__n75046585de3d1d05fdf793a3.Tag.ToString & __na37473f76d4814e67eb34285.Tag.ToString, __n97eafe52c20479ce5d2e4479)
            fsq(__na8e774a529ecac8cd402f402.Tag.ToString & __na37473f76d4814e67eb34285.Tag.ToString, __n9b0d9ea2b13953454052944b)
            fsq(__n0b2971bb3cda0c3dbef0deb1.Tag.ToString & __na37473f76d4814e67eb34285.Tag.ToString, __n218dce40be32f613cff79013)
            fsq(__n1d2e36c0b4cdd850e7b387b3.Tag.ToString & __na37473f76d4814e67eb34285.Tag.ToString, __n9385514d971afeefb74d9e1a)
            fsq(__n7f5465b4bea12e7c94f8ff2e.Tag.ToString & __na37473f76d4814e67eb34285.Tag.ToString, __n2ecc640698d4b261e06ed01d)
            fsq(__nabaf3907d9d8ae0f0abff3e5.Tag.ToString & __na37473f76d4814e67eb34285.Tag.ToString, __nd41ab920863795a707bd1797)
            fsq(__n678feb3f747a2d2f550e9442.Tag.ToString & __na37473f76d4814e67eb34285.Tag.ToString, __n91f2c23bfd965fd6fbf8c7b3)
            fsq(__n4c989e7b0bdd8d9c81d6e18d.Tag.ToString & __na37473f76d4814e67eb34285.Tag.ToString, __nce175b867a1e88f9a5799858)
            fsq(__n49958ca2e72a5dc877c0fa9f.Tag.ToString & __na37473f76d4814e67eb34285.Tag.ToString, __n047da525b8931691a621d885)
            fsq(__n27e585329a694b76ebd58676.Tag.ToString & __na37473f76d4814e67eb34285.Tag.ToString, __n37bb3b15f28a17babc239305)
            fsq(__n7ca19a2994e0f667ba5e504e.Tag.ToString & __na37473f76d4814e67eb34285.Tag.ToString, __n2fa1b377bf67309f65e5e7bc)
            fsq(__n44602a999abbebedf7de0ae1.Tag.ToString & __na37473f76d4814e67eb34285.Tag.ToString, __n5afca95c7d5190420fa373fe)
            fsq(__nfbc5bc32805d29f815000497.Tag.ToString & __na37473f76d4814e67eb34285.Tag.ToString, __n6c166939bbd94a6b63f83d11)
            fsq(__na7c8b8d447cd4c99415c906a.Tag.ToString & __na37473f76d4814e67eb34285.Tag.ToString, __n67df21b268fabeed13b2f2e4)
            fsq(__nc3cc23dd4a7202e19f344b6a.Tag.ToString & __na37473f76d4814e67eb34285.Tag.ToString, __n9c85ae29c8bdc4831e0bebe9)
            fsq(__n9eefa461c6e7babd740914c9.Tag.ToString & __na37473f76d4814e67eb34285.Tag.ToString, __nab34c342b3b99152861b162b)
            ' Third column, joined with __naf6e7a8f6997348343d9e0e7's tag. As before, no bare
            ' row-tag keys appear from this point on.
            fsq(__n75046585de3d1d05fdf793a3.Tag.ToString & __naf6e7a8f6997348343d9e0e7.Tag.ToString, __n3c71c1a61228bd976f7a3e0f)
            fsq(__na8e774a529ecac8cd402f402.Tag.ToString & __naf6e7a8f6997348343d9e0e7.Tag.ToString, __n131cb2a662cfa434ccfd981f)
            fsq(__n0b2971bb3cda0c3dbef0deb1.Tag.ToString & __naf6e7a8f6997348343d9e0e7.Tag.ToString, __n453c5964ad7110b8e05e51d3)
            fsq(__n1d2e36c0b4cdd850e7b387b3.Tag.ToString & __naf6e7a8f6997348343d9e0e7.Tag.ToString, __nc42522128b49193de8cd45d8)
            fsq(__n7f5465b4bea12e7c94f8ff2e.Tag.ToString & __naf6e7a8f6997348343d9e0e7.Tag.ToString, __n39d286a801db89a2f9790778)
            fsq(__nabaf3907d9d8ae0f0abff3e5.Tag.ToString & __naf6e7a8f6997348343d9e0e7.Tag.ToString, __nd388221116240aed3ee378a5)
            fsq(__n678feb3f747a2d2f550e9442.Tag.ToString & __naf6e7a8f6997348343d9e0e7.Tag.ToString, __naa885d1d2fc9879a4af1d726)
            fsq(__n4c989e7b0bdd8d9c81d6e18d.Tag.ToString & __naf6e7a8f6997348343d9e0e7.Tag.ToString, __n5ed9f33e4b004682e03bed14)
            fsq(__n49958ca2e72a5dc877c0fa9f.Tag.ToString & __naf6e7a8f6997348343d9e0e7.Tag.ToString, __n53bd9133146631a2a2a89188)
            fsq(__n27e585329a694b76ebd58676.Tag.ToString & __naf6e7a8f6997348343d9e0e7.Tag.ToString, __n83cc0c779806c41457a9e876)
            fsq(__n7ca19a2994e0f667ba5e504e.Tag.ToString & __naf6e7a8f6997348343d9e0e7.Tag.ToString, __n1d862ab0c2c6246bdfa5a7e5)
            fsq(__n44602a999abbebedf7de0ae1.Tag.ToString & __naf6e7a8f6997348343d9e0e7.Tag.ToString, __nee3747da99ef96634d147b4b)
            fsq(__nfbc5bc32805d29f815000497.Tag.ToString & __naf6e7a8f6997348343d9e0e7.Tag.ToString, __n9fb9d223021739797a567e44)
            fsq(__na7c8b8d447cd4c99415c906a.Tag.ToString & __naf6e7a8f6997348343d9e0e7.Tag.ToString, __n4a35ad75f928b2364bae7003)
            fsq(__nc3cc23dd4a7202e19f344b6a.Tag.ToString & __naf6e7a8f6997348343d9e0e7.Tag.ToString, __n60f36778672960a29dea1793)
            fsq(__n9eefa461c6e7babd740914c9.Tag.ToString & __naf6e7a8f6997348343d9e0e7.Tag.ToString, __n05565904fe65aa6c49626e54)
            ' Fourth column, joined with __n48986d85f8c0a0601ef7c44a's tag. This branch has no
            ' fourth-column call for __nf038decc242e73ab95e6a7bc's row, so that key never reaches
            ' fsq. The four boxes the fsn branch gives that row are not touched in this mode.
            fsq(__n75046585de3d1d05fdf793a3.Tag.ToString & __n48986d85f8c0a0601ef7c44a.Tag.ToString, __n67399f7b7b578ddfb367d6e7)
            fsq(__na8e774a529ecac8cd402f402.Tag.ToString & __n48986d85f8c0a0601ef7c44a.Tag.ToString, __n2e02f7288d8ba05c1d03e7f5)
            fsq(__n0b2971bb3cda0c3dbef0deb1.Tag.ToString & __n48986d85f8c0a0601ef7c44a.Tag.ToString, __nf700d2c90e33a34b079f7004)
            fsq(__n1d2e36c0b4cdd850e7b387b3.Tag.ToString & __n48986d85f8c0a0601ef7c44a.Tag.ToString, __n86cf384458ee22739ac999ee)
            fsq(__n7f5465b4bea12e7c94f8ff2e.Tag.ToString & __n48986d85f8c0a0601ef7c44a.Tag.ToString, __nd10c8375d0a88efd1bb0fa1a)
            fsq(__nabaf3907d9d8ae0f0abff3e5.Tag.ToString & __n48986d85f8c0a0601ef7c44a.Tag.ToString, __ncde0a477c1bd5d1169068fae)
            fsq(__n678feb3f747a2d2f550e9442.Tag.ToString & __n48986d85f8c0a0601ef7c44a.Tag.ToString, __n92eba72bd612cf1d4846597b)
            fsq(__n4c989e7b0bdd8d9c81d6e18d.Tag.ToString & __n48986d85f8c0a0601ef7c44a.Tag.ToString, __n0dcf836e8c7001d0faf4a4b2)
            fsq(__n49958ca2e72a5dc877c0fa9f.Tag.ToString & __n48986d85f8c0a0601ef7c44a.Tag.ToString, __n7306c1520838bd3b312946c6)
            fsq(__n27e585329a694b76ebd58676.Tag.ToString & __n48986d85f8c0a0601ef7c44a.Tag.ToString, __nf67213595624d183689a4109)
            fsq(__n7ca19a2994e0f667ba5e504e.Tag.ToString & __n48986d85f8c0a0601ef7c44a.Tag.ToString, __n6cd1a1a840a03e7e590161f9)
            fsq(__n44602a999abbebedf7de0ae1.Tag.ToString & __n48986d85f8c0a0601ef7c44a.Tag.ToString, __nca48add3f02da5be26aadd79)
            fsq(__nfbc5bc32805d29f815000497.Tag.ToString & __n48986d85f8c0a0601ef7c44a.Tag.ToString, __ncc3b39181a7b3677e834cc35)
            fsq(__na7c8b8d447cd4c99415c906a.Tag.ToString & __n48986d85f8c0a0601ef7c44a.Tag.ToString, __nbc5959f43bc6e47175374b67)
            fsq(__nc3cc23dd4a7202e19f344b6a.Tag.ToString & __n48986d85f8c0a0601ef7c44a.Tag.ToString, __n65d0cdc55364cc2d9439ebcf)
            fsq(__n9eefa461c6e7babd740914c9.Tag.ToString & __n48986d85f8c0a0601ef7c44a.Tag.ToString, __n0c5490ca2f6d61c2d410e790)
            ' As in the fsn branch, __n0cbe2530826620a35c083d1e's keys reuse
            ' __n75046585de3d1d05fdf793a3's four boxes. Each of those boxes is passed twice per
            ' run, and this later call runs after the earlier one.
            fsq(__n0cbe2530826620a35c083d1e.Tag.ToString & __n4e399d0536e9eb556ea05e7c.Tag.ToString, __n8d5e7ecfce08e1f05caf21a2)
            fsq(__n0cbe2530826620a35c083d1e.Tag.ToString & __na37473f76d4814e67eb34285.Tag.ToString, __n97eafe52c20479ce5d2e4479)
            fsq(__n0cbe2530826620a35c083d1e.Tag.ToString & __naf6e7a8f6997348343d9e0e7.Tag.ToString, __n3c71c1a61228bd976f7a3e0f)
            fsq(__n0cbe2530826620a35c083d1e.Tag.ToString & __n48986d85f8c0a0601ef7c44a.Tag.ToString, __n67399f7b7b578ddfb367d6e7)
            ' __n2d37035d29adb13da1bc43a5's keys close the branch, reusing
            ' __n44602a999abbebedf7de0ae1's four boxes. No calls follow them, so in this mode they
            ' are the last pairs handled before the handler returns.
            fsq(__n2d37035d29adb13da1bc43a5.Tag.ToString & __n4e399d0536e9eb556ea05e7c.Tag.ToString, __nfd43c46a32827174ded67c66)
            fsq(__n2d37035d29adb13da1bc43a5.Tag.ToString & __na37473f76d4814e67eb34285.Tag.ToString, __n5afca95c7d5190420fa373fe)
            fsq(__n2d37035d29adb13da1bc43a5.Tag.ToString & __naf6e7a8f6997348343d9e0e7.Tag.ToString, __nee3747da99ef96634d147b4b)
            fsq(__n2d37035d29adb13da1bc43a5.Tag.ToString & __n48986d85f8c0a0601ef7c44a.Tag.ToString, __nca48add3f02da5be26aadd79)
        End If

    End Sub

End Class
