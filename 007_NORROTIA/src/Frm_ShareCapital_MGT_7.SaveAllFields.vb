Partial Class Frm_ShareCapital_MGT_7
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Passes every amount box of the form to gdl, one call per box. Each call gets a key built at
    ''' call time from label Tag text, followed by the box. Because each key is read from Tag when
    ''' the call runs, the labels' Tags must already be set before gdm is called, and a Tag changed
    ''' afterwards does not alter a key already passed. Any label whose Tag is Nothing makes
    ''' Tag.ToString throw a NullReferenceException, which skips every call after it.
    ''' </summary>
    Private Sub gdm()
        ' First grid: three row labels (___nbeead77994cf573341ec17b5,
        ' ___n4d7b3ef7300acf70c892d832, ___nf299791cddd3d6664f667084) crossed with five column
        ' labels, fifteen boxes in all, grouped by column. The key is the row tag followed
        ' directly by the column tag with no separator, so row tag "R1" and column tag "C1" give
        ' "R1C1". Keys stay distinct only if pairs never run together: "A" + "BC" and "AB" + "C"
        ' both give "ABC".
        Me.gdl(Me.___nbeead77994cf573341ec17b5.Tag.ToString + Me.___ne52d9c508c502347344d8c07.Tag.ToString, Me.___ne77b9a9ae9e30b0dbdb6f510)
        Me.gdl(Me.___n4d7b3ef7300acf70c892d832.Tag.ToString + Me.___ne52d9c508c502347344d8c07.Tag.ToString, Me.___n67586e98fad27da0b9968bc0)
        Me.gdl(Me.___nf299791cddd3d6664f667084.Tag.ToString + Me.___ne52d9c508c502347344d8c07.Tag.ToString, Me.___nca358758f6d27e6cf4527293)
        ' Second column, ___n2f0fd1e89b8de1d57292742e, with the same three rows in the same order,
        ' so only the column half of each key changes.
        Me.gdl(Me.___nbeead77994cf573341ec17b5.Tag.ToString + Me.___n2f0fd1e89b8de1d57292742e.Tag.ToString, Me.___n01ba4719c80b6fe911b091a7)
        Me.gdl(Me.___n4d7b3ef7300acf70c892d832.Tag.ToString + Me.___n2f0fd1e89b8de1d57292742e.Tag.ToString, Me.___nef6cbd2161eaea7943ce8693)
        Me.gdl(Me.___nf299791cddd3d6664f667084.Tag.ToString + Me.___n2f0fd1e89b8de1d57292742e.Tag.ToString, Me.___nc555eab45d08845ae9f10d45)
        ' Third column, ___nab897fbdedfa502b2d839b6a, same row order.
        Me.gdl(Me.___nbeead77994cf573341ec17b5.Tag.ToString + Me.___nab897fbdedfa502b2d839b6a.Tag.ToString, Me.___n83891d7fe85c33e52c8b4e58)
        Me.gdl(Me.___n4d7b3ef7300acf70c892d832.Tag.ToString + Me.___nab897fbdedfa502b2d839b6a.Tag.ToString, Me.___n7cb7c4547cf2653590d7a9ac)
        Me.gdl(Me.___nf299791cddd3d6664f667084.Tag.ToString + Me.___nab897fbdedfa502b2d839b6a.Tag.ToString, Me.___n452ba1ddef80246c48be7690)
        ' Fourth column, ___n4a64a107f0cb32536e5bce6c, same row order.
        Me.gdl(Me.___nbeead77994cf573341ec17b5.Tag.ToString + Me.___n4a64a107f0cb32536e5bce6c.Tag.ToString, Me.___n58f7b0780592032e4d8602a3)
        Me.gdl(Me.___n4d7b3ef7300acf70c892d832.Tag.ToString + Me.___n4a64a107f0cb32536e5bce6c.Tag.ToString, Me.___n68aa2e2ee5dff96e3355e6c7)
        Me.gdl(Me.___nf299791cddd3d6664f667084.Tag.ToString + Me.___n4a64a107f0cb32536e5bce6c.Tag.ToString, Me.___n8f11b05da785e43e713d0377)
        ' Fifth and last column of the first grid, ___n2b4c342f5433ebe591a1da77. After these three
        ' calls, each of the fifteen boxes has one key made from one row tag and one column tag.
        Me.gdl(Me.___nbeead77994cf573341ec17b5.Tag.ToString + Me.___n2b4c342f5433ebe591a1da77.Tag.ToString, Me.___ndc0e9c3658a1a3ed1ec94274)
        Me.gdl(Me.___n4d7b3ef7300acf70c892d832.Tag.ToString + Me.___n2b4c342f5433ebe591a1da77.Tag.ToString, Me.___n9d1e0e2d9459d06523ad13e2)
        Me.gdl(Me.___nf299791cddd3d6664f667084.Tag.ToString + Me.___n2b4c342f5433ebe591a1da77.Tag.ToString, Me.___ne7cf46a078fed4fafd0b5e3a)
        ' Second grid: seventeen row labels, from ___n7f5465b4bea12e7c94f8ff2e to
        ' ___ne8546cc76760ca144478fd5a, crossed with column ___n167fa3bd837a7c1db48f1fdd. The same
        ' row order repeats in each later column group, so a row's boxes can be matched across
        ' groups by position.
        Me.gdl(Me.___n7f5465b4bea12e7c94f8ff2e.Tag.ToString + Me.___n167fa3bd837a7c1db48f1fdd.Tag.ToString, Me.___na5d1bfc41f7c667e3904d7c6)

        Me.gdl(Me.___n9c85ae29c8bdc4831e0bebe9.Tag.ToString + Me.___n167fa3bd837a7c1db48f1fdd.Tag.ToString, Me.___nabaf3907d9d8ae0f0abff3e5)
        Me.gdl(Me.___nc3cc23dd4a7202e19f344b6a.Tag.ToString + Me.___n167fa3bd837a7c1db48f1fdd.Tag.ToString, Me.___n330f727f4b59150983aa6292)
        Me.gdl(Me.___n05565904fe65aa6c49626e54.Tag.ToString + Me.___n167fa3bd837a7c1db48f1fdd.Tag.ToString, Me.___naa885d1d2fc9879a4af1d726)
        Me.gdl(Me.___nae73cbf5ed35a09a919057d9.Tag.ToString + Me.___n167fa3bd837a7c1db48f1fdd.Tag.ToString, Me.___n0c5490ca2f6d61c2d410e790)
        Me.gdl(Me.___ne52a17ac92fe77c8d553d5a4.Tag.ToString + Me.___n167fa3bd837a7c1db48f1fdd.Tag.ToString, Me.___na8d5dd63fba471ebcb1f3e8f)
        Me.gdl(Me.___n556fc67dccaa745d4770d698.Tag.ToString + Me.___n167fa3bd837a7c1db48f1fdd.Tag.ToString, Me.___n742ef2bb209e9ea73760a276)
        Me.gdl(Me.___n0cbe2530826620a35c083d1e.Tag.ToString + Me.___n167fa3bd837a7c1db48f1fdd.Tag.ToString, Me.___n2d37035d29adb13da1bc43a5)
        Me.gdl(Me.___n19d2caac5b173e21e7f0e6a7.Tag.ToString + Me.___n167fa3bd837a7c1db48f1fdd.Tag.ToString, Me.___n907fc8ee5625eb4ce539e155)
        Me.gdl(Me.___n332078622e9d44ebffd2e1df.Tag.ToString + Me.___n167fa3bd837a7c1db48f1fdd.Tag.ToString, Me.___n5ef358b2b0d9ec7733f53e68)
        Me.gdl(Me.___ne707bb0255363ce4af4d59c8.Tag.ToString + Me.___n167fa3bd837a7c1db48f1fdd.Tag.ToString, Me.___nf5ced90fd1be73a76a863237)
        Me.gdl(Me.___n62c5e5f8411632eb7f39af42.Tag.ToString + Me.___n167fa3bd837a7c1db48f1fdd.Tag.ToString, Me.___n88a570240d07fd1ed883b7b9)
        ' This key is the tag of row ___n62c5e5f8411632eb7f39af42 alone, with no column tag, for
        ' the separate box ___n1f18d650d205d71d934c3646. It must differ from every row-plus-column
        ' key here. For example, row tag "X" with column tag "Y" gives "XY", which would clash if
        ' some row tag were itself "XY".
        Me.gdl(Me.___n62c5e5f8411632eb7f39af42.Tag.ToString, Me.___n1f18d650d205d71d934c3646)
        Me.gdl(Me.___n34d9ef9208d1b26bc3c7c614.Tag.ToString + Me.___n167fa3bd837a7c1db48f1fdd.Tag.ToString, Me.___n3da5c199770b6698291ece54)
        Me.gdl(Me.___na352b1a99ea9f8e7a2db9014.Tag.ToString + Me.___n167fa3bd837a7c1db48f1fdd.Tag.ToString, Me.___n730cf5cef8fe9097fe1f450c)
        Me.gdl(Me.___ndf5a59a3fc11519aaa5e9566.Tag.ToString + Me.___n167fa3bd837a7c1db48f1fdd.Tag.ToString, Me.___n4e354948009000152409650b)
        Me.gdl(Me.___n5c6037e17112ad2502ced33a.Tag.ToString + Me.___n167fa3bd837a7c1db48f1fdd.Tag.ToString, Me.___necabcf9456f655b8133caeb0)
        Me.gdl(Me.___ne8546cc76760ca144478fd5a.Tag.ToString + Me.___n167fa3bd837a7c1db48f1fdd.Tag.ToString, Me.___n988af319139bfea146ca2abd)
        ' Same row-only key pattern, here for the last row, ___ne8546cc76760ca144478fd5a, and box
        ' ___nbd4fc42a21f1f860a1030e6e. These two calls are the only ones in the method whose key
        ' uses a row tag alone.
        Me.gdl(Me.___ne8546cc76760ca144478fd5a.Tag.ToString, Me.___nbd4fc42a21f1f860a1030e6e)
        ' Column ___nbc5959f43bc6e47175374b67, with the same seventeen rows in the same order and
        ' a distinct box for each row.
        Me.gdl(Me.___n7f5465b4bea12e7c94f8ff2e.Tag.ToString + Me.___nbc5959f43bc6e47175374b67.Tag.ToString, Me.___na7c8b8d447cd4c99415c906a)
        Me.gdl(Me.___n9c85ae29c8bdc4831e0bebe9.Tag.ToString + Me.___nbc5959f43bc6e47175374b67.Tag.ToString, Me.___n92eba72bd612cf1d4846597b)
        Me.gdl(Me.___nc3cc23dd4a7202e19f344b6a.Tag.ToString + Me.___nbc5959f43bc6e47175374b67.Tag.ToString, Me.___n65d0cdc55364cc2d9439ebcf)
        Me.gdl(Me.___n05565904fe65aa6c49626e54.Tag.ToString + Me.___nbc5959f43bc6e47175374b67.Tag.ToString, Me.___n2aebe12132ddb192f4a5160f)
        Me.gdl(Me.___nae73cbf5ed35a09a919057d9.Tag.ToString + Me.___nbc5959f43bc6e47175374b67.Tag.ToString, Me.___nab34c342b3b99152861b162b)
        Me.gdl(Me.___ne52a17ac92fe77c8d553d5a4.Tag.ToString + Me.___nbc5959f43bc6e47175374b67.Tag.ToString, Me.___n9eefa461c6e7babd740914c9)
        Me.gdl(Me.___n556fc67dccaa745d4770d698.Tag.ToString + Me.___nbc5959f43bc6e47175374b67.Tag.ToString, Me.___n421dd6c30feb9149b349ae67)
        Me.gdl(Me.___n0cbe2530826620a35c083d1e.Tag.ToString + Me.___nbc5959f43bc6e47175374b67.Tag.ToString, Me.___nba3f41a0f9a89d07b7bfb26e)
        Me.gdl(Me.___n19d2caac5b173e21e7f0e6a7.Tag.ToString + Me.___nbc5959f43bc6e47175374b67.Tag.ToString, Me.___nf25a3ecbac0116fdbb747757)
        Me.gdl(Me.___n332078622e9d44ebffd2e1df.Tag.ToString + Me.___nbc5959f43bc6e47175374b67.Tag.ToString, Me.___n690ba5b8a42559f61d848e99)
        Me.gdl(Me.___ne707bb0255363ce4af4d59c8.Tag.ToString + Me.___nbc5959f43bc6e47175374b67.Tag.ToString, Me.___n3ff9292ba5f21031dff50cc2)
        Me.gdl(Me.___n62c5e5f8411632eb7f39af42.Tag.ToString + Me.___nbc5959f43bc6e47175374b67.Tag.ToString, Me.___n434437dd2e551013d4d24b6c)
        Me.gdl(Me.___n34d9ef9208d1b26bc3c7c614.Tag.ToString + Me.___nbc5959f43bc6e47175374b67.Tag.ToString, Me.___nee9040f65c341855e070ff43)
        Me.gdl(Me.___na352b1a99ea9f8e7a2db9014.Tag.ToString + Me.___nbc5959f43bc6e47175374b67.Tag.ToString, Me.___n951a5261ad98036aba4de65a)
        Me.gdl(Me.___ndf5a59a3fc11519aaa5e9566.Tag.ToString + Me.___nbc5959f43bc6e47175374b67.Tag.ToString, Me.___n8d7f7d4d96368539325e532f)
        Me.gdl(Me.___n5c6037e17112ad2502ced33a.Tag.ToString + Me.___nbc5959f43bc6e47175374b67.Tag.ToString, Me.___n75046585de3d1d05fdf793a3)
        Me.gdl(Me.___ne8546cc76760ca144478fd5a.Tag.ToString + Me.___nbc5959f43bc6e47175374b67.Tag.ToString, Me.___n76041893ded822cad95e7825)

        ' Column ___ncde0a477c1bd5d1169068fae, again with all seventeen rows in the same order.
        Me.gdl(Me.___n7f5465b4bea12e7c94f8ff2e.Tag.ToString + Me.___ncde0a477c1bd5d1169068fae.Tag.ToString, Me.___n1d862ab0c2c6246bdfa5a7e5)
        Me.gdl(Me.___n9c85ae29c8bdc4831e0bebe9.Tag.ToString + Me.___ncde0a477c1bd5d1169068fae.Tag.ToString, Me.___n9429193a40303966886d9f1d)
        Me.gdl(Me.___nc3cc23dd4a7202e19f344b6a.Tag.ToString + Me.___ncde0a477c1bd5d1169068fae.Tag.ToString, Me.___n2d8a2f07b3508ed650e91220)
        Me.gdl(Me.___n05565904fe65aa6c49626e54.Tag.ToString + Me.___ncde0a477c1bd5d1169068fae.Tag.ToString, Me.___n14c85afd45ee6028313acea4)
        Me.gdl(Me.___nae73cbf5ed35a09a919057d9.Tag.ToString + Me.___ncde0a477c1bd5d1169068fae.Tag.ToString, Me.___n6d2bae4fd9f6892ec95bdbc8)
        Me.gdl(Me.___ne52a17ac92fe77c8d553d5a4.Tag.ToString + Me.___ncde0a477c1bd5d1169068fae.Tag.ToString, Me.___n5ea6d85d0fbe5fe428c0ac09)
        Me.gdl(Me.___n556fc67dccaa745d4770d698.Tag.ToString + Me.___ncde0a477c1bd5d1169068fae.Tag.ToString, Me.___nb4cc09a903fa62a167ff8ad0)
        Me.gdl(Me.___n0cbe2530826620a35c083d1e.Tag.ToString + Me.___ncde0a477c1bd5d1169068fae.Tag.ToString, Me.___nb0dc5c381a7c21a3fa9fdc2b)
        Me.gdl(Me.___n19d2caac5b173e21e7f0e6a7.Tag.ToString + Me.___ncde0a477c1bd5d1169068fae.Tag.ToString, Me.___nae592fea7a46588094901044)
        Me.gdl(Me.___n332078622e9d44ebffd2e1df.Tag.ToString + Me.___ncde0a477c1bd5d1169068fae.Tag.ToString, Me.___n3d73c0c831c942c1996ca667)
        Me.gdl(Me.___ne707bb0255363ce4af4d59c8.Tag.ToString + Me.___ncde0a477c1bd5d1169068fae.Tag.ToString, Me.___nbd3dd7a61e34584edd374ac1)
        Me.gdl(Me.___n62c5e5f8411632eb7f39af42.Tag.ToString + Me.___ncde0a477c1bd5d1169068fae.Tag.ToString, Me.___n2d88972e9536ba54deed37db)
        Me.gdl(Me.___n34d9ef9208d1b26bc3c7c614.Tag.ToString + Me.___ncde0a477c1bd5d1169068fae.Tag.ToString, Me.___n8655173af1ec080de2dae0c6)
        Me.gdl(Me.___na352b1a99ea9f8e7a2db9014.Tag.ToString + Me.___ncde0a477c1bd5d1169068fae.Tag.ToString, Me.___n4a095b18e3bbcbddb68389e0)
        Me.gdl(Me.___ndf5a59a3fc11519aaa5e9566.Tag.ToString + Me.___ncde0a477c1bd5d1169068fae.Tag.ToString, Me.___nbd6e29718aa3b7dd0d1df56c)
        Me.gdl(Me.___n5c6037e17112ad2502ced33a.Tag.ToString + Me.___ncde0a477c1bd5d1169068fae.Tag.ToString, Me.___n57a811f1ed181bb2fd2786c1)
        Me.gdl(Me.___ne8546cc76760ca144478fd5a.Tag.ToString + Me.___ncde0a477c1bd5d1169068fae.Tag.ToString, Me.___nd26b715881de3752c4e857a1)

        ' Column ___n97593e9d571686f39790eeee starts at the second row,
        ' ___n9c85ae29c8bdc4831e0bebe9, so this group has sixteen calls. No key pairs
        ' ___n7f5465b4bea12e7c94f8ff2e with this column.
        Me.gdl(Me.___n9c85ae29c8bdc4831e0bebe9.Tag.ToString + Me.___n97593e9d571686f39790eeee.Tag.ToString, Me.___n60f36778672960a29dea1793)
        Me.gdl(Me.___nc3cc23dd4a7202e19f344b6a.Tag.ToString + Me.___n97593e9d571686f39790eeee.Tag.ToString, Me.___n91f2c23bfd965fd6fbf8c7b3)
        Me.gdl(Me.___n05565904fe65aa6c49626e54.Tag.ToString + Me.___n97593e9d571686f39790eeee.Tag.ToString, Me.___na7f9045547466ec8dd4ae6db)
        Me.gdl(Me.___nae73cbf5ed35a09a919057d9.Tag.ToString + Me.___n97593e9d571686f39790eeee.Tag.ToString, Me.___nf0f639189843668f480629df)
        Me.gdl(Me.___ne52a17ac92fe77c8d553d5a4.Tag.ToString + Me.___n97593e9d571686f39790eeee.Tag.ToString, Me.___n0ce3940bebf2b22a5d2108ec)

        Me.gdl(Me.___n556fc67dccaa745d4770d698.Tag.ToString + Me.___n97593e9d571686f39790eeee.Tag.ToString, Me.___nffd2b38b328fe2e10d03587f)
        Me.gdl(Me.___n0cbe2530826620a35c083d1e.Tag.ToString + Me.___n97593e9d571686f39790eeee.Tag.ToString, Me.___nf038decc242e73ab95e6a7bc)
        Me.gdl(Me.___n19d2caac5b173e21e7f0e6a7.Tag.ToString + Me.___n97593e9d571686f39790eeee.Tag.ToString, Me.___n873003201bf934ec46e1bb3e)
        Me.gdl(Me.___n332078622e9d44ebffd2e1df.Tag.ToString + Me.___n97593e9d571686f39790eeee.Tag.ToString, Me.___n14016934aaeb3931346dc771)
        Me.gdl(Me.___ne707bb0255363ce4af4d59c8.Tag.ToString + Me.___n97593e9d571686f39790eeee.Tag.ToString, Me.___nc8375c97ff4de7ffd388c9d4)

        ' The rest of this column follows the usual row order through
        ' ___ne8546cc76760ca144478fd5a; no row-only key is passed in this group.
        Me.gdl(Me.___n62c5e5f8411632eb7f39af42.Tag.ToString + Me.___n97593e9d571686f39790eeee.Tag.ToString, Me.___n067dba1d4cb3765f24fcd163)
        Me.gdl(Me.___n34d9ef9208d1b26bc3c7c614.Tag.ToString + Me.___n97593e9d571686f39790eeee.Tag.ToString, Me.___nc79b932e1e1da3c0e098e5ad)
        Me.gdl(Me.___na352b1a99ea9f8e7a2db9014.Tag.ToString + Me.___n97593e9d571686f39790eeee.Tag.ToString, Me.___nddc33e37775dda87f02e504e)
        Me.gdl(Me.___ndf5a59a3fc11519aaa5e9566.Tag.ToString + Me.___n97593e9d571686f39790eeee.Tag.ToString, Me.___ndffc5883aeb580c84ea339b2)
        Me.gdl(Me.___n5c6037e17112ad2502ced33a.Tag.ToString + Me.___n97593e9d571686f39790eeee.Tag.ToString, Me.___na8b1b4fe0930de4baff9b552)
        Me.gdl(Me.___ne8546cc76760ca144478fd5a.Tag.ToString + Me.___n97593e9d571686f39790eeee.Tag.ToString, Me.___nd2b626dae0c97499d0cc2bdc)


        ' The boxes here are the same ones already passed for row ___n9c85ae29c8bdc4831e0bebe9 in
        ' the same four columns, now keyed with row ___nd10c8375d0a88efd1bb0fa1a. For example,
        ' ___nabaf3907d9d8ae0f0abff3e5 first gets the tag of ___n9c85ae29c8bdc4831e0bebe9 plus the
        ' tag of ___n167fa3bd837a7c1db48f1fdd, and here gets the tag of
        ' ___nd10c8375d0a88efd1bb0fa1a plus that same column tag. Changing either row's Tag
        ' changes only that row's key.
        Me.gdl(Me.___nd10c8375d0a88efd1bb0fa1a.Tag.ToString + Me.___n167fa3bd837a7c1db48f1fdd.Tag.ToString, Me.___nabaf3907d9d8ae0f0abff3e5)
        Me.gdl(Me.___nd10c8375d0a88efd1bb0fa1a.Tag.ToString + Me.___nbc5959f43bc6e47175374b67.Tag.ToString, Me.___n92eba72bd612cf1d4846597b)
        Me.gdl(Me.___nd10c8375d0a88efd1bb0fa1a.Tag.ToString + Me.___ncde0a477c1bd5d1169068fae.Tag.ToString, Me.___n9429193a40303966886d9f1d)
        Me.gdl(Me.___nd10c8375d0a88efd1bb0fa1a.Tag.ToString + Me.___n97593e9d571686f39790eeee.Tag.ToString, Me.___n60f36778672960a29dea1793)
        ' Same reuse for row ___n6c166939bbd94a6b63f83d11, which gets the four boxes of row
        ' ___n34d9ef9208d1b26bc3c7c614 in the same column order.
        Me.gdl(Me.___n6c166939bbd94a6b63f83d11.Tag.ToString + Me.___n167fa3bd837a7c1db48f1fdd.Tag.ToString, Me.___n3da5c199770b6698291ece54)
        Me.gdl(Me.___n6c166939bbd94a6b63f83d11.Tag.ToString + Me.___nbc5959f43bc6e47175374b67.Tag.ToString, Me.___nee9040f65c341855e070ff43)
        Me.gdl(Me.___n6c166939bbd94a6b63f83d11.Tag.ToString + Me.___ncde0a477c1bd5d1169068fae.Tag.ToString, Me.___n8655173af1ec080de2dae0c6)
        Me.gdl(Me.___n6c166939bbd94a6b63f83d11.Tag.ToString + Me.___n97593e9d571686f39790eeee.Tag.ToString, Me.___nc79b932e1e1da3c0e098e5ad)
        ' Row ___nfbc5bc32805d29f815000497 across the same four columns, but with boxes that are
        ' passed nowhere else in the method.
        Me.gdl(Me.___nfbc5bc32805d29f815000497.Tag.ToString + Me.___n167fa3bd837a7c1db48f1fdd.Tag.ToString, Me.___n9fb9d223021739797a567e44)
        Me.gdl(Me.___nfbc5bc32805d29f815000497.Tag.ToString + Me.___nbc5959f43bc6e47175374b67.Tag.ToString, Me.___n7991e5727f4e5f4d6d8e679e)
        Me.gdl(Me.___nfbc5bc32805d29f815000497.Tag.ToString + Me.___ncde0a477c1bd5d1169068fae.Tag.ToString, Me.___n6cd1a1a840a03e7e590161f9)
        Me.gdl(Me.___nfbc5bc32805d29f815000497.Tag.ToString + Me.___n97593e9d571686f39790eeee.Tag.ToString, Me.___nd41ab920863795a707bd1797)
        ' The only call with three arguments. Its key is the Tag of ___nd388221116240aed3ee378a5
        ' alone, converted with CStr instead of ToString, and two members follow it, so a gdl
        ' overload of that shape is used here.
        Me.gdl(CStr(Me.___nd388221116240aed3ee378a5.Tag), Me.___n2ecc640698d4b261e06ed01d, Me.___n7ca19a2994e0f667ba5e504e)
        ' Last grid: rows ___n56b0b5c83946730ecf5ab1ec and ___n0dcf836e8c7001d0faf4a4b2 crossed
        ' with columns ___nce175b867a1e88f9a5799858 and ___ned84881810218c8698a054fd. Unlike the
        ' grids above, calls here are grouped by row, with both columns of one row before the
        ' next; each key is still row tag then column tag.
        Me.gdl(Me.___n56b0b5c83946730ecf5ab1ec.Tag.ToString + Me.___nce175b867a1e88f9a5799858.Tag.ToString, Me.___n39d286a801db89a2f9790778)
        Me.gdl(Me.___n56b0b5c83946730ecf5ab1ec.Tag.ToString + Me.___ned84881810218c8698a054fd.Tag.ToString, Me.___n1d2e36c0b4cdd850e7b387b3)
        ' Second row of the small grid. Its keys differ from the first row's only in the row-tag
        ' prefix, so the two row labels need distinct tags.
        Me.gdl(Me.___n0dcf836e8c7001d0faf4a4b2.Tag.ToString + Me.___nce175b867a1e88f9a5799858.Tag.ToString, Me.___n5afca95c7d5190420fa373fe)
        Me.gdl(Me.___n0dcf836e8c7001d0faf4a4b2.Tag.ToString + Me.___ned84881810218c8698a054fd.Tag.ToString, Me.___nca48add3f02da5be26aadd79)
    End Sub

End Class
