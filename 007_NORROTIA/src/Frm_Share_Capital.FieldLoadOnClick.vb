Imports System.Data.SqlClient
Imports WEBCONNECTIONLib.clsConnection
Imports WebControl
Imports W23ACBLL.clsBLL
Imports WebControlCS
Imports System.Web
Imports NORROTIA.basGeneral

Partial Public Class Frm_Share_Capital
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs when the button raises its ClickEvent. It pairs each input box on the form with a
    ''' string key and passes every pair, in a fixed order, to one of two routines, fso or fsp. A
    ''' key is a row control's Tag joined directly to a column control's Tag, so the keys depend
    ''' entirely on Tag values set elsewhere on the form. Nothing is passed unless fsf and its named
    ''' table both exist, and aaqk decides once per click which routine gets every pair. The two
    ''' branches list the same pairs in the same order and have to be edited together.
    ''' </summary>
    Private Sub ftf() Handles __ne707bb0255363ce4af4d59c8.ClickEvent

        ' A click does nothing until fsf has been assigned. With fsf unset, the handler returns
        ' without building any key or touching any box, so no error is raised and no value moves
        ' in either direction.
        If Not fsf Is Nothing Then
            ' The table is looked up in fsf's Tables collection using the result of A.k.sj. If
            ' that lookup gives Nothing, the whole binding is skipped silently, just as when fsf
            ' is unset. From this handler, fso and fsp are therefore only called while this table
            ' can be reached through fsf.
            If Not fsf.Tables(A.k.sj(408567)) Is Nothing Then
                ' aaqk is evaluated once per click, and its result picks a whole branch. When it
                ' returns True, every pair goes to fso; otherwise every pair goes to fsp. A single
                ' click never sends some pairs to one routine and the rest to the other.
                If aaqk() Then
                    ' Each key is the row control's Tag text followed directly by the column
                    ' control's Tag text, with no separator. For a row Tag of ab and a column Tag
                    ' of 12, the key is ab12. Every Tag used here must be set, because calling
                    ' ToString on a Tag left as Nothing throws before fso is reached. Nothing
                    ' separates the two parts, so the Tags must be chosen so that no two row and
                    ' column pairs join into the same string.
                    fso(__nba2aef4e8af127c8f0356848.Tag.ToString + __n4e399d0536e9eb556ea05e7c.Tag.ToString, __n0d8956e2d0bb1d75564b4539)
                    fso(__n75046585de3d1d05fdf793a3.Tag.ToString + __n4e399d0536e9eb556ea05e7c.Tag.ToString, __n8d5e7ecfce08e1f05caf21a2)
                    fso(__na8e774a529ecac8cd402f402.Tag.ToString + __n4e399d0536e9eb556ea05e7c.Tag.ToString, __ncf13d96a83a46484f881f389)
                    fso(__n0b2971bb3cda0c3dbef0deb1.Tag.ToString + __n4e399d0536e9eb556ea05e7c.Tag.ToString, __n1b660866f12d0bbf96a8dbde)
                    fso(__n1d2e36c0b4cdd850e7b387b3.Tag.ToString + __n4e399d0536e9eb556ea05e7c.Tag.ToString, __ned84881810218c8698a054fd)
                    fso(__n7f5465b4bea12e7c94f8ff2e.Tag.ToString + __n4e399d0536e9eb556ea05e7c.Tag.ToString, __n167fa3bd837a7c1db48f1fdd)
                    fso(__nabaf3907d9d8ae0f0abff3e5.Tag.ToString + __n4e399d0536e9eb556ea05e7c.Tag.ToString, __n9429193a40303966886d9f1d)
                    fso(__n678feb3f747a2d2f550e9442.Tag.ToString + __n4e399d0536e9eb556ea05e7c.Tag.ToString, __na5d1bfc41f7c667e3904d7c6)
                    fso(__n4c989e7b0bdd8d9c81d6e18d.Tag.ToString + __n4e399d0536e9eb556ea05e7c.Tag.ToString, __ne4c4dc8820db4972223043f6)
                    fso(__n49958ca2e72a5dc877c0fa9f.Tag.ToString + __n4e399d0536e9eb556ea05e7c.Tag.ToString, __n47f844a39ac23142445523cb)
                    fso(__n27e585329a694b76ebd58676.Tag.ToString + __n4e399d0536e9eb556ea05e7c.Tag.ToString, __n7a4f21b2c6b9c69afb76b227)
                    fso(__n7ca19a2994e0f667ba5e504e.Tag.ToString + __n4e399d0536e9eb556ea05e7c.Tag.ToString, __nbe6554d953b60391e44550af)
                    ' This key is the row Tag from the line above on its own, with no column Tag
                    ' added. With a row Tag of ab, this key is just ab, while the line above used
                    ' ab12. The rule that joined strings must not collide therefore also covers
                    ' bare row Tags. The box passed here is not passed with any other key.
                    fso(__n7ca19a2994e0f667ba5e504e.Tag.ToString, __n0ce3940bebf2b22a5d2108ec)
                    fso(__n44602a999abbebedf7de0ae1.Tag.ToString + __n4e399d0536e9eb556ea05e7c.Tag.ToString, __nfd43c46a32827174ded67c66)
                    fso(__nfbc5bc32805d29f815000497.Tag.ToString + __n4e399d0536e9eb556ea05e7c.Tag.ToString, __n7991e5727f4e5f4d6d8e679e)
                    fso(__na7c8b8d447cd4c99415c906a.Tag.ToString + __n4e399d0536e9eb556ea05e7c.Tag.ToString, __n97593e9d571686f39790eeee)
                    fso(__nc3cc23dd4a7202e19f344b6a.Tag.ToString + __n4e399d0536e9eb556ea05e7c.Tag.ToString, __n330f727f4b59150983aa6292)
                    fso(__n9eefa461c6e7babd740914c9.Tag.ToString + __n4e399d0536e9eb556ea05e7c.Tag.ToString, __n5ea6d85d0fbe5fe428c0ac09)
                    ' A second bare key, again the row Tag from the line above with nothing
                    ' appended, and again with a box used by no other call. It is the last pair of
                    ' the first column block; the next line starts the second column.
                    fso(__n9eefa461c6e7babd740914c9.Tag.ToString, __nffd2b38b328fe2e10d03587f)
                    ' The second column block repeats the seventeen rows of the first, in the same
                    ' order and each with its own box, but has no bare row keys. Adding a row to
                    ' the grid means adding one pair to each column block here and the matching
                    ' pairs in the else branch.
                    fso(__nba2aef4e8af127c8f0356848.Tag.ToString + __na37473f76d4814e67eb34285.Tag.ToString, __nca6c6588fa01171b20074034)
                    fso(__n75046585de3d1d05fdf793a3.Tag.ToString + __na37473f76d4814e67eb34285.Tag.ToString, __n97eafe52c20479ce5d2e4479)
                    fso(__na8e774a529ecac8cd402f402.Tag.ToString + __na37473f76d4814e67eb34285.Tag.ToString, __n9b0d9ea2b13953454052944b)
                    fso(__n0b2971bb3cda0c3dbef0deb1.Tag.ToString + __na37473f76d4814e67eb34285.Tag.ToString, __n218dce40be32f613cff79013)
                    fso(__n1d2e36c0b4cdd850e7b387b3.Tag.ToString + __na37473f76d4814e67eb34285.Tag.ToString, __n9385514d971afeefb74d9e1a)
                    fso(__n7f5465b4bea12e7c94f8ff2e.Tag.ToString + __na37473f76d4814e67eb34285.Tag.ToString, __n2ecc640698d4b261e06ed01d)
                    fso(__nabaf3907d9d8ae0f0abff3e5.Tag.ToString + __na37473f76d4814e67eb34285.Tag.ToString, __nd41ab920863795a707bd1797)
                    fso(__n678feb3f747a2d2f550e9442.Tag.ToString + __na37473f76d4814e67eb34285.Tag.ToString, __n91f2c23bfd965fd6fbf8c7b3)
                    fso(__n4c989e7b0bdd8d9c81d6e18d.Tag.ToString + __na37473f76d4814e67eb34285.Tag.ToString, __nce175b867a1e88f9a5799858)
                    fso(__n49958ca2e72a5dc877c0fa9f.Tag.ToString + __na37473f76d4814e67eb34285.Tag.ToString, __n047da525b8931691a621d885)
                    fso(__n27e585329a694b76ebd58676.Tag.ToString + __na37473f76d4814e67eb34285.Tag.ToString, __n37bb3b15f28a17babc239305)
                    fso(__n7ca19a2994e0f667ba5e504e.Tag.ToString + __na37473f76d4814e67eb34285.Tag.ToString, __n2fa1b377bf67309f65e5e7bc)
                    fso(__n44602a999abbebedf7de0ae1.Tag.ToString + __na37473f76d4814e67eb34285.Tag.ToString, __n5afca95c7d5190420fa373fe)
                    fso(__nfbc5bc32805d29f815000497.Tag.ToString + __na37473f76d4814e67eb34285.Tag.ToString, __n6c166939bbd94a6b63f83d11)
                    fso(__na7c8b8d447cd4c99415c906a.Tag.ToString + __na37473f76d4814e67eb34285.Tag.ToString, __n67df21b268fabeed13b2f2e4)
                    fso(__nc3cc23dd4a7202e19f344b6a.Tag.ToString + __na37473f76d4814e67eb34285.Tag.ToString, __n9c85ae29c8bdc4831e0bebe9)
                    fso(__n9eefa461c6e7babd740914c9.Tag.ToString + __na37473f76d4814e67eb34285.Tag.ToString, __nab34c342b3b99152861b162b)
                    ' The third column block again covers the seventeen rows in the same order,
                    ' joined with the third column's Tag, each with a box of its own.
                    fso(__nba2aef4e8af127c8f0356848.Tag.ToString + __naf6e7a8f6997348343d9e0e7.Tag.ToString, __nce43ee4403938454977cd110)
                    fso(__n75046585de3d1d05fdf793a3.Tag.ToString + __naf6e7a8f6997348343d9e0e7.Tag.ToString, __n3c71c1a61228bd976f7a3e0f)
                    fso(__na8e774a529ecac8cd402f402.Tag.ToString + __naf6e7a8f6997348343d9e0e7.Tag.ToString, __n131cb2a662cfa434ccfd981f)
                    fso(__n0b2971bb3cda0c3dbef0deb1.Tag.ToString + __naf6e7a8f6997348343d9e0e7.Tag.ToString, __n453c5964ad7110b8e05e51d3)
                    fso(__n1d2e36c0b4cdd850e7b387b3.Tag.ToString + __naf6e7a8f6997348343d9e0e7.Tag.ToString, __nc42522128b49193de8cd45d8)
                    fso(__n7f5465b4bea12e7c94f8ff2e.Tag.ToString + __naf6e7a8f6997348343d9e0e7.Tag.ToString, __n39d286a801db89a2f9790778)
                    fso(__nabaf3907d9d8ae0f0abff3e5.Tag.ToString + __naf6e7a8f6997348343d9e0e7.Tag.ToString, __nd388221116240aed3ee378a5)
                    fso(__n678feb3f747a2d2f550e9442.Tag.ToString + __naf6e7a8f6997348343d9e0e7.Tag.ToString, __naa885d1d2fc9879a4af1d726)
                    fso(__n4c989e7b0bdd8d9c81d6e18d.Tag.ToString + __naf6e7a8f6997348343d9e0e7.Tag.ToString, __n5ed9f33e4b004682e03bed14)
                    fso(__n49958ca2e72a5dc877c0fa9f.Tag.ToString + __naf6e7a8f6997348343d9e0e7.Tag.ToString, __n53bd9133146631a2a2a89188)
                    fso(__n27e585329a694b76ebd58676.Tag.ToString + __naf6e7a8f6997348343d9e0e7.Tag.ToString, __n83cc0c779806c41457a9e876)
                    fso(__n7ca19a2994e0f667ba5e504e.Tag.ToString + __naf6e7a8f6997348343d9e0e7.Tag.ToString, __n1d862ab0c2c6246bdfa5a7e5)
                    fso(__n44602a999abbebedf7de0ae1.Tag.ToString + __naf6e7a8f6997348343d9e0e7.Tag.ToString, __nee3747da99ef96634d147b4b)
                    fso(__nfbc5bc32805d29f815000497.Tag.ToString + __naf6e7a8f6997348343d9e0e7.Tag.ToString, __n9fb9d223021739797a567e44)
                    fso(__na7c8b8d447cd4c99415c906a.Tag.ToString + __naf6e7a8f6997348343d9e0e7.Tag.ToString, __n4a35ad75f928b2364bae7003)
                    fso(__nc3cc23dd4a7202e19f344b6a.Tag.ToString + __naf6e7a8f6997348343d9e0e7.Tag.ToString, __n60f36778672960a29dea1793)
                    fso(__n9eefa461c6e7babd740914c9.Tag.ToString + __naf6e7a8f6997348343d9e0e7.Tag.ToString, __n05565904fe65aa6c49626e54)
                    ' The fourth column block starts with the second row. The first row's Tag is
                    ' never joined with this column's Tag, so that key never reaches either
                    ' routine and no box is paired with it. This block has sixteen pairs instead
                    ' of seventeen.
                    fso(__n75046585de3d1d05fdf793a3.Tag.ToString + __n48986d85f8c0a0601ef7c44a.Tag.ToString, __n67399f7b7b578ddfb367d6e7)
                    fso(__na8e774a529ecac8cd402f402.Tag.ToString + __n48986d85f8c0a0601ef7c44a.Tag.ToString, __n2e02f7288d8ba05c1d03e7f5)
                    fso(__n0b2971bb3cda0c3dbef0deb1.Tag.ToString + __n48986d85f8c0a0601ef7c44a.Tag.ToString, __nf700d2c90e33a34b079f7004)
                    fso(__n1d2e36c0b4cdd850e7b387b3.Tag.ToString + __n48986d85f8c0a0601ef7c44a.Tag.ToString, __n86cf384458ee22739ac999ee)
                    fso(__n7f5465b4bea12e7c94f8ff2e.Tag.ToString + __n48986d85f8c0a0601ef7c44a.Tag.ToString, __nd10c8375d0a88efd1bb0fa1a)
                    fso(__nabaf3907d9d8ae0f0abff3e5.Tag.ToString + __n48986d85f8c0a0601ef7c44a.Tag.ToString, __ncde0a477c1bd5d1169068fae)
                    fso(__n678feb3f747a2d2f550e9442.Tag.ToString + __n48986d85f8c0a0601ef7c44a.Tag.ToString, __n92eba72bd612cf1d4846597b)
                    fso(__n4c989e7b0bdd8d9c81d6e18d.Tag.ToString + __n48986d85f8c0a0601ef7c44a.Tag.ToString, __n0dcf836e8c7001d0faf4a4b2)
                    fso(__n49958ca2e72a5dc877c0fa9f.Tag.ToString + __n48986d85f8c0a0601ef7c44a.Tag.ToString, __n7306c1520838bd3b312946c6)
                    fso(__n27e585329a694b76ebd58676.Tag.ToString + __n48986d85f8c0a0601ef7c44a.Tag.ToString, __nf67213595624d183689a4109)
                    fso(__n7ca19a2994e0f667ba5e504e.Tag.ToString + __n48986d85f8c0a0601ef7c44a.Tag.ToString, __n6cd1a1a840a03e7e590161f9)
                    fso(__n44602a999abbebedf7de0ae1.Tag.ToString + __n48986d85f8c0a0601ef7c44a.Tag.ToString, __nca48add3f02da5be26aadd79)
                    fso(__nfbc5bc32805d29f815000497.Tag.ToString + __n48986d85f8c0a0601ef7c44a.Tag.ToString, __ncc3b39181a7b3677e834cc35)
                    fso(__na7c8b8d447cd4c99415c906a.Tag.ToString + __n48986d85f8c0a0601ef7c44a.Tag.ToString, __nbc5959f43bc6e47175374b67)
                    fso(__nc3cc23dd4a7202e19f344b6a.Tag.ToString + __n48986d85f8c0a0601ef7c44a.Tag.ToString, __n65d0cdc55364cc2d9439ebcf)
                    fso(__n9eefa461c6e7babd740914c9.Tag.ToString + __n48986d85f8c0a0601ef7c44a.Tag.ToString, __n0c5490ca2f6d61c2d410e790)
                    ' These four pairs join another row Tag with each of the four column Tags, but
                    ' reuse the boxes already paired with the second row's keys in the same
                    ' column. Each of those boxes therefore serves two keys. If fso writes into a
                    ' box, the value left showing after the click belongs to this later key,
                    ' because this call runs after the one for the second row.
                    fso(__n0cbe2530826620a35c083d1e.Tag.ToString + __n4e399d0536e9eb556ea05e7c.Tag.ToString, __n8d5e7ecfce08e1f05caf21a2)
                    fso(__n0cbe2530826620a35c083d1e.Tag.ToString + __na37473f76d4814e67eb34285.Tag.ToString, __n97eafe52c20479ce5d2e4479)
                    fso(__n0cbe2530826620a35c083d1e.Tag.ToString + __naf6e7a8f6997348343d9e0e7.Tag.ToString, __n3c71c1a61228bd976f7a3e0f)
                    fso(__n0cbe2530826620a35c083d1e.Tag.ToString + __n48986d85f8c0a0601ef7c44a.Tag.ToString, __n67399f7b7b578ddfb367d6e7)
                    ' The same sharing pattern applies to another row Tag. Its four keys reuse the
                    ' boxes of the row whose first-column key went with
                    ' __nfd43c46a32827174ded67c66, one box per column. These calls come last for
                    ' those boxes, so any value written into them here is the one that remains.
                    fso(__n2d37035d29adb13da1bc43a5.Tag.ToString + __n4e399d0536e9eb556ea05e7c.Tag.ToString, __nfd43c46a32827174ded67c66)
                    fso(__n2d37035d29adb13da1bc43a5.Tag.ToString + __na37473f76d4814e67eb34285.Tag.ToString, __n5afca95c7d5190420fa373fe)
                    fso(__n2d37035d29adb13da1bc43a5.Tag.ToString + __naf6e7a8f6997348343d9e0e7.Tag.ToString, __nee3747da99ef96634d147b4b)
                    fso(__n2d37035d29adb13da1bc43a5.Tag.ToString + __n48986d85f8c0a0601ef7c44a.Tag.ToString, __nca48add3f02da5be26aadd79)
                    ' The last row Tag is joined with all four column Tags. Unlike the two rows
                    ' just before it, it has four boxes that no other call uses.
                    fso(__nf038decc242e73ab95e6a7bc.Tag.ToString + __n4e399d0536e9eb556ea05e7c.Tag.ToString, __nba3f41a0f9a89d07b7bfb26e)
                    fso(__nf038decc242e73ab95e6a7bc.Tag.ToString + __na37473f76d4814e67eb34285.Tag.ToString, __n556fc67dccaa745d4770d698)
                    fso(__nf038decc242e73ab95e6a7bc.Tag.ToString + __naf6e7a8f6997348343d9e0e7.Tag.ToString, __n742ef2bb209e9ea73760a276)
                    ' This is the last of the eighty-one pairs in the fso branch. No code follows
                    ' the If blocks, so the handler ends here and returns nothing to its caller.
                    fso(__nf038decc242e73ab95e6a7bc.Tag.ToString + __n48986d85f8c0a0601ef7c44a.Tag.ToString, __nb0dc5c381a7c21a3fa9fdc2b)
                Else
                    ' The else branch passes the same eighty-one key and box pairs, built the same
                    ' way and in the same order, to fsp instead of fso. Keeping the two lists
                    ' identical means that the same keys reach whichever routine aaqk selects. A
                    ' pair added to or removed from only one branch would leave that key handled
                    ' by only one routine.
                    fsp(__nba2aef4e8af127c8f0356848.Tag.ToString + __n4e399d0536e9eb556ea05e7c.Tag.ToString, __n0d8956e2d0bb1d75564b4539)
                    fsp(__n75046585de3d1d05fdf793a3.Tag.ToString + __n4e399d0536e9eb556ea05e7c.Tag.ToString, __n8d5e7ecfce08e1f05caf21a2)
                    fsp(__na8e774a529ecac8cd402f402.Tag.ToString + __n4e399d0536e9eb556ea05e7c.Tag.ToString, __ncf13d96a83a46484f881f389)
                    fsp(__n0b2971bb3cda0c3dbef0deb1.Tag.ToString + __n4e399d0536e9eb556ea05e7c.Tag.ToString, __n1b660866f12d0bbf96a8dbde)
                    fsp(__n1d2e36c0b4cdd850e7b387b3.Tag.ToString + __n4e399d0536e9eb556ea05e7c.Tag.ToString, __ned84881810218c8698a054fd)
                    fsp(__n7f5465b4bea12e7c94f8ff2e.Tag.ToString + __n4e399d0536e9eb556ea05e7c.Tag.ToString, __n167fa3bd837a7c1db48f1fdd)
                    fsp(__nabaf3907d9d8ae0f0abff3e5.Tag.ToString + __n4e399d0536e9eb556ea05e7c.Tag.ToString, __n9429193a40303966886d9f1d)
                    fsp(__n678feb3f747a2d2f550e9442.Tag.ToString + __n4e399d0536e9eb556ea05e7c.Tag.ToString, __na5d1bfc41f7c667e3904d7c6)
                    fsp(__n4c989e7b0bdd8d9c81d6e18d.Tag.ToString + __n4e399d0536e9eb556ea05e7c.Tag.ToString, __ne4c4dc8820db4972223043f6)
                    fsp(__n49958ca2e72a5dc877c0fa9f.Tag.ToString + __n4e399d0536e9eb556ea05e7c.Tag.ToString, __n47f844a39ac23142445523cb)
                    fsp(__n27e585329a694b76ebd58676.Tag.ToString + __n4e399d0536e9eb556ea05e7c.Tag.ToString, __n7a4f21b2c6b9c69afb76b227)
                    fsp(__n7ca19a2994e0f667ba5e504e.Tag.ToString + __n4e399d0536e9eb556ea05e7c.Tag.ToString, __nbe6554d953b60391e44550af)
                    ' This bare row key, with no column Tag appended, matches the one in the fso
                    ' branch and reaches fsp with the same box.
                    fsp(__n7ca19a2994e0f667ba5e504e.Tag.ToString, __n0ce3940bebf2b22a5d2108ec)
                    fsp(__n44602a999abbebedf7de0ae1.Tag.ToString + __n4e399d0536e9eb556ea05e7c.Tag.ToString, __nfd43c46a32827174ded67c66)
                    fsp(__nfbc5bc32805d29f815000497.Tag.ToString + __n4e399d0536e9eb556ea05e7c.Tag.ToString, __n7991e5727f4e5f4d6d8e679e)
                    fsp(__na7c8b8d447cd4c99415c906a.Tag.ToString + __n4e399d0536e9eb556ea05e7c.Tag.ToString, __n97593e9d571686f39790eeee)
                    fsp(__nc3cc23dd4a7202e19f344b6a.Tag.ToString + __n4e399d0536e9eb556ea05e7c.Tag.ToString, __n330f727f4b59150983aa6292)
                    fsp(__n9eefa461c6e7babd740914c9.Tag.ToString + __n4e399d0536e9eb556ea05e7c.Tag.ToString, __n5ea6d85d0fbe5fe428c0ac09)
                    ' The second bare row key, paired with the same box as in the fso branch,
                    ' closes the first column block for fsp.
                    fsp(__n9eefa461c6e7babd740914c9.Tag.ToString, __nffd2b38b328fe2e10d03587f)
                    ' The second column block for fsp has seventeen rows with no bare keys,
                    ' exactly matching the fso branch line for line.
                    fsp(__nba2aef4e8af127c8f0356848.Tag.ToString + __na37473f76d4814e67eb34285.Tag.ToString, __nca6c6588fa01171b20074034)
                    fsp(__n75046585de3d1d05fdf793a3.Tag.ToString + __na37473f76d4814e67eb34285.Tag.ToString, __n97eafe52c20479ce5d2e4479)
                    fsp(__na8e774a529ecac8cd402f402.Tag.ToString + __na37473f76d4814e67eb34285.Tag.ToString, __n9b0d9ea2b13953454052944b)
                    fsp(__n0b2971bb3cda0c3dbef0deb1.Tag.ToString + __na37473f76d4814e67eb34285.Tag.ToString, __n218dce40be32f613cff79013)
                    fsp(__n1d2e36c0b4cdd850e7b387b3.Tag.ToString + __na37473f76d4814e67eb34285.Tag.ToString, __n9385514d971afeefb74d9e1a)
                    fsp(__n7f5465b4bea12e7c94f8ff2e.Tag.ToString + __na37473f76d4814e67eb34285.Tag.ToString, __n2ecc640698d4b261e06ed01d)
                    fsp(__nabaf3907d9d8ae0f0abff3e5.Tag.ToString + __na37473f76d4814e67eb34285.Tag.ToString, __nd41ab920863795a707bd1797)
                    fsp(__n678feb3f747a2d2f550e9442.Tag.ToString + __na37473f76d4814e67eb34285.Tag.ToString, __n91f2c23bfd965fd6fbf8c7b3)
                    fsp(__n4c989e7b0bdd8d9c81d6e18d.Tag.ToString + __na37473f76d4814e67eb34285.Tag.ToString, __nce175b867a1e88f9a5799858)
                    fsp(__n49958ca2e72a5dc877c0fa9f.Tag.ToString + __na37473f76d4814e67eb34285.Tag.ToString, __n047da525b8931691a621d885)
                    fsp(__n27e585329a694b76ebd58676.Tag.ToString + __na37473f76d4814e67eb34285.Tag.ToString, __n37bb3b15f28a17babc239305)
                    fsp(__n7ca19a2994e0f667ba5e504e.Tag.ToString + __na37473f76d4814e67eb34285.Tag.ToString, __n2fa1b377bf67309f65e5e7bc)
                    fsp(__n44602a999abbebedf7de0ae1.Tag.ToString + __na37473f76d4814e67eb34285.Tag.ToString, __n5afca95c7d5190420fa373fe)
                    fsp(__nfbc5bc32805d29f815000497.Tag.ToString + __na37473f76d4814e67eb34285.Tag.ToString, __n6c166939bbd94a6b63f83d11)
                    fsp(__na7c8b8d447cd4c99415c906a.Tag.ToString + __na37473f76d4814e67eb34285.Tag.ToString, __n67df21b268fabeed13b2f2e4)
                    fsp(__nc3cc23dd4a7202e19f344b6a.Tag.ToString + __na37473f76d4814e67eb34285.Tag.ToString, __n9c85ae29c8bdc4831e0bebe9)
                    fsp(__n9eefa461c6e7babd740914c9.Tag.ToString + __na37473f76d4814e67eb34285.Tag.ToString, __nab34c342b3b99152861b162b)
                    ' The third column block for fsp, again seventeen rows in the order used
                    ' everywhere else in this handler.
                    fsp(__nba2aef4e8af127c8f0356848.Tag.ToString + __naf6e7a8f6997348343d9e0e7.Tag.ToString, __nce43ee4403938454977cd110)
                    fsp(__n75046585de3d1d05fdf793a3.Tag.ToString + __naf6e7a8f6997348343d9e0e7.Tag.ToString, __n3c71c1a61228bd976f7a3e0f)
                    fsp(__na8e774a529ecac8cd402f402.Tag.ToString + __naf6e7a8f6997348343d9e0e7.Tag.ToString, __n131cb2a662cfa434ccfd981f)
                    fsp(__n0b2971bb3cda0c3dbef0deb1.Tag.ToString + __naf6e7a8f6997348343d9e0e7.Tag.ToString, __n453c5964ad7110b8e05e51d3)
                    fsp(__n1d2e36c0b4cdd850e7b387b3.Tag.ToString + __naf6e7a8f6997348343d9e0e7.Tag.ToString, __nc42522128b49193de8cd45d8)
                    fsp(__n7f5465b4bea12e7c94f8ff2e.Tag.ToString + __naf6e7a8f6997348343d9e0e7.Tag.ToString, __n39d286a801db89a2f9790778)
                    fsp(__nabaf3907d9d8ae0f0abff3e5.Tag.ToString + __naf6e7a8f6997348343d9e0e7.Tag.ToString, __nd388221116240aed3ee378a5)
                    fsp(__n678feb3f747a2d2f550e9442.Tag.ToString + __naf6e7a8f6997348343d9e0e7.Tag.ToString, __naa885d1d2fc9879a4af1d726)
                    fsp(__n4c989e7b0bdd8d9c81d6e18d.Tag.ToString + __naf6e7a8f6997348343d9e0e7.Tag.ToString, __n5ed9f33e4b004682e03bed14)
                    fsp(__n49958ca2e72a5dc877c0fa9f.Tag.ToString + __naf6e7a8f6997348343d9e0e7.Tag.ToString, __n53bd9133146631a2a2a89188)
                    fsp(__n27e585329a694b76ebd58676.Tag.ToString + __naf6e7a8f6997348343d9e0e7.Tag.ToString, __n83cc0c779806c41457a9e876)
                    fsp(__n7ca19a2994e0f667ba5e504e.Tag.ToString + __naf6e7a8f6997348343d9e0e7.Tag.ToString, __n1d862ab0c2c6246bdfa5a7e5)
                    fsp(__n44602a999abbebedf7de0ae1.Tag.ToString + __naf6e7a8f6997348343d9e0e7.Tag.ToString, __nee3747da99ef96634d147b4b)
                    fsp(__nfbc5bc32805d29f815000497.Tag.ToString + __naf6e7a8f6997348343d9e0e7.Tag.ToString, __n9fb9d223021739797a567e44)
                    fsp(__na7c8b8d447cd4c99415c906a.Tag.ToString + __naf6e7a8f6997348343d9e0e7.Tag.ToString, __n4a35ad75f928b2364bae7003)
                    fsp(__nc3cc23dd4a7202e19f344b6a.Tag.ToString + __naf6e7a8f6997348343d9e0e7.Tag.ToString, __n60f36778672960a29dea1793)
                    fsp(__n9eefa461c6e7babd740914c9.Tag.ToString + __naf6e7a8f6997348343d9e0e7.Tag.ToString, __n05565904fe65aa6c49626e54)
                    ' As in the fso branch, the fourth column block starts at the second row, so
                    ' the first row has no fourth-column key here either.
                    fsp(__n75046585de3d1d05fdf793a3.Tag.ToString + __n48986d85f8c0a0601ef7c44a.Tag.ToString, __n67399f7b7b578ddfb367d6e7)
                    fsp(__na8e774a529ecac8cd402f402.Tag.ToString + __n48986d85f8c0a0601ef7c44a.Tag.ToString, __n2e02f7288d8ba05c1d03e7f5)
                    fsp(__n0b2971bb3cda0c3dbef0deb1.Tag.ToString + __n48986d85f8c0a0601ef7c44a.Tag.ToString, __nf700d2c90e33a34b079f7004)
                    fsp(__n1d2e36c0b4cdd850e7b387b3.Tag.ToString + __n48986d85f8c0a0601ef7c44a.Tag.ToString, __n86cf384458ee22739ac999ee)
                    fsp(__n7f5465b4bea12e7c94f8ff2e.Tag.ToString + __n48986d85f8c0a0601ef7c44a.Tag.ToString, __nd10c8375d0a88efd1bb0fa1a)
                    fsp(__nabaf3907d9d8ae0f0abff3e5.Tag.ToString + __n48986d85f8c0a0601ef7c44a.Tag.ToString, __ncde0a477c1bd5d1169068fae)
                    fsp(__n678feb3f747a2d2f550e9442.Tag.ToString + __n48986d85f8c0a0601ef7c44a.Tag.ToString, __n92eba72bd612cf1d4846597b)
                    fsp(__n4c989e7b0bdd8d9c81d6e18d.Tag.ToString + __n48986d85f8c0a0601ef7c44a.Tag.ToString, __n0dcf836e8c7001d0faf4a4b2)
                    fsp(__n49958ca2e72a5dc877c0fa9f.Tag.ToString + __n48986d85f8c0a0601ef7c44a.Tag.ToString, __n7306c1520838bd3b312946c6)
                    fsp(__n27e585329a694b76ebd58676.Tag.ToString + __n48986d85f8c0a0601ef7c44a.Tag.ToString, __nf67213595624d183689a4109)
                    fsp(__n7ca19a2994e0f667ba5e504e.Tag.ToString + __n48986d85f8c0a0601ef7c44a.Tag.ToString, __n6cd1a1a840a03e7e590161f9)
                    fsp(__n44602a999abbebedf7de0ae1.Tag.ToString + __n48986d85f8c0a0601ef7c44a.Tag.ToString, __nca48add3f02da5be26aadd79)
                    fsp(__nfbc5bc32805d29f815000497.Tag.ToString + __n48986d85f8c0a0601ef7c44a.Tag.ToString, __ncc3b39181a7b3677e834cc35)
                    fsp(__na7c8b8d447cd4c99415c906a.Tag.ToString + __n48986d85f8c0a0601ef7c44a.Tag.ToString, __nbc5959f43bc6e47175374b67)
                    fsp(__nc3cc23dd4a7202e19f344b6a.Tag.ToString + __n48986d85f8c0a0601ef7c44a.Tag.ToString, __n65d0cdc55364cc2d9439ebcf)
                    fsp(__n9eefa461c6e7babd740914c9.Tag.ToString + __n48986d85f8c0a0601ef7c44a.Tag.ToString, __n0c5490ca2f6d61c2d410e790)
                    ' The boxes are shared here as in the fso branch. This row's keys and the
                    ' second row's keys reach fsp with the same box in each column, and these
                    ' calls come later. Any value fsp leaves in such a box after the click
                    ' therefore belongs to this row's key.
                    fsp(__n0cbe2530826620a35c083d1e.Tag.ToString + __n4e399d0536e9eb556ea05e7c.Tag.ToString, __n8d5e7ecfce08e1f05caf21a2)
                    fsp(__n0cbe2530826620a35c083d1e.Tag.ToString + __na37473f76d4814e67eb34285.Tag.ToString, __n97eafe52c20479ce5d2e4479)
                    fsp(__n0cbe2530826620a35c083d1e.Tag.ToString + __naf6e7a8f6997348343d9e0e7.Tag.ToString, __n3c71c1a61228bd976f7a3e0f)
                    fsp(__n0cbe2530826620a35c083d1e.Tag.ToString + __n48986d85f8c0a0601ef7c44a.Tag.ToString, __n67399f7b7b578ddfb367d6e7)
                    ' This row's four keys share boxes with the row whose first-column box is
                    ' __nfd43c46a32827174ded67c66. As above, these later calls decide what any
                    ' value written into those boxes ends up being.
                    fsp(__n2d37035d29adb13da1bc43a5.Tag.ToString + __n4e399d0536e9eb556ea05e7c.Tag.ToString, __nfd43c46a32827174ded67c66)
                    fsp(__n2d37035d29adb13da1bc43a5.Tag.ToString + __na37473f76d4814e67eb34285.Tag.ToString, __n5afca95c7d5190420fa373fe)
                    fsp(__n2d37035d29adb13da1bc43a5.Tag.ToString + __naf6e7a8f6997348343d9e0e7.Tag.ToString, __nee3747da99ef96634d147b4b)
                    fsp(__n2d37035d29adb13da1bc43a5.Tag.ToString + __n48986d85f8c0a0601ef7c44a.Tag.ToString, __nca48add3f02da5be26aadd79)
                    ' The final row's keys use its own four boxes, the same ones passed to fso in
                    ' the other branch.
                    fsp(__nf038decc242e73ab95e6a7bc.Tag.ToString + __n4e399d0536e9eb556ea05e7c.Tag.ToString, __nba3f41a0f9a89d07b7bfb26e)
                    fsp(__nf038decc242e73ab95e6a7bc.Tag.ToString + __na37473f76d4814e67eb34285.Tag.ToString, __n556fc67dccaa745d4770d698)
                    fsp(__nf038decc242e73ab95e6a7bc.Tag.ToString + __naf6e7a8f6997348343d9e0e7.Tag.ToString, __n742ef2bb209e9ea73760a276)
                    ' This is the last pair for fsp. Both branches end with the same key and box,
                    ' and nothing runs after either branch.
                    fsp(__nf038decc242e73ab95e6a7bc.Tag.ToString + __n48986d85f8c0a0601ef7c44a.Tag.ToString, __nb0dc5c381a7c21a3fa9fdc2b)
                End If
            End If
        End If
    End Sub
End Class
