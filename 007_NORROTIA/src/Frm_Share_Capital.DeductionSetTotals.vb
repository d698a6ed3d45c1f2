Partial Public Class Frm_Share_Capital
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Keeps two sets of derived boxes up to date while amounts are typed: each set adds ten
    ''' share-class boxes into a total, adds four deduction boxes into a deduction total, and writes
    ''' a net figure of additions minus deductions. Handlers fva to fvd serve the first set and fve
    ''' to fvh the second, and each one fires on a single box's TextChanged. A handler for a
    ''' share-class box rewrites the total and the net, and a handler for a deduction box rewrites
    ''' the deduction total and the net. Every formula reads the boxes afresh, so no running state
    ''' is kept and the handlers can run in any order. Each box is read with Val, so an empty or
    ''' non-numeric box counts as 0, and parsing stops at the first character that is not part of a
    ''' number.
    ''' </summary>
    Private Sub fva(ByVal e As Object, ByVal i As System.EventArgs) Handles __n1d862ab0c2c6246bdfa5a7e5.TextChanged
        ' Sums the ten share-class boxes into __n3c71c1a61228bd976f7a3e0f. For example, "1000" in
        ' __n131cb2a662cfa434ccfd981f, "500" in __n1d862ab0c2c6246bdfa5a7e5 and the rest empty
        ' gives 1500, and "1,000" would count as 1 because Val stops at the comma.
        Me.__n3c71c1a61228bd976f7a3e0f.Text = Val(Me.__n131cb2a662cfa434ccfd981f.Text) + Val(Me.__n453c5964ad7110b8e05e51d3.Text) + Val(Me.__nc42522128b49193de8cd45d8.Text) + Val(Me.__n39d286a801db89a2f9790778.Text) + Val(Me.__nd388221116240aed3ee378a5.Text) + Val(Me.__naa885d1d2fc9879a4af1d726.Text) + Val(Me.__n5ed9f33e4b004682e03bed14.Text) + Val(Me.__n53bd9133146631a2a2a89188.Text) + Val(Me.__n83cc0c779806c41457a9e876.Text) + Val(Me.__n1d862ab0c2c6246bdfa5a7e5.Text)
        ' Net is __nce43ee4403938454977cd110 plus the same ten boxes minus the four deductions.
        ' That first box is not part of the total above, so net is not simply total minus
        ' deductions. With "200" there, the 1500 above, and "100" and "50" as deductions, net is
        ' 200 + 1500 - 150 = 1550. The deduction sum is already a Double when the outer Val
        ' receives it.
        Me.__n742ef2bb209e9ea73760a276.Text = Val(Me.__nce43ee4403938454977cd110.Text) + Val(Me.__n131cb2a662cfa434ccfd981f.Text) + Val(Me.__n453c5964ad7110b8e05e51d3.Text) + Val(Me.__nc42522128b49193de8cd45d8.Text) + Val(Me.__n39d286a801db89a2f9790778.Text) + Val(Me.__nd388221116240aed3ee378a5.Text) + Val(Me.__naa885d1d2fc9879a4af1d726.Text) + Val(Me.__n5ed9f33e4b004682e03bed14.Text) + Val(Me.__n53bd9133146631a2a2a89188.Text) + Val(Me.__n83cc0c779806c41457a9e876.Text) + Val(Me.__n1d862ab0c2c6246bdfa5a7e5.Text) - Val(Val(Me.__n9fb9d223021739797a567e44.Text) + Val(Me.__n4a35ad75f928b2364bae7003.Text) + Val(Me.__n60f36778672960a29dea1793.Text) + Val(Me.__n05565904fe65aa6c49626e54.Text))

    End Sub

    ''' <summary>
    ''' Fires when the second deduction box of the first set changes. Changes to the first deduction
    ''' box, __n9fb9d223021739797a567e44, are not handled by any method here.
    ''' </summary>
    Private Sub fvb(ByVal e As Object, ByVal i As System.EventArgs) Handles __n4a35ad75f928b2364bae7003.TextChanged
        ' Deduction total for the first set. It is recomputed from all four boxes, not adjusted by
        ' the change, so repeated edits cannot drift.
        Me.__nee3747da99ef96634d147b4b.Text = Val(Me.__n9fb9d223021739797a567e44.Text) + Val(Me.__n4a35ad75f928b2364bae7003.Text) + Val(Me.__n60f36778672960a29dea1793.Text) + Val(Me.__n05565904fe65aa6c49626e54.Text)
        ' Same net formula as in fva. It sums the deductions directly instead of reading the total
        ' just written, so it does not depend on the line above running first.
        Me.__n742ef2bb209e9ea73760a276.Text = Val(Me.__nce43ee4403938454977cd110.Text) + Val(Me.__n131cb2a662cfa434ccfd981f.Text) + Val(Me.__n453c5964ad7110b8e05e51d3.Text) + Val(Me.__nc42522128b49193de8cd45d8.Text) + Val(Me.__n39d286a801db89a2f9790778.Text) + Val(Me.__nd388221116240aed3ee378a5.Text) + Val(Me.__naa885d1d2fc9879a4af1d726.Text) + Val(Me.__n5ed9f33e4b004682e03bed14.Text) + Val(Me.__n53bd9133146631a2a2a89188.Text) + Val(Me.__n83cc0c779806c41457a9e876.Text) + Val(Me.__n1d862ab0c2c6246bdfa5a7e5.Text) - Val(Val(Me.__n9fb9d223021739797a567e44.Text) + Val(Me.__n4a35ad75f928b2364bae7003.Text) + Val(Me.__n60f36778672960a29dea1793.Text) + Val(Me.__n05565904fe65aa6c49626e54.Text))

    End Sub

    ''' <summary>
    ''' Third deduction box of the first set. The body matches fvb, so any change to either formula
    ''' must be copied into every handler of this set.
    ''' </summary>
    Private Sub fvc(ByVal e As Object, ByVal i As System.EventArgs) Handles __n60f36778672960a29dea1793.TextChanged
        Me.__nee3747da99ef96634d147b4b.Text = Val(Me.__n9fb9d223021739797a567e44.Text) + Val(Me.__n4a35ad75f928b2364bae7003.Text) + Val(Me.__n60f36778672960a29dea1793.Text) + Val(Me.__n05565904fe65aa6c49626e54.Text)
        ' The net again includes __nce43ee4403938454977cd110, which appears in no total.
        Me.__n742ef2bb209e9ea73760a276.Text = Val(Me.__nce43ee4403938454977cd110.Text) + Val(Me.__n131cb2a662cfa434ccfd981f.Text) + Val(Me.__n453c5964ad7110b8e05e51d3.Text) + Val(Me.__nc42522128b49193de8cd45d8.Text) + Val(Me.__n39d286a801db89a2f9790778.Text) + Val(Me.__nd388221116240aed3ee378a5.Text) + Val(Me.__naa885d1d2fc9879a4af1d726.Text) + Val(Me.__n5ed9f33e4b004682e03bed14.Text) + Val(Me.__n53bd9133146631a2a2a89188.Text) + Val(Me.__n83cc0c779806c41457a9e876.Text) + Val(Me.__n1d862ab0c2c6246bdfa5a7e5.Text) - Val(Val(Me.__n9fb9d223021739797a567e44.Text) + Val(Me.__n4a35ad75f928b2364bae7003.Text) + Val(Me.__n60f36778672960a29dea1793.Text) + Val(Me.__n05565904fe65aa6c49626e54.Text))

    End Sub

    ''' <summary>
    ''' Fourth deduction box of the first set. Its two lines are identical to fvb and fvc.
    ''' </summary>
    Private Sub fvd(ByVal e As Object, ByVal i As System.EventArgs) Handles __n05565904fe65aa6c49626e54.TextChanged
        ' Writing this Text and the net's Text assigns a Double to a String property, which
        ' depends on implicit conversion being allowed.
        Me.__nee3747da99ef96634d147b4b.Text = Val(Me.__n9fb9d223021739797a567e44.Text) + Val(Me.__n4a35ad75f928b2364bae7003.Text) + Val(Me.__n60f36778672960a29dea1793.Text) + Val(Me.__n05565904fe65aa6c49626e54.Text)
        Me.__n742ef2bb209e9ea73760a276.Text = Val(Me.__nce43ee4403938454977cd110.Text) + Val(Me.__n131cb2a662cfa434ccfd981f.Text) + Val(Me.__n453c5964ad7110b8e05e51d3.Text) + Val(Me.__nc42522128b49193de8cd45d8.Text) + Val(Me.__n39d286a801db89a2f9790778.Text) + Val(Me.__nd388221116240aed3ee378a5.Text) + Val(Me.__naa885d1d2fc9879a4af1d726.Text) + Val(Me.__n5ed9f33e4b004682e03bed14.Text) + Val(Me.__n53bd9133146631a2a2a89188.Text) + Val(Me.__n83cc0c779806c41457a9e876.Text) + Val(Me.__n1d862ab0c2c6246bdfa5a7e5.Text) - Val(Val(Me.__n9fb9d223021739797a567e44.Text) + Val(Me.__n4a35ad75f928b2364bae7003.Text) + Val(Me.__n60f36778672960a29dea1793.Text) + Val(Me.__n05565904fe65aa6c49626e54.Text))

    End Sub

    ''' <summary>
    ''' Fires on the first share-class box of the second set and rewrites its total and net. The
    ''' deduction total __nca48add3f02da5be26aadd79 is left as it was.
    ''' </summary>
    Private Sub fve(ByVal e As Object, ByVal i As System.EventArgs) Handles __n2e02f7288d8ba05c1d03e7f5.TextChanged
        ' Total of the ten share-class boxes of the second set, written to
        ' __n67399f7b7b578ddfb367d6e7.
        Me.__n67399f7b7b578ddfb367d6e7.Text = Val(Me.__n2e02f7288d8ba05c1d03e7f5.Text) + Val(Me.__nf700d2c90e33a34b079f7004.Text) + Val(Me.__n86cf384458ee22739ac999ee.Text) + Val(Me.__nd10c8375d0a88efd1bb0fa1a.Text) + Val(Me.__ncde0a477c1bd5d1169068fae.Text) + Val(Me.__n92eba72bd612cf1d4846597b.Text) + Val(Me.__n0dcf836e8c7001d0faf4a4b2.Text) + Val(Me.__n7306c1520838bd3b312946c6.Text) + Val(Me.__nf67213595624d183689a4109.Text) + Val(Me.__n6cd1a1a840a03e7e590161f9.Text)
        ' Net for the second set is the ten boxes minus the four deductions, with no extra addend,
        ' so here net equals the total minus the deduction total. For example, a total of 800 and
        ' deductions of 30 and 20 give 750.
        Me.__nb0dc5c381a7c21a3fa9fdc2b.Text = Val(Me.__n2e02f7288d8ba05c1d03e7f5.Text) + Val(Me.__nf700d2c90e33a34b079f7004.Text) + Val(Me.__n86cf384458ee22739ac999ee.Text) + Val(Me.__nd10c8375d0a88efd1bb0fa1a.Text) + Val(Me.__ncde0a477c1bd5d1169068fae.Text) + Val(Me.__n92eba72bd612cf1d4846597b.Text) + Val(Me.__n0dcf836e8c7001d0faf4a4b2.Text) + Val(Me.__n7306c1520838bd3b312946c6.Text) + Val(Me.__nf67213595624d183689a4109.Text) + Val(Me.__n6cd1a1a840a03e7e590161f9.Text) - (Val(Me.__ncc3b39181a7b3677e834cc35.Text) + Val(Me.__nbc5959f43bc6e47175374b67.Text) + Val(Me.__n65d0cdc55364cc2d9439ebcf.Text) + Val(Me.__n0c5490ca2f6d61c2d410e790.Text))

    End Sub

    ''' <summary>
    ''' Second share-class box of the second set. Its body is the same as fve.
    ''' </summary>
    Private Sub fvf(ByVal e As Object, ByVal i As System.EventArgs) Handles __nf700d2c90e33a34b079f7004.TextChanged
        Me.__n67399f7b7b578ddfb367d6e7.Text = Val(Me.__n2e02f7288d8ba05c1d03e7f5.Text) + Val(Me.__nf700d2c90e33a34b079f7004.Text) + Val(Me.__n86cf384458ee22739ac999ee.Text) + Val(Me.__nd10c8375d0a88efd1bb0fa1a.Text) + Val(Me.__ncde0a477c1bd5d1169068fae.Text) + Val(Me.__n92eba72bd612cf1d4846597b.Text) + Val(Me.__n0dcf836e8c7001d0faf4a4b2.Text) + Val(Me.__n7306c1520838bd3b312946c6.Text) + Val(Me.__nf67213595624d183689a4109.Text) + Val(Me.__n6cd1a1a840a03e7e590161f9.Text)
        ' The deduction sum is in plain parentheses rather than the nested Val used by the first
        ' set, and the result is the same number.
        Me.__nb0dc5c381a7c21a3fa9fdc2b.Text = Val(Me.__n2e02f7288d8ba05c1d03e7f5.Text) + Val(Me.__nf700d2c90e33a34b079f7004.Text) + Val(Me.__n86cf384458ee22739ac999ee.Text) + Val(Me.__nd10c8375d0a88efd1bb0fa1a.Text) + Val(Me.__ncde0a477c1bd5d1169068fae.Text) + Val(Me.__n92eba72bd612cf1d4846597b.Text) + Val(Me.__n0dcf836e8c7001d0faf4a4b2.Text) + Val(Me.__n7306c1520838bd3b312946c6.Text) + Val(Me.__nf67213595624d183689a4109.Text) + Val(Me.__n6cd1a1a840a03e7e590161f9.Text) - (Val(Me.__ncc3b39181a7b3677e834cc35.Text) + Val(Me.__nbc5959f43bc6e47175374b67.Text) + Val(Me.__n65d0cdc55364cc2d9439ebcf.Text) + Val(Me.__n0c5490ca2f6d61c2d410e790.Text))

    End Sub

    ''' <summary>
    ''' Fires when the first deduction box of the second set changes. The other three deduction
    ''' boxes of this set, __nbc5959f43bc6e47175374b67, __n65d0cdc55364cc2d9439ebcf and
    ''' __n0c5490ca2f6d61c2d410e790, are not handled by any method here.
    ''' </summary>
    Private Sub fvg(ByVal e As Object, ByVal i As System.EventArgs) Handles __ncc3b39181a7b3677e834cc35.TextChanged, __nbc5959f43bc6e47175374b67.TextChanged
        ' Deduction total for the second set. It is recomputed from all four boxes.
        Me.__nca48add3f02da5be26aadd79.Text = Val(Me.__ncc3b39181a7b3677e834cc35.Text) + Val(Me.__nbc5959f43bc6e47175374b67.Text) + Val(Me.__n65d0cdc55364cc2d9439ebcf.Text) + Val(Me.__n0c5490ca2f6d61c2d410e790.Text)
        ' Net for the second set. This handler leaves the share-class total unchanged because no
        ' share-class box has changed.
        Me.__nb0dc5c381a7c21a3fa9fdc2b.Text = Val(Me.__n2e02f7288d8ba05c1d03e7f5.Text) + Val(Me.__nf700d2c90e33a34b079f7004.Text) + Val(Me.__n86cf384458ee22739ac999ee.Text) + Val(Me.__nd10c8375d0a88efd1bb0fa1a.Text) + Val(Me.__ncde0a477c1bd5d1169068fae.Text) + Val(Me.__n92eba72bd612cf1d4846597b.Text) + Val(Me.__n0dcf836e8c7001d0faf4a4b2.Text) + Val(Me.__n7306c1520838bd3b312946c6.Text) + Val(Me.__nf67213595624d183689a4109.Text) + Val(Me.__n6cd1a1a840a03e7e590161f9.Text) - (Val(Me.__ncc3b39181a7b3677e834cc35.Text) + Val(Me.__nbc5959f43bc6e47175374b67.Text) + Val(Me.__n65d0cdc55364cc2d9439ebcf.Text) + Val(Me.__n0c5490ca2f6d61c2d410e790.Text))

    End Sub

    ''' <summary>
    ''' Third share-class box of the second set, __n86cf384458ee22739ac999ee. Its body is the same
    ''' as fve and fvf.
    ''' </summary>
    Private Sub fvh(ByVal e As Object, ByVal i As System.EventArgs) Handles __n86cf384458ee22739ac999ee.TextChanged, __nd10c8375d0a88efd1bb0fa1a.TextChanged, __ncde0a477c1bd5d1169068fae.TextChanged, __n92eba72bd612cf1d4846597b.TextChanged, __n6cd1a1a840a03e7e590161f9.TextChanged
        Me.__n67399f7b7b578ddfb367d6e7.Text = Val(Me.__n2e02f7288d8ba05c1d03e7f5.Text) + Val(Me.__nf700d2c90e33a34b079f7004.Text) + Val(Me.__n86cf384458ee22739ac999ee.Text) + Val(Me.__nd10c8375d0a88efd1bb0fa1a.Text) + Val(Me.__ncde0a477c1bd5d1169068fae.Text) + Val(Me.__n92eba72bd612cf1d4846597b.Text) + Val(Me.__n0dcf836e8c7001d0faf4a4b2.Text) + Val(Me.__n7306c1520838bd3b312946c6.Text) + Val(Me.__nf67213595624d183689a4109.Text) + Val(Me.__n6cd1a1a840a03e7e590161f9.Text)
        ' Net is recomputed whole from every box of the second set, so its result does not depend
        ' on which handler ran last.
        Me.__nb0dc5c381a7c21a3fa9fdc2b.Text = Val(Me.__n2e02f7288d8ba05c1d03e7f5.Text) + Val(Me.__nf700d2c90e33a34b079f7004.Text) + Val(Me.__n86cf384458ee22739ac999ee.Text) + Val(Me.__nd10c8375d0a88efd1bb0fa1a.Text) + Val(Me.__ncde0a477c1bd5d1169068fae.Text) + Val(Me.__n92eba72bd612cf1d4846597b.Text) + Val(Me.__n0dcf836e8c7001d0faf4a4b2.Text) + Val(Me.__n7306c1520838bd3b312946c6.Text) + Val(Me.__nf67213595624d183689a4109.Text) + Val(Me.__n6cd1a1a840a03e7e590161f9.Text) - (Val(Me.__ncc3b39181a7b3677e834cc35.Text) + Val(Me.__nbc5959f43bc6e47175374b67.Text) + Val(Me.__n65d0cdc55364cc2d9439ebcf.Text) + Val(Me.__n0c5490ca2f6d61c2d410e790.Text))

    End Sub
End Class
