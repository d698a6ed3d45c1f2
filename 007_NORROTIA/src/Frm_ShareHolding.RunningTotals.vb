Partial Class Frm_ShareHolding
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Receives the first running total: the sum of the fourteen boxes declared right after it. The
    ''' handlers here only ever write it and never read it. A value typed into it by hand is
    ''' overwritten the next time any of its seven watched addends changes.
    ''' </summary>
    Friend WithEvents __n557c754d26e2667287367a85 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' First of the first total's fourteen addends, which run through __n0d95dedc99951bc847fe9999
    ''' in summation order. The ten from __n0d8956e2d0bb1d75564b4539 on have TextChanged handlers
    ''' here; the first four are watched in the CategoryTotals piece.
    ''' </summary>
    Friend WithEvents __n36a9e7f1c95b82ffb99743e0 As System.Windows.Forms.TextBox
    Friend WithEvents __ne4c4dc8820db4972223043f6 As System.Windows.Forms.TextBox
    Friend WithEvents __n0bccb20c1e6954898629a4af As System.Windows.Forms.TextBox
    Friend WithEvents __nf028317dba283095d41cf211 As System.Windows.Forms.TextBox
    Friend WithEvents __n0d8956e2d0bb1d75564b4539 As System.Windows.Forms.TextBox
    Friend WithEvents __n97eafe52c20479ce5d2e4479 As System.Windows.Forms.TextBox
    Friend WithEvents __n8d5e7ecfce08e1f05caf21a2 As System.Windows.Forms.TextBox
    Friend WithEvents __n2e02f7288d8ba05c1d03e7f5 As System.Windows.Forms.TextBox
    Friend WithEvents __nf700d2c90e33a34b079f7004 As System.Windows.Forms.TextBox
    Friend WithEvents __n9385514d971afeefb74d9e1a As System.Windows.Forms.TextBox
    Friend WithEvents __n0dcf836e8c7001d0faf4a4b2 As System.Windows.Forms.TextBox
    Friend WithEvents __n6a8c6e8627af70589f2df105 As System.Windows.Forms.TextBox
    Friend WithEvents __nd4742fc9b7592275e32b20f7 As System.Windows.Forms.TextBox
    Friend WithEvents __n0d95dedc99951bc847fe9999 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' First of twelve boxes, running through __ned84881810218c8698a054fd, whose TextChanged
    ''' handlers all call guy and then gux. None of these twelve appears in either of the sums
    ''' computed here.
    ''' </summary>
    Friend WithEvents __n7cb7c4547cf2653590d7a9ac As System.Windows.Forms.TextBox
    Friend WithEvents __na8e774a529ecac8cd402f402 As System.Windows.Forms.TextBox
    Friend WithEvents __n4c989e7b0bdd8d9c81d6e18d As System.Windows.Forms.TextBox
    Friend WithEvents __n9bc23741223ce09509d6bc0f As System.Windows.Forms.TextBox
    Friend WithEvents __n43f49fdc2a29a7892a8ecf82 As System.Windows.Forms.TextBox
    Friend WithEvents __nca6c6588fa01171b20074034 As System.Windows.Forms.TextBox
    Friend WithEvents __n27e585329a694b76ebd58676 As System.Windows.Forms.TextBox
    Friend WithEvents __nf67213595624d183689a4109 As System.Windows.Forms.TextBox
    Friend WithEvents __n9b0d9ea2b13953454052944b As System.Windows.Forms.TextBox
    Friend WithEvents __n218dce40be32f613cff79013 As System.Windows.Forms.TextBox
    Friend WithEvents __nc42522128b49193de8cd45d8 As System.Windows.Forms.TextBox
    Friend WithEvents __ned84881810218c8698a054fd As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Receives the second running total: the sum of the fourteen boxes declared after it. Writing
    ''' it raises its own TextChanged, but no handler here listens to it or to the first total.
    ''' Because of that, the assignments do not re-enter these sums.
    ''' </summary>
    Friend WithEvents __nb94f82274fe77dff278988a9 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' First of the second total's fourteen addends, which run through __n9a3fbafcc66820020707730a.
    ''' Only this box and the five after it, up to __nba2aef4e8af127c8f0356848, trigger a recompute.
    ''' The last eight are summed but raise none of their own.
    ''' </summary>
    Friend WithEvents __n2f0fd1e89b8de1d57292742e As System.Windows.Forms.TextBox
    Friend WithEvents __n49958ca2e72a5dc877c0fa9f As System.Windows.Forms.TextBox
    Friend WithEvents __n86cf384458ee22739ac999ee As System.Windows.Forms.TextBox
    Friend WithEvents __nace2f803026668b66bf08686 As System.Windows.Forms.TextBox
    Friend WithEvents __n662bb6846ad57116d123d130 As System.Windows.Forms.TextBox
    Friend WithEvents __nba2aef4e8af127c8f0356848 As System.Windows.Forms.TextBox
    Friend WithEvents __n67399f7b7b578ddfb367d6e7 As System.Windows.Forms.TextBox
    Friend WithEvents __n131cb2a662cfa434ccfd981f As System.Windows.Forms.TextBox
    Friend WithEvents __n83cc0c779806c41457a9e876 As System.Windows.Forms.TextBox
    Friend WithEvents __n1b660866f12d0bbf96a8dbde As System.Windows.Forms.TextBox
    Friend WithEvents __n44602a999abbebedf7de0ae1 As System.Windows.Forms.TextBox
    Friend WithEvents __nca48add3f02da5be26aadd79 As System.Windows.Forms.TextBox
    Friend WithEvents __n119ff5c74427f49a44cb3fac As System.Windows.Forms.TextBox
    Friend WithEvents __n9a3fbafcc66820020707730a As System.Windows.Forms.TextBox

    ''' <summary>
    ''' e is the sender and i the event arguments; both are ignored. The handler always rebuilds the
    ''' whole total from every addend rather than applying the edit as a delta, so the result never
    ''' drifts however many edits came before. TextChanged also fires on programmatic Text
    ''' assignment, so loading values into the box recomputes the total just as typing does.
    ''' </summary>
    Private Sub gwv(ByVal e As Object, ByVal i As System.EventArgs) Handles __n0d8956e2d0bb1d75564b4539.TextChanged
        ' Val reads each box's leading number in invariant format and stops at the first character
        ' it cannot use. So "2 50" gives 250 (spaces are skipped), "1,000" gives 1, "12.5" gives
        ' 12.5 in any locale, and "abc" gives 0. For example, 100, "1,000" and "abc" in three
        ' addends, with the rest holding 0, yield 101. The sum is a Double, converted to text on
        ' assignment, so totals beyond 2^53 are no longer exact.
        Me.__n557c754d26e2667287367a85.Text = Val(Me.__n36a9e7f1c95b82ffb99743e0.Text) + Val(Me.__ne4c4dc8820db4972223043f6.Text) + Val(Me.__n0bccb20c1e6954898629a4af.Text) + Val(Me.__nf028317dba283095d41cf211.Text) + Val(Me.__n0d8956e2d0bb1d75564b4539.Text) + Val(Me.__n97eafe52c20479ce5d2e4479.Text) + Val(Me.__n8d5e7ecfce08e1f05caf21a2.Text) + Val(Me.__n2e02f7288d8ba05c1d03e7f5.Text) + Val(Me.__nf700d2c90e33a34b079f7004.Text) + Val(Me.__n9385514d971afeefb74d9e1a.Text) + Val(Me.__n0dcf836e8c7001d0faf4a4b2.Text) + Val(Me.__n6a8c6e8627af70589f2df105.Text) + Val(Me.__nd4742fc9b7592275e32b20f7.Text) + Val(Me.__n0d95dedc99951bc847fe9999.Text)
 
    End Sub

    ''' <summary>
    ''' Same full recomputation, wired to a different addend. The expressions in all seven handlers
    ''' of this group must list the same fourteen boxes. Otherwise the displayed total would depend
    ''' on which box was edited last.
    ''' </summary>
    Private Sub gww(ByVal e As Object, ByVal i As System.EventArgs) Handles __n97eafe52c20479ce5d2e4479.TextChanged
        Me.__n557c754d26e2667287367a85.Text = Val(Me.__n36a9e7f1c95b82ffb99743e0.Text) + Val(Me.__ne4c4dc8820db4972223043f6.Text) + Val(Me.__n0bccb20c1e6954898629a4af.Text) + Val(Me.__nf028317dba283095d41cf211.Text) + Val(Me.__n0d8956e2d0bb1d75564b4539.Text) + Val(Me.__n97eafe52c20479ce5d2e4479.Text) + Val(Me.__n8d5e7ecfce08e1f05caf21a2.Text) + Val(Me.__n2e02f7288d8ba05c1d03e7f5.Text) + Val(Me.__nf700d2c90e33a34b079f7004.Text) + Val(Me.__n9385514d971afeefb74d9e1a.Text) + Val(Me.__n0dcf836e8c7001d0faf4a4b2.Text) + Val(Me.__n6a8c6e8627af70589f2df105.Text) + Val(Me.__nd4742fc9b7592275e32b20f7.Text) + Val(Me.__n0d95dedc99951bc847fe9999.Text)
    End Sub

    ''' <summary>
    ''' Identical body again. Any edit to the list of addends has to be repeated in every handler of
    ''' the group, since the sum is written out in each one rather than shared.
    ''' </summary>
    Private Sub gwx(ByVal e As Object, ByVal i As System.EventArgs) Handles __n8d5e7ecfce08e1f05caf21a2.TextChanged
        Me.__n557c754d26e2667287367a85.Text = Val(Me.__n36a9e7f1c95b82ffb99743e0.Text) + Val(Me.__ne4c4dc8820db4972223043f6.Text) + Val(Me.__n0bccb20c1e6954898629a4af.Text) + Val(Me.__nf028317dba283095d41cf211.Text) + Val(Me.__n0d8956e2d0bb1d75564b4539.Text) + Val(Me.__n97eafe52c20479ce5d2e4479.Text) + Val(Me.__n8d5e7ecfce08e1f05caf21a2.Text) + Val(Me.__n2e02f7288d8ba05c1d03e7f5.Text) + Val(Me.__nf700d2c90e33a34b079f7004.Text) + Val(Me.__n9385514d971afeefb74d9e1a.Text) + Val(Me.__n0dcf836e8c7001d0faf4a4b2.Text) + Val(Me.__n6a8c6e8627af70589f2df105.Text) + Val(Me.__nd4742fc9b7592275e32b20f7.Text) + Val(Me.__n0d95dedc99951bc847fe9999.Text)
    End Sub

    Private Sub gwy(ByVal e As Object, ByVal i As System.EventArgs) Handles __n2e02f7288d8ba05c1d03e7f5.TextChanged
        Me.__n557c754d26e2667287367a85.Text = Val(Me.__n36a9e7f1c95b82ffb99743e0.Text) + Val(Me.__ne4c4dc8820db4972223043f6.Text) + Val(Me.__n0bccb20c1e6954898629a4af.Text) + Val(Me.__nf028317dba283095d41cf211.Text) + Val(Me.__n0d8956e2d0bb1d75564b4539.Text) + Val(Me.__n97eafe52c20479ce5d2e4479.Text) + Val(Me.__n8d5e7ecfce08e1f05caf21a2.Text) + Val(Me.__n2e02f7288d8ba05c1d03e7f5.Text) + Val(Me.__nf700d2c90e33a34b079f7004.Text) + Val(Me.__n9385514d971afeefb74d9e1a.Text) + Val(Me.__n0dcf836e8c7001d0faf4a4b2.Text) + Val(Me.__n6a8c6e8627af70589f2df105.Text) + Val(Me.__nd4742fc9b7592275e32b20f7.Text) + Val(Me.__n0d95dedc99951bc847fe9999.Text)

    End Sub

    ''' <summary>
    ''' Each keystroke in this box triggers a full pass over all fourteen boxes. That keeps the
    ''' total current after every character, including partial entries such as "1." which Val reads
    ''' as 1.
    ''' </summary>
    Private Sub gwz(ByVal e As Object, ByVal i As System.EventArgs) Handles __nf700d2c90e33a34b079f7004.TextChanged
        Me.__n557c754d26e2667287367a85.Text = Val(Me.__n36a9e7f1c95b82ffb99743e0.Text) + Val(Me.__ne4c4dc8820db4972223043f6.Text) + Val(Me.__n0bccb20c1e6954898629a4af.Text) + Val(Me.__nf028317dba283095d41cf211.Text) + Val(Me.__n0d8956e2d0bb1d75564b4539.Text) + Val(Me.__n97eafe52c20479ce5d2e4479.Text) + Val(Me.__n8d5e7ecfce08e1f05caf21a2.Text) + Val(Me.__n2e02f7288d8ba05c1d03e7f5.Text) + Val(Me.__nf700d2c90e33a34b079f7004.Text) + Val(Me.__n9385514d971afeefb74d9e1a.Text) + Val(Me.__n0dcf836e8c7001d0faf4a4b2.Text) + Val(Me.__n6a8c6e8627af70589f2df105.Text) + Val(Me.__nd4742fc9b7592275e32b20f7.Text) + Val(Me.__n0d95dedc99951bc847fe9999.Text)
    End Sub

    Private Sub gxa(ByVal e As Object, ByVal i As System.EventArgs) Handles __n9385514d971afeefb74d9e1a.TextChanged
        Me.__n557c754d26e2667287367a85.Text = Val(Me.__n36a9e7f1c95b82ffb99743e0.Text) + Val(Me.__ne4c4dc8820db4972223043f6.Text) + Val(Me.__n0bccb20c1e6954898629a4af.Text) + Val(Me.__nf028317dba283095d41cf211.Text) + Val(Me.__n0d8956e2d0bb1d75564b4539.Text) + Val(Me.__n97eafe52c20479ce5d2e4479.Text) + Val(Me.__n8d5e7ecfce08e1f05caf21a2.Text) + Val(Me.__n2e02f7288d8ba05c1d03e7f5.Text) + Val(Me.__nf700d2c90e33a34b079f7004.Text) + Val(Me.__n9385514d971afeefb74d9e1a.Text) + Val(Me.__n0dcf836e8c7001d0faf4a4b2.Text) + Val(Me.__n6a8c6e8627af70589f2df105.Text) + Val(Me.__nd4742fc9b7592275e32b20f7.Text) + Val(Me.__n0d95dedc99951bc847fe9999.Text)
    End Sub

    ''' <summary>
    ''' Last watched addend of the first total; it also watches the three boxes declared after it,
    ''' up to __n0d95dedc99951bc847fe9999.
    ''' </summary>
    Private Sub gxb(ByVal e As Object, ByVal i As System.EventArgs) Handles __n0dcf836e8c7001d0faf4a4b2.TextChanged, __n6a8c6e8627af70589f2df105.TextChanged, __nd4742fc9b7592275e32b20f7.TextChanged, __n0d95dedc99951bc847fe9999.TextChanged
        Me.__n557c754d26e2667287367a85.Text = Val(Me.__n36a9e7f1c95b82ffb99743e0.Text) + Val(Me.__ne4c4dc8820db4972223043f6.Text) + Val(Me.__n0bccb20c1e6954898629a4af.Text) + Val(Me.__nf028317dba283095d41cf211.Text) + Val(Me.__n0d8956e2d0bb1d75564b4539.Text) + Val(Me.__n97eafe52c20479ce5d2e4479.Text) + Val(Me.__n8d5e7ecfce08e1f05caf21a2.Text) + Val(Me.__n2e02f7288d8ba05c1d03e7f5.Text) + Val(Me.__nf700d2c90e33a34b079f7004.Text) + Val(Me.__n9385514d971afeefb74d9e1a.Text) + Val(Me.__n0dcf836e8c7001d0faf4a4b2.Text) + Val(Me.__n6a8c6e8627af70589f2df105.Text) + Val(Me.__nd4742fc9b7592275e32b20f7.Text) + Val(Me.__n0d95dedc99951bc847fe9999.Text)
    End Sub

    ''' <summary>
    ''' First of the twelve handlers that delegate to guy and gux instead of summing locally. Both
    ''' calls run synchronously on the UI thread inside the TextChanged event, with guy finishing
    ''' before gux starts. Every one of the twelve keeps that same order, so editing any of these
    ''' boxes runs the same sequence.
    ''' </summary>
    Private Sub gxc(ByVal e As Object, ByVal i As System.EventArgs) Handles __n7cb7c4547cf2653590d7a9ac.TextChanged
        Me.guy()
        ' Runs only after guy returns. If guy throws, the exception leaves the event handler and
        ' this call is skipped.
        Me.gux()
    End Sub

    Private Sub gxd(ByVal e As Object, ByVal i As System.EventArgs) Handles __na8e774a529ecac8cd402f402.TextChanged
        Me.guy()
        Me.gux()
    End Sub

    Private Sub gxe(ByVal e As Object, ByVal i As System.EventArgs) Handles __n4c989e7b0bdd8d9c81d6e18d.TextChanged
        Me.guy()
        Me.gux()
    End Sub

    ''' <summary>
    ''' Like the others, this ignores which box changed, so guy and gux get no information about the
    ''' edited box from the handler.
    ''' </summary>
    Private Sub gxf(ByVal e As Object, ByVal i As System.EventArgs) Handles __n9bc23741223ce09509d6bc0f.TextChanged
        Me.guy()
        Me.gux()
    End Sub

    Private Sub gxg(ByVal e As Object, ByVal i As System.EventArgs) Handles __n43f49fdc2a29a7892a8ecf82.TextChanged
        Me.guy()
        Me.gux()
    End Sub

    Private Sub gxh(ByVal e As Object, ByVal i As System.EventArgs) Handles __nca6c6588fa01171b20074034.TextChanged
        Me.guy()
        Me.gux()
    End Sub

    Private Sub gxi(ByVal e As Object, ByVal i As System.EventArgs) Handles __n27e585329a694b76ebd58676.TextChanged
        Me.guy()
        Me.gux()
    End Sub

    ''' <summary>
    ''' Setting several of these boxes in a row, for example while filling the form, runs the guy
    ''' and gux pair once per assignment rather than once at the end.
    ''' </summary>
    Private Sub gxj(ByVal e As Object, ByVal i As System.EventArgs) Handles __nf67213595624d183689a4109.TextChanged
        Me.guy()
        Me.gux()
    End Sub

    Private Sub gxk(ByVal e As Object, ByVal i As System.EventArgs) Handles __n9b0d9ea2b13953454052944b.TextChanged
        Me.guy()
        Me.gux()
    End Sub

    Private Sub gxl(ByVal e As Object, ByVal i As System.EventArgs) Handles __n218dce40be32f613cff79013.TextChanged
        Me.guy()
        Me.gux()
    End Sub

    Private Sub gxm(ByVal e As Object, ByVal i As System.EventArgs) Handles __nc42522128b49193de8cd45d8.TextChanged
        Me.guy()
        Me.gux()
    End Sub

    ''' <summary>
    ''' Last of the twelve delegating boxes. Nothing here loops over the boxes, so another box with
    ''' the same behaviour would need its own handler making the same two calls in the same order.
    ''' </summary>
    Private Sub gxn(ByVal e As Object, ByVal i As System.EventArgs) Handles __ned84881810218c8698a054fd.TextChanged
        Me.guy()
        Me.gux()
    End Sub

    ''' <summary>
    ''' First handler for the second total. It uses the same whole-sum approach as the first group
    ''' but over a separate set of fourteen boxes; no box feeds both totals.
    ''' </summary>
    Private Sub gxo(ByVal e As Object, ByVal i As System.EventArgs) Handles __n2f0fd1e89b8de1d57292742e.TextChanged
        ' The same Val rules apply: "30", "20.5" and "x5" give 50.5, because Val("x5") is 0 and
        ' the remaining addends add nothing when they hold 0. Each addend's text is read fresh, so
        ' the box that raised the event contributes its new value.
        Me.__nb94f82274fe77dff278988a9.Text = Val(Me.__n2f0fd1e89b8de1d57292742e.Text) + Val(Me.__n49958ca2e72a5dc877c0fa9f.Text) + Val(Me.__n86cf384458ee22739ac999ee.Text) + Val(Me.__nace2f803026668b66bf08686.Text) + Val(Me.__n662bb6846ad57116d123d130.Text) + Val(Me.__nba2aef4e8af127c8f0356848.Text) + Val(Me.__n67399f7b7b578ddfb367d6e7.Text) + Val(Me.__n131cb2a662cfa434ccfd981f.Text) + Val(Me.__n83cc0c779806c41457a9e876.Text) + Val(Me.__n1b660866f12d0bbf96a8dbde.Text) + Val(Me.__n44602a999abbebedf7de0ae1.Text) + Val(Me.__nca48add3f02da5be26aadd79.Text) + Val(Me.__n119ff5c74427f49a44cb3fac.Text) + Val(Me.__n9a3fbafcc66820020707730a.Text)
    End Sub

    Private Sub gxp(ByVal e As Object, ByVal i As System.EventArgs) Handles __n49958ca2e72a5dc877c0fa9f.TextChanged
        Me.__nb94f82274fe77dff278988a9.Text = Val(Me.__n2f0fd1e89b8de1d57292742e.Text) + Val(Me.__n49958ca2e72a5dc877c0fa9f.Text) + Val(Me.__n86cf384458ee22739ac999ee.Text) + Val(Me.__nace2f803026668b66bf08686.Text) + Val(Me.__n662bb6846ad57116d123d130.Text) + Val(Me.__nba2aef4e8af127c8f0356848.Text) + Val(Me.__n67399f7b7b578ddfb367d6e7.Text) + Val(Me.__n131cb2a662cfa434ccfd981f.Text) + Val(Me.__n83cc0c779806c41457a9e876.Text) + Val(Me.__n1b660866f12d0bbf96a8dbde.Text) + Val(Me.__n44602a999abbebedf7de0ae1.Text) + Val(Me.__nca48add3f02da5be26aadd79.Text) + Val(Me.__n119ff5c74427f49a44cb3fac.Text) + Val(Me.__n9a3fbafcc66820020707730a.Text)
    End Sub

    ''' <summary>
    ''' Same body as the two handlers above. All six handlers of this group must keep the addend
    ''' list identical for the total to be independent of edit order.
    ''' </summary>
    Private Sub gxq(ByVal e As Object, ByVal i As System.EventArgs) Handles __n86cf384458ee22739ac999ee.TextChanged
        Me.__nb94f82274fe77dff278988a9.Text = Val(Me.__n2f0fd1e89b8de1d57292742e.Text) + Val(Me.__n49958ca2e72a5dc877c0fa9f.Text) + Val(Me.__n86cf384458ee22739ac999ee.Text) + Val(Me.__nace2f803026668b66bf08686.Text) + Val(Me.__n662bb6846ad57116d123d130.Text) + Val(Me.__nba2aef4e8af127c8f0356848.Text) + Val(Me.__n67399f7b7b578ddfb367d6e7.Text) + Val(Me.__n131cb2a662cfa434ccfd981f.Text) + Val(Me.__n83cc0c779806c41457a9e876.Text) + Val(Me.__n1b660866f12d0bbf96a8dbde.Text) + Val(Me.__n44602a999abbebedf7de0ae1.Text) + Val(Me.__nca48add3f02da5be26aadd79.Text) + Val(Me.__n119ff5c74427f49a44cb3fac.Text) + Val(Me.__n9a3fbafcc66820020707730a.Text)
    End Sub

    Private Sub gxr(ByVal e As Object, ByVal i As System.EventArgs) Handles __nace2f803026668b66bf08686.TextChanged
        Me.__nb94f82274fe77dff278988a9.Text = Val(Me.__n2f0fd1e89b8de1d57292742e.Text) + Val(Me.__n49958ca2e72a5dc877c0fa9f.Text) + Val(Me.__n86cf384458ee22739ac999ee.Text) + Val(Me.__nace2f803026668b66bf08686.Text) + Val(Me.__n662bb6846ad57116d123d130.Text) + Val(Me.__nba2aef4e8af127c8f0356848.Text) + Val(Me.__n67399f7b7b578ddfb367d6e7.Text) + Val(Me.__n131cb2a662cfa434ccfd981f.Text) + Val(Me.__n83cc0c779806c41457a9e876.Text) + Val(Me.__n1b660866f12d0bbf96a8dbde.Text) + Val(Me.__n44602a999abbebedf7de0ae1.Text) + Val(Me.__nca48add3f02da5be26aadd79.Text) + Val(Me.__n119ff5c74427f49a44cb3fac.Text) + Val(Me.__n9a3fbafcc66820020707730a.Text)
    End Sub

    ''' <summary>
    ''' Clearing, pasting or overwriting this box all raise TextChanged, so the total follows any of
    ''' them, not only digit-by-digit typing.
    ''' </summary>
    Private Sub gxs(ByVal e As Object, ByVal i As System.EventArgs) Handles __n662bb6846ad57116d123d130.TextChanged
        Me.__nb94f82274fe77dff278988a9.Text = Val(Me.__n2f0fd1e89b8de1d57292742e.Text) + Val(Me.__n49958ca2e72a5dc877c0fa9f.Text) + Val(Me.__n86cf384458ee22739ac999ee.Text) + Val(Me.__nace2f803026668b66bf08686.Text) + Val(Me.__n662bb6846ad57116d123d130.Text) + Val(Me.__nba2aef4e8af127c8f0356848.Text) + Val(Me.__n67399f7b7b578ddfb367d6e7.Text) + Val(Me.__n131cb2a662cfa434ccfd981f.Text) + Val(Me.__n83cc0c779806c41457a9e876.Text) + Val(Me.__n1b660866f12d0bbf96a8dbde.Text) + Val(Me.__n44602a999abbebedf7de0ae1.Text) + Val(Me.__nca48add3f02da5be26aadd79.Text) + Val(Me.__n119ff5c74427f49a44cb3fac.Text) + Val(Me.__n9a3fbafcc66820020707730a.Text)
    End Sub

    ''' <summary>
    ''' Last watched addend of the second total. The eight boxes from __n67399f7b7b578ddfb367d6e7 to
    ''' __n9a3fbafcc66820020707730a enter the sum, but changing them does not refresh it.
    ''' </summary>
    Private Sub gxt(ByVal e As Object, ByVal i As System.EventArgs) Handles __nba2aef4e8af127c8f0356848.TextChanged
        ' Recomputing rather than counting edits means the total shown is always exactly the Val
        ' sum of the fourteen boxes as they stood when the last watched box changed.
        Me.__nb94f82274fe77dff278988a9.Text = Val(Me.__n2f0fd1e89b8de1d57292742e.Text) + Val(Me.__n49958ca2e72a5dc877c0fa9f.Text) + Val(Me.__n86cf384458ee22739ac999ee.Text) + Val(Me.__nace2f803026668b66bf08686.Text) + Val(Me.__n662bb6846ad57116d123d130.Text) + Val(Me.__nba2aef4e8af127c8f0356848.Text) + Val(Me.__n67399f7b7b578ddfb367d6e7.Text) + Val(Me.__n131cb2a662cfa434ccfd981f.Text) + Val(Me.__n83cc0c779806c41457a9e876.Text) + Val(Me.__n1b660866f12d0bbf96a8dbde.Text) + Val(Me.__n44602a999abbebedf7de0ae1.Text) + Val(Me.__nca48add3f02da5be26aadd79.Text) + Val(Me.__n119ff5c74427f49a44cb3fac.Text) + Val(Me.__n9a3fbafcc66820020707730a.Text)
    End Sub

End Class
