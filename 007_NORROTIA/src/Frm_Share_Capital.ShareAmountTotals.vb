Partial Class Frm_Share_Capital
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Keeps a share capital total and a balance figure up to date as the user types, and refreshes
    ''' a grid of result boxes whenever one trigger box changes. Each total handler recomputes its
    ''' sum from every input box it reads rather than adjusting by the change, so the result depends
    ''' only on the boxes' current text, not on the order of edits. The refresh routine builds each
    ''' key by joining a row control's Tag to a column control's Tag. It then passes that key and a
    ''' target control to fst, with no state kept between calls.
    ''' </summary>
    Private Sub ShareAmount3_TextChanged(ByVal e As Object, ByVal i As System.EventArgs) Handles __n452ba1ddef80246c48be7690.TextChanged
        ' Val reads the leading number in each box and counts an empty or non-numeric box as zero,
        ' so "100", "", "50.5", "abc", "20" and "" give 170.5, written back as text.
        __n83891d7fe85c33e52c8b4e58.Text = Val(__n9652595f37edd08c51dfa265.Text) + Val(__n77adfc95029e73b173f60e55.Text) + Val(__n452ba1ddef80246c48be7690.Text) + Val(__n8f11b05da785e43e713d0377.Text) + Val(__n7cb7c4547cf2653590d7a9ac.Text) + Val(__n2f0fd1e89b8de1d57292742e.Text)
    End Sub

    ''' <summary>
    ''' Gives the same total as the handler above. Any of these boxes changing triggers a full
    ''' recompute of all six, so the total stays correct whichever box is edited.
    ''' </summary>
    Private Sub ShareAmount4_TextChanged(ByVal e As Object, ByVal i As System.EventArgs) Handles __n8f11b05da785e43e713d0377.TextChanged
        ' Val stops at the first character it cannot read as part of a number, so a typed "1,000"
        ' counts as 1, not 1000, in this total.
        __n83891d7fe85c33e52c8b4e58.Text = Val(__n9652595f37edd08c51dfa265.Text) + Val(__n77adfc95029e73b173f60e55.Text) + Val(__n452ba1ddef80246c48be7690.Text) + Val(__n8f11b05da785e43e713d0377.Text) + Val(__n7cb7c4547cf2653590d7a9ac.Text) + Val(__n2f0fd1e89b8de1d57292742e.Text)
    End Sub

    ''' <summary>
    ''' Shares the six-box formula with the other amount handlers. A change to the formula must be
    ''' made in every copy, or the total will differ depending on which box was edited last.
    ''' </summary>
    Private Sub ShareAmount5_TextChanged(ByVal e As Object, ByVal i As System.EventArgs) Handles __n7cb7c4547cf2653590d7a9ac.TextChanged
        __n83891d7fe85c33e52c8b4e58.Text = Val(__n9652595f37edd08c51dfa265.Text) + Val(__n77adfc95029e73b173f60e55.Text) + Val(__n452ba1ddef80246c48be7690.Text) + Val(__n8f11b05da785e43e713d0377.Text) + Val(__n7cb7c4547cf2653590d7a9ac.Text) + Val(__n2f0fd1e89b8de1d57292742e.Text)
    End Sub
    ''' <summary>
    ''' Includes its own box in the sum, so clearing this box drops its amount from the total as
    ''' zero rather than leaving the old value.
    ''' </summary>
    Private Sub ShareAmount6_TextChanged(ByVal e As Object, ByVal i As System.EventArgs) Handles __n2f0fd1e89b8de1d57292742e.TextChanged
        __n83891d7fe85c33e52c8b4e58.Text = Val(__n9652595f37edd08c51dfa265.Text) + Val(__n77adfc95029e73b173f60e55.Text) + Val(__n452ba1ddef80246c48be7690.Text) + Val(__n8f11b05da785e43e713d0377.Text) + Val(__n7cb7c4547cf2653590d7a9ac.Text) + Val(__n2f0fd1e89b8de1d57292742e.Text)
    End Sub

    ''' <summary>
    ''' Balance is first box plus additions minus deductions. It is recomputed in full on each
    ''' change, so it always matches the three boxes' current text.
    ''' </summary>
    Private Sub Additions_TextChanged(ByVal e As Object, ByVal i As System.EventArgs) Handles __n4e354948009000152409650b.TextChanged
        ' For example, 1000, 200 and 50 give 1150. A deduction larger than the other two gives a
        ' negative result such as "-300".
        __n8655173af1ec080de2dae0c6.Text = Val(__ndffc5883aeb580c84ea339b2.Text) + Val(__n4e354948009000152409650b.Text) - Val(__ndf5a59a3fc11519aaa5e9566.Text)
    End Sub

    ''' <summary>
    ''' Shares the balance formula with the additions handler, so editing either box gives the same
    ''' result for the same three inputs.
    ''' </summary>
    Private Sub Deductions_TextChanged(ByVal e As Object, ByVal i As System.EventArgs) Handles __ndf5a59a3fc11519aaa5e9566.TextChanged
        __n8655173af1ec080de2dae0c6.Text = Val(__ndffc5883aeb580c84ea339b2.Text) + Val(__n4e354948009000152409650b.Text) - Val(__ndf5a59a3fc11519aaa5e9566.Text)
    End Sub


    ''' <summary>
    ''' Has no parameters and runs on every text change of __n58f7b0780592032e4d8602a3. Every row
    ''' and column control it reads must have a Tag set, because Tag.ToString throws on Nothing. A
    ''' throw stops the remaining calls, leaving later targets unrefreshed.
    ''' </summary>
    Private Sub ftd() Handles __n58f7b0780592032e4d8602a3.TextChanged
        ' Keys are the row Tag followed directly by the column Tag with no separator. Row "1" with
        ' column "12" and row "11" with column "2" both give "112", so the tags must not combine
        ' ambiguously.
        fst(__nba2aef4e8af127c8f0356848.Tag.ToString() + __n4e399d0536e9eb556ea05e7c.Tag.ToString, __n0d8956e2d0bb1d75564b4539)
        fst(__n75046585de3d1d05fdf793a3.Tag.ToString() + __n4e399d0536e9eb556ea05e7c.Tag.ToString, __n8d5e7ecfce08e1f05caf21a2)
        fst(__na8e774a529ecac8cd402f402.Tag.ToString() + __n4e399d0536e9eb556ea05e7c.Tag.ToString, __ncf13d96a83a46484f881f389)
        fst(__n0b2971bb3cda0c3dbef0deb1.Tag.ToString() + __n4e399d0536e9eb556ea05e7c.Tag.ToString, __n1b660866f12d0bbf96a8dbde)
        fst(__n1d2e36c0b4cdd850e7b387b3.Tag.ToString() + __n4e399d0536e9eb556ea05e7c.Tag.ToString, __ned84881810218c8698a054fd)
        fst(__n7f5465b4bea12e7c94f8ff2e.Tag.ToString() + __n4e399d0536e9eb556ea05e7c.Tag.ToString, __n167fa3bd837a7c1db48f1fdd)
        fst(__nabaf3907d9d8ae0f0abff3e5.Tag.ToString() + __n4e399d0536e9eb556ea05e7c.Tag.ToString, __n9429193a40303966886d9f1d)
        fst(__n678feb3f747a2d2f550e9442.Tag.ToString() + __n4e399d0536e9eb556ea05e7c.Tag.ToString, __na5d1bfc41f7c667e3904d7c6)
        fst(__n4c989e7b0bdd8d9c81d6e18d.Tag.ToString() + __n4e399d0536e9eb556ea05e7c.Tag.ToString, __ne4c4dc8820db4972223043f6)
        fst(__n49958ca2e72a5dc877c0fa9f.Tag.ToString() + __n4e399d0536e9eb556ea05e7c.Tag.ToString, __n47f844a39ac23142445523cb)
        fst(__n27e585329a694b76ebd58676.Tag.ToString() + __n4e399d0536e9eb556ea05e7c.Tag.ToString, __n7a4f21b2c6b9c69afb76b227)
        fst(__n7ca19a2994e0f667ba5e504e.Tag.ToString() + __n4e399d0536e9eb556ea05e7c.Tag.ToString, __nbe6554d953b60391e44550af)
        ' Uses the row Tag alone as the key, without any column Tag, for a separate target.
        fst(__n7ca19a2994e0f667ba5e504e.Tag.ToString(), __n0ce3940bebf2b22a5d2108ec)
        fst(__n44602a999abbebedf7de0ae1.Tag.ToString() + __n4e399d0536e9eb556ea05e7c.Tag.ToString, __nfd43c46a32827174ded67c66)
        fst(__nfbc5bc32805d29f815000497.Tag.ToString() + __n4e399d0536e9eb556ea05e7c.Tag.ToString, __n7991e5727f4e5f4d6d8e679e)
        fst(__na7c8b8d447cd4c99415c906a.Tag.ToString() + __n4e399d0536e9eb556ea05e7c.Tag.ToString, __n97593e9d571686f39790eeee)
        fst(__nc3cc23dd4a7202e19f344b6a.Tag.ToString() + __n4e399d0536e9eb556ea05e7c.Tag.ToString, __n330f727f4b59150983aa6292)
        fst(__n9eefa461c6e7babd740914c9.Tag.ToString() + __n4e399d0536e9eb556ea05e7c.Tag.ToString, __n5ea6d85d0fbe5fe428c0ac09)
        ' As with the earlier single-tag call, only the row Tag forms the key here.
        fst(__n9eefa461c6e7babd740914c9.Tag.ToString, __nffd2b38b328fe2e10d03587f)

        ' Second column: the same row controls paired with the Tag of __na37473f76d4814e67eb34285,
        ' each sent to its own target.
        fst(__nba2aef4e8af127c8f0356848.Tag.ToString() + __na37473f76d4814e67eb34285.Tag.ToString, __nca6c6588fa01171b20074034)
        fst(__n75046585de3d1d05fdf793a3.Tag.ToString() + __na37473f76d4814e67eb34285.Tag.ToString, __n97eafe52c20479ce5d2e4479)
        fst(__na8e774a529ecac8cd402f402.Tag.ToString() + __na37473f76d4814e67eb34285.Tag.ToString, __n9b0d9ea2b13953454052944b)
        fst(__n0b2971bb3cda0c3dbef0deb1.Tag.ToString() + __na37473f76d4814e67eb34285.Tag.ToString, __n218dce40be32f613cff79013)
        fst(__n1d2e36c0b4cdd850e7b387b3.Tag.ToString() + __na37473f76d4814e67eb34285.Tag.ToString, __n9385514d971afeefb74d9e1a)
        fst(__n7f5465b4bea12e7c94f8ff2e.Tag.ToString() + __na37473f76d4814e67eb34285.Tag.ToString, __n2ecc640698d4b261e06ed01d)
        fst(__nabaf3907d9d8ae0f0abff3e5.Tag.ToString() + __na37473f76d4814e67eb34285.Tag.ToString, __nd41ab920863795a707bd1797)
        fst(__n678feb3f747a2d2f550e9442.Tag.ToString() + __na37473f76d4814e67eb34285.Tag.ToString, __n91f2c23bfd965fd6fbf8c7b3)
        fst(__n4c989e7b0bdd8d9c81d6e18d.Tag.ToString() + __na37473f76d4814e67eb34285.Tag.ToString, __nce175b867a1e88f9a5799858)

        fst(__n49958ca2e72a5dc877c0fa9f.Tag.ToString() + __na37473f76d4814e67eb34285.Tag.ToString, __n047da525b8931691a621d885)
        fst(__n27e585329a694b76ebd58676.Tag.ToString() + __na37473f76d4814e67eb34285.Tag.ToString, __n37bb3b15f28a17babc239305)
        fst(__n7ca19a2994e0f667ba5e504e.Tag.ToString() + __na37473f76d4814e67eb34285.Tag.ToString, __n2fa1b377bf67309f65e5e7bc)
        fst(__n44602a999abbebedf7de0ae1.Tag.ToString() + __na37473f76d4814e67eb34285.Tag.ToString, __n5afca95c7d5190420fa373fe)
        fst(__nfbc5bc32805d29f815000497.Tag.ToString() + __na37473f76d4814e67eb34285.Tag.ToString, __n6c166939bbd94a6b63f83d11)
        fst(__na7c8b8d447cd4c99415c906a.Tag.ToString() + __na37473f76d4814e67eb34285.Tag.ToString, __n67df21b268fabeed13b2f2e4)
        fst(__nc3cc23dd4a7202e19f344b6a.Tag.ToString() + __na37473f76d4814e67eb34285.Tag.ToString, __n9c85ae29c8bdc4831e0bebe9)
        fst(__n9eefa461c6e7babd740914c9.Tag.ToString() + __na37473f76d4814e67eb34285.Tag.ToString, __nab34c342b3b99152861b162b)

        ' Third column, keyed on the Tag of __naf6e7a8f6997348343d9e0e7. The rows appear in the
        ' same order as in the first two columns.
        fst(__nba2aef4e8af127c8f0356848.Tag.ToString() + __naf6e7a8f6997348343d9e0e7.Tag.ToString, __nce43ee4403938454977cd110)
        fst(__n75046585de3d1d05fdf793a3.Tag.ToString() + __naf6e7a8f6997348343d9e0e7.Tag.ToString, __n3c71c1a61228bd976f7a3e0f)
        fst(__na8e774a529ecac8cd402f402.Tag.ToString() + __naf6e7a8f6997348343d9e0e7.Tag.ToString, __n131cb2a662cfa434ccfd981f)
        fst(__n0b2971bb3cda0c3dbef0deb1.Tag.ToString() + __naf6e7a8f6997348343d9e0e7.Tag.ToString, __n453c5964ad7110b8e05e51d3)
        fst(__n1d2e36c0b4cdd850e7b387b3.Tag.ToString() + __naf6e7a8f6997348343d9e0e7.Tag.ToString, __nc42522128b49193de8cd45d8)
        fst(__n7f5465b4bea12e7c94f8ff2e.Tag.ToString() + __naf6e7a8f6997348343d9e0e7.Tag.ToString, __n39d286a801db89a2f9790778)
        fst(__nabaf3907d9d8ae0f0abff3e5.Tag.ToString() + __naf6e7a8f6997348343d9e0e7.Tag.ToString, __nd388221116240aed3ee378a5)
        fst(__n678feb3f747a2d2f550e9442.Tag.ToString() + __naf6e7a8f6997348343d9e0e7.Tag.ToString, __naa885d1d2fc9879a4af1d726)
        fst(__n4c989e7b0bdd8d9c81d6e18d.Tag.ToString() + __naf6e7a8f6997348343d9e0e7.Tag.ToString, __n5ed9f33e4b004682e03bed14)
        fst(__n49958ca2e72a5dc877c0fa9f.Tag.ToString() + __naf6e7a8f6997348343d9e0e7.Tag.ToString, __n53bd9133146631a2a2a89188)
        fst(__n27e585329a694b76ebd58676.Tag.ToString() + __naf6e7a8f6997348343d9e0e7.Tag.ToString, __n83cc0c779806c41457a9e876)
        fst(__n7ca19a2994e0f667ba5e504e.Tag.ToString() + __naf6e7a8f6997348343d9e0e7.Tag.ToString, __n1d862ab0c2c6246bdfa5a7e5)
        fst(__n44602a999abbebedf7de0ae1.Tag.ToString() + __naf6e7a8f6997348343d9e0e7.Tag.ToString, __nee3747da99ef96634d147b4b)
        fst(__nfbc5bc32805d29f815000497.Tag.ToString() + __naf6e7a8f6997348343d9e0e7.Tag.ToString, __n9fb9d223021739797a567e44)
        fst(__na7c8b8d447cd4c99415c906a.Tag.ToString() + __naf6e7a8f6997348343d9e0e7.Tag.ToString, __n4a35ad75f928b2364bae7003)
        fst(__nc3cc23dd4a7202e19f344b6a.Tag.ToString() + __naf6e7a8f6997348343d9e0e7.Tag.ToString, __n60f36778672960a29dea1793)
        fst(__n9eefa461c6e7babd740914c9.Tag.ToString() + __naf6e7a8f6997348343d9e0e7.Tag.ToString, __n05565904fe65aa6c49626e54)

        ' Fourth column, keyed on the Tag of __n48986d85f8c0a0601ef7c44a. It starts at the
        ' __n75046585de3d1d05fdf793a3 row, so no call here uses the __nba2aef4e8af127c8f0356848
        ' row.
        fst(__n75046585de3d1d05fdf793a3.Tag.ToString() + __n48986d85f8c0a0601ef7c44a.Tag.ToString, __n67399f7b7b578ddfb367d6e7)
        fst(__na8e774a529ecac8cd402f402.Tag.ToString() + __n48986d85f8c0a0601ef7c44a.Tag.ToString, __n2e02f7288d8ba05c1d03e7f5)
        fst(__n0b2971bb3cda0c3dbef0deb1.Tag.ToString() + __n48986d85f8c0a0601ef7c44a.Tag.ToString, __nf700d2c90e33a34b079f7004)
        fst(__n1d2e36c0b4cdd850e7b387b3.Tag.ToString() + __n48986d85f8c0a0601ef7c44a.Tag.ToString, __n86cf384458ee22739ac999ee)
        fst(__n7f5465b4bea12e7c94f8ff2e.Tag.ToString() + __n48986d85f8c0a0601ef7c44a.Tag.ToString, __nd10c8375d0a88efd1bb0fa1a)
        fst(__nabaf3907d9d8ae0f0abff3e5.Tag.ToString() + __n48986d85f8c0a0601ef7c44a.Tag.ToString, __ncde0a477c1bd5d1169068fae)
        fst(__n678feb3f747a2d2f550e9442.Tag.ToString() + __n48986d85f8c0a0601ef7c44a.Tag.ToString, __n92eba72bd612cf1d4846597b)
        fst(__n4c989e7b0bdd8d9c81d6e18d.Tag.ToString() + __n48986d85f8c0a0601ef7c44a.Tag.ToString, __n0dcf836e8c7001d0faf4a4b2)

        fst(__n49958ca2e72a5dc877c0fa9f.Tag.ToString() + __n48986d85f8c0a0601ef7c44a.Tag.ToString, __n7306c1520838bd3b312946c6)
        fst(__n27e585329a694b76ebd58676.Tag.ToString() + __n48986d85f8c0a0601ef7c44a.Tag.ToString, __nf67213595624d183689a4109)
        fst(__n7ca19a2994e0f667ba5e504e.Tag.ToString() + __n48986d85f8c0a0601ef7c44a.Tag.ToString, __n6cd1a1a840a03e7e590161f9)
        fst(__n44602a999abbebedf7de0ae1.Tag.ToString() + __n48986d85f8c0a0601ef7c44a.Tag.ToString, __nca48add3f02da5be26aadd79)
        fst(__nfbc5bc32805d29f815000497.Tag.ToString() + __n48986d85f8c0a0601ef7c44a.Tag.ToString, __ncc3b39181a7b3677e834cc35)
        fst(__na7c8b8d447cd4c99415c906a.Tag.ToString() + __n48986d85f8c0a0601ef7c44a.Tag.ToString, __nbc5959f43bc6e47175374b67)
        fst(__nc3cc23dd4a7202e19f344b6a.Tag.ToString() + __n48986d85f8c0a0601ef7c44a.Tag.ToString, __n65d0cdc55364cc2d9439ebcf)
        fst(__n9eefa461c6e7babd740914c9.Tag.ToString() + __n48986d85f8c0a0601ef7c44a.Tag.ToString, __n0c5490ca2f6d61c2d410e790)

        ' These four calls reuse the targets already passed with the __n75046585de3d1d05fdf793a3
        ' row in each column. Running after those calls, whatever fst does with this row's key on
        ' those controls happens last.
        fst(__n0cbe2530826620a35c083d1e.Tag.ToString() + __n4e399d0536e9eb556ea05e7c.Tag.ToString, __n8d5e7ecfce08e1f05caf21a2)
        fst(__n0cbe2530826620a35c083d1e.Tag.ToString() + __na37473f76d4814e67eb34285.Tag.ToString, __n97eafe52c20479ce5d2e4479)
        fst(__n0cbe2530826620a35c083d1e.Tag.ToString() + __naf6e7a8f6997348343d9e0e7.Tag.ToString, __n3c71c1a61228bd976f7a3e0f)
        fst(__n0cbe2530826620a35c083d1e.Tag.ToString() + __n48986d85f8c0a0601ef7c44a.Tag.ToString, __n67399f7b7b578ddfb367d6e7)

        ' The same reuse applies here: these targets were already passed with the
        ' __n44602a999abbebedf7de0ae1 row keys earlier, and these calls come after them.
        fst(__n2d37035d29adb13da1bc43a5.Tag.ToString() + __n4e399d0536e9eb556ea05e7c.Tag.ToString, __nfd43c46a32827174ded67c66)
        fst(__n2d37035d29adb13da1bc43a5.Tag.ToString() + __na37473f76d4814e67eb34285.Tag.ToString, __n5afca95c7d5190420fa373fe)
        fst(__n2d37035d29adb13da1bc43a5.Tag.ToString() + __naf6e7a8f6997348343d9e0e7.Tag.ToString, __nee3747da99ef96634d147b4b)
        fst(__n2d37035d29adb13da1bc43a5.Tag.ToString() + __n48986d85f8c0a0601ef7c44a.Tag.ToString, __nca48add3f02da5be26aadd79)

        ' This row's four keys go to targets that no other call in this routine uses.
        fst(__nf038decc242e73ab95e6a7bc.Tag.ToString() + __n4e399d0536e9eb556ea05e7c.Tag.ToString, __nba3f41a0f9a89d07b7bfb26e)
        fst(__nf038decc242e73ab95e6a7bc.Tag.ToString() + __na37473f76d4814e67eb34285.Tag.ToString, __n556fc67dccaa745d4770d698)
        fst(__nf038decc242e73ab95e6a7bc.Tag.ToString() + __naf6e7a8f6997348343d9e0e7.Tag.ToString, __n742ef2bb209e9ea73760a276)
        fst(__nf038decc242e73ab95e6a7bc.Tag.ToString() + __n48986d85f8c0a0601ef7c44a.Tag.ToString, __nb0dc5c381a7c21a3fa9fdc2b)
    End Sub

End Class
