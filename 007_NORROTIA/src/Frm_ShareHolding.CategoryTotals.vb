Partial Class Frm_ShareHolding
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs whenever this category box's text changes, whether from typing or from code that sets
    ''' it. The sender (named e here) and the event args (named i) are never read, so the body does
    ''' the same work no matter which box fired.
    ''' </summary>
    Private Sub gwi(ByVal e As Object, ByVal i As System.EventArgs) Handles __n42809720add7c9285d851b6b.TextChanged
        ' The total is rebuilt from all fourteen boxes each time rather than adjusted by the
        ' changed amount, so clearing or retyping any one box still leaves it exact. Val reads
        ' only the leading number of each text and gives 0 for empty or non-numeric text, so
        ' "100", "" and "25.5abc" add up to 125.5, which is written back as text. The total box is
        ' not among the fourteen, so writing it never feeds back into this sum.
        __nd6eb61185349af5834ca3f40.Text = Val(__na12871fee210fb8619291eae.Text) + Val(__nfd43c46a32827174ded67c66.Text) + Val(__n42809720add7c9285d851b6b.Text) + Val(__n17ad7c180b87fe33a4031ee9.Text) + Val(__n3c71c1a61228bd976f7a3e0f.Text) + Val(__n7a4f21b2c6b9c69afb76b227.Text) + Val(__n21086af928fd00908a011094.Text) + Val(__n453c5964ad7110b8e05e51d3.Text) + Val(__n0b2971bb3cda0c3dbef0deb1.Text) + Val(__nb03d131b284ae9559b9c9434.Text) + Val(__n1d2e36c0b4cdd850e7b387b3.Text) + Val(__n7a45afc107896daa762b4939.Text) + Val(__na784a056866de4b77e188393.Text) + Val(__n6bd92ceb13f2f8646af0b964.Text)
        ' guw is called only after the new total is in place, so anything it reads from the total
        ' box sees the updated figure; calling it before the assignment would hand it the previous
        ' total.
        guw()
    End Sub
    ''' <summary>
    ''' Same recalculation as gwi, fired by a different category box. The fourteen-box list has to
    ''' match in every handler of this group, or the total would depend on which box was edited
    ''' last.
    ''' </summary>
    Private Sub gwj(ByVal e As Object, ByVal i As System.EventArgs) Handles __n17ad7c180b87fe33a4031ee9.TextChanged
        ' Val stops at the first character it cannot read as part of a number and takes only a
        ' period as the decimal point, so "1,500" contributes 1 and "2.5" contributes 2.5.
        __nd6eb61185349af5834ca3f40.Text = Val(__na12871fee210fb8619291eae.Text) + Val(__nfd43c46a32827174ded67c66.Text) + Val(__n42809720add7c9285d851b6b.Text) + Val(__n17ad7c180b87fe33a4031ee9.Text) + Val(__n3c71c1a61228bd976f7a3e0f.Text) + Val(__n7a4f21b2c6b9c69afb76b227.Text) + Val(__n21086af928fd00908a011094.Text) + Val(__n453c5964ad7110b8e05e51d3.Text) + Val(__n0b2971bb3cda0c3dbef0deb1.Text) + Val(__nb03d131b284ae9559b9c9434.Text) + Val(__n1d2e36c0b4cdd850e7b387b3.Text) + Val(__n7a45afc107896daa762b4939.Text) + Val(__na784a056866de4b77e188393.Text) + Val(__n6bd92ceb13f2f8646af0b964.Text)
        ' As in every handler of this first group, guw follows the total update.
        guw()
    End Sub
    ''' <summary>
    ''' Repeats the first-group sum for another category box; a box added to this group's total must
    ''' be added to the sum in each of these handlers.
    ''' </summary>
    Private Sub gwk(ByVal e As Object, ByVal i As System.EventArgs) Handles __n3c71c1a61228bd976f7a3e0f.TextChanged
        __nd6eb61185349af5834ca3f40.Text = Val(__na12871fee210fb8619291eae.Text) + Val(__nfd43c46a32827174ded67c66.Text) + Val(__n42809720add7c9285d851b6b.Text) + Val(__n17ad7c180b87fe33a4031ee9.Text) + Val(__n3c71c1a61228bd976f7a3e0f.Text) + Val(__n7a4f21b2c6b9c69afb76b227.Text) + Val(__n21086af928fd00908a011094.Text) + Val(__n453c5964ad7110b8e05e51d3.Text) + Val(__n0b2971bb3cda0c3dbef0deb1.Text) + Val(__nb03d131b284ae9559b9c9434.Text) + Val(__n1d2e36c0b4cdd850e7b387b3.Text) + Val(__n7a45afc107896daa762b4939.Text) + Val(__na784a056866de4b77e188393.Text) + Val(__n6bd92ceb13f2f8646af0b964.Text)
        guw()
    End Sub
    ''' <summary>
    ''' Same first-group sum, triggered by another box; the assignment and the guw call keep the
    ''' same order as in gwi.
    ''' </summary>
    Private Sub gwl(ByVal e As Object, ByVal i As System.EventArgs) Handles __n7a4f21b2c6b9c69afb76b227.TextChanged
        __nd6eb61185349af5834ca3f40.Text = Val(__na12871fee210fb8619291eae.Text) + Val(__nfd43c46a32827174ded67c66.Text) + Val(__n42809720add7c9285d851b6b.Text) + Val(__n17ad7c180b87fe33a4031ee9.Text) + Val(__n3c71c1a61228bd976f7a3e0f.Text) + Val(__n7a4f21b2c6b9c69afb76b227.Text) + Val(__n21086af928fd00908a011094.Text) + Val(__n453c5964ad7110b8e05e51d3.Text) + Val(__n0b2971bb3cda0c3dbef0deb1.Text) + Val(__nb03d131b284ae9559b9c9434.Text) + Val(__n1d2e36c0b4cdd850e7b387b3.Text) + Val(__n7a45afc107896daa762b4939.Text) + Val(__na784a056866de4b77e188393.Text) + Val(__n6bd92ceb13f2f8646af0b964.Text)
        guw()
    End Sub
    ''' <summary>
    ''' Each first-group handler recomputes from scratch, so firing several of them in a row, as
    ''' when code fills many boxes at once, ends with the same total as a single run.
    ''' </summary>
    Private Sub gwm(ByVal e As Object, ByVal i As System.EventArgs) Handles __n21086af928fd00908a011094.TextChanged
        __nd6eb61185349af5834ca3f40.Text = Val(__na12871fee210fb8619291eae.Text) + Val(__nfd43c46a32827174ded67c66.Text) + Val(__n42809720add7c9285d851b6b.Text) + Val(__n17ad7c180b87fe33a4031ee9.Text) + Val(__n3c71c1a61228bd976f7a3e0f.Text) + Val(__n7a4f21b2c6b9c69afb76b227.Text) + Val(__n21086af928fd00908a011094.Text) + Val(__n453c5964ad7110b8e05e51d3.Text) + Val(__n0b2971bb3cda0c3dbef0deb1.Text) + Val(__nb03d131b284ae9559b9c9434.Text) + Val(__n1d2e36c0b4cdd850e7b387b3.Text) + Val(__n7a45afc107896daa762b4939.Text) + Val(__na784a056866de4b77e188393.Text) + Val(__n6bd92ceb13f2f8646af0b964.Text)
        guw()
    End Sub
    ''' <summary>
    ''' Identical first-group recalculation for another category box.
    ''' </summary>
    Private Sub gwn(ByVal e As Object, ByVal i As System.EventArgs) Handles __n453c5964ad7110b8e05e51d3.TextChanged
        __nd6eb61185349af5834ca3f40.Text = Val(__na12871fee210fb8619291eae.Text) + Val(__nfd43c46a32827174ded67c66.Text) + Val(__n42809720add7c9285d851b6b.Text) + Val(__n17ad7c180b87fe33a4031ee9.Text) + Val(__n3c71c1a61228bd976f7a3e0f.Text) + Val(__n7a4f21b2c6b9c69afb76b227.Text) + Val(__n21086af928fd00908a011094.Text) + Val(__n453c5964ad7110b8e05e51d3.Text) + Val(__n0b2971bb3cda0c3dbef0deb1.Text) + Val(__nb03d131b284ae9559b9c9434.Text) + Val(__n1d2e36c0b4cdd850e7b387b3.Text) + Val(__n7a45afc107896daa762b4939.Text) + Val(__na784a056866de4b77e188393.Text) + Val(__n6bd92ceb13f2f8646af0b964.Text)
        guw()
    End Sub
    ''' <summary>
    ''' Identical first-group recalculation; only the box named in Handles differs from its
    ''' neighbours.
    ''' </summary>
    Private Sub gwo(ByVal e As Object, ByVal i As System.EventArgs) Handles __n0b2971bb3cda0c3dbef0deb1.TextChanged
        __nd6eb61185349af5834ca3f40.Text = Val(__na12871fee210fb8619291eae.Text) + Val(__nfd43c46a32827174ded67c66.Text) + Val(__n42809720add7c9285d851b6b.Text) + Val(__n17ad7c180b87fe33a4031ee9.Text) + Val(__n3c71c1a61228bd976f7a3e0f.Text) + Val(__n7a4f21b2c6b9c69afb76b227.Text) + Val(__n21086af928fd00908a011094.Text) + Val(__n453c5964ad7110b8e05e51d3.Text) + Val(__n0b2971bb3cda0c3dbef0deb1.Text) + Val(__nb03d131b284ae9559b9c9434.Text) + Val(__n1d2e36c0b4cdd850e7b387b3.Text) + Val(__n7a45afc107896daa762b4939.Text) + Val(__na784a056866de4b77e188393.Text) + Val(__n6bd92ceb13f2f8646af0b964.Text)
        guw()
    End Sub
    ''' <summary>
    ''' Identical first-group recalculation for another category box.
    ''' </summary>
    Private Sub gwp(ByVal e As Object, ByVal i As System.EventArgs) Handles __nb03d131b284ae9559b9c9434.TextChanged
        __nd6eb61185349af5834ca3f40.Text = Val(__na12871fee210fb8619291eae.Text) + Val(__nfd43c46a32827174ded67c66.Text) + Val(__n42809720add7c9285d851b6b.Text) + Val(__n17ad7c180b87fe33a4031ee9.Text) + Val(__n3c71c1a61228bd976f7a3e0f.Text) + Val(__n7a4f21b2c6b9c69afb76b227.Text) + Val(__n21086af928fd00908a011094.Text) + Val(__n453c5964ad7110b8e05e51d3.Text) + Val(__n0b2971bb3cda0c3dbef0deb1.Text) + Val(__nb03d131b284ae9559b9c9434.Text) + Val(__n1d2e36c0b4cdd850e7b387b3.Text) + Val(__n7a45afc107896daa762b4939.Text) + Val(__na784a056866de4b77e188393.Text) + Val(__n6bd92ceb13f2f8646af0b964.Text)
        guw()
    End Sub
    ''' <summary>
    ''' Last handler of the first group; like the others it writes the total before calling guw.
    ''' </summary>
    Private Sub gwq(ByVal e As Object, ByVal i As System.EventArgs) Handles __n1d2e36c0b4cdd850e7b387b3.TextChanged
        __nd6eb61185349af5834ca3f40.Text = Val(__na12871fee210fb8619291eae.Text) + Val(__nfd43c46a32827174ded67c66.Text) + Val(__n42809720add7c9285d851b6b.Text) + Val(__n17ad7c180b87fe33a4031ee9.Text) + Val(__n3c71c1a61228bd976f7a3e0f.Text) + Val(__n7a4f21b2c6b9c69afb76b227.Text) + Val(__n21086af928fd00908a011094.Text) + Val(__n453c5964ad7110b8e05e51d3.Text) + Val(__n0b2971bb3cda0c3dbef0deb1.Text) + Val(__nb03d131b284ae9559b9c9434.Text) + Val(__n1d2e36c0b4cdd850e7b387b3.Text) + Val(__n7a45afc107896daa762b4939.Text) + Val(__na784a056866de4b77e188393.Text) + Val(__n6bd92ceb13f2f8646af0b964.Text)
        guw()
    End Sub
    ''' <summary>
    ''' Starts a second, independent group: fourteen other boxes are summed into a second total box,
    ''' and none of the first group's boxes take part. Unlike the first group, these handlers do not
    ''' call guw, so a change here only refreshes this total.
    ''' </summary>
    Private Sub gwr(ByVal e As Object, ByVal i As System.EventArgs) Handles __n36a9e7f1c95b82ffb99743e0.TextChanged
        ' Same rule as the first total: every figure is re-read through Val and blanks count as 0.
        ' With only two boxes filled, as "40" and "60", the total shows 100.
        __n557c754d26e2667287367a85.Text = Val(__n36a9e7f1c95b82ffb99743e0.Text) + Val(__ne4c4dc8820db4972223043f6.Text) + Val(__n0bccb20c1e6954898629a4af.Text) + Val(__nf028317dba283095d41cf211.Text) + Val(__n0d8956e2d0bb1d75564b4539.Text) + Val(__n97eafe52c20479ce5d2e4479.Text) + Val(__n8d5e7ecfce08e1f05caf21a2.Text) + Val(__n2e02f7288d8ba05c1d03e7f5.Text) + Val(__nf700d2c90e33a34b079f7004.Text) + Val(__n9385514d971afeefb74d9e1a.Text) + Val(__n0dcf836e8c7001d0faf4a4b2.Text) + Val(__n6a8c6e8627af70589f2df105.Text) + Val(__nd4742fc9b7592275e32b20f7.Text) + Val(__n0d95dedc99951bc847fe9999.Text)
    End Sub
    ''' <summary>
    ''' Identical to gwr except for the box that raises the event; the summed list has to stay in
    ''' step with gwr's.
    ''' </summary>
    Private Sub gws(ByVal e As Object, ByVal i As System.EventArgs) Handles __ne4c4dc8820db4972223043f6.TextChanged
        __n557c754d26e2667287367a85.Text = Val(__n36a9e7f1c95b82ffb99743e0.Text) + Val(__ne4c4dc8820db4972223043f6.Text) + Val(__n0bccb20c1e6954898629a4af.Text) + Val(__nf028317dba283095d41cf211.Text) + Val(__n0d8956e2d0bb1d75564b4539.Text) + Val(__n97eafe52c20479ce5d2e4479.Text) + Val(__n8d5e7ecfce08e1f05caf21a2.Text) + Val(__n2e02f7288d8ba05c1d03e7f5.Text) + Val(__nf700d2c90e33a34b079f7004.Text) + Val(__n9385514d971afeefb74d9e1a.Text) + Val(__n0dcf836e8c7001d0faf4a4b2.Text) + Val(__n6a8c6e8627af70589f2df105.Text) + Val(__nd4742fc9b7592275e32b20f7.Text) + Val(__n0d95dedc99951bc847fe9999.Text)
    End Sub
    ''' <summary>
    ''' Same second-group sum for another box; the second total box is not among its own inputs, so
    ''' writing it does not re-enter this sum.
    ''' </summary>
    Private Sub gwt(ByVal e As Object, ByVal i As System.EventArgs) Handles __n0bccb20c1e6954898629a4af.TextChanged
        __n557c754d26e2667287367a85.Text = Val(__n36a9e7f1c95b82ffb99743e0.Text) + Val(__ne4c4dc8820db4972223043f6.Text) + Val(__n0bccb20c1e6954898629a4af.Text) + Val(__nf028317dba283095d41cf211.Text) + Val(__n0d8956e2d0bb1d75564b4539.Text) + Val(__n97eafe52c20479ce5d2e4479.Text) + Val(__n8d5e7ecfce08e1f05caf21a2.Text) + Val(__n2e02f7288d8ba05c1d03e7f5.Text) + Val(__nf700d2c90e33a34b079f7004.Text) + Val(__n9385514d971afeefb74d9e1a.Text) + Val(__n0dcf836e8c7001d0faf4a4b2.Text) + Val(__n6a8c6e8627af70589f2df105.Text) + Val(__nd4742fc9b7592275e32b20f7.Text) + Val(__n0d95dedc99951bc847fe9999.Text)
    End Sub
    ''' <summary>
    ''' The sum is a Double, so fractional entries keep their fraction: "10.25" plus "5" shows 15.25
    ''' in the second total.
    ''' </summary>
    Private Sub gwu(ByVal e As Object, ByVal i As System.EventArgs) Handles __nf028317dba283095d41cf211.TextChanged
        __n557c754d26e2667287367a85.Text = Val(__n36a9e7f1c95b82ffb99743e0.Text) + Val(__ne4c4dc8820db4972223043f6.Text) + Val(__n0bccb20c1e6954898629a4af.Text) + Val(__nf028317dba283095d41cf211.Text) + Val(__n0d8956e2d0bb1d75564b4539.Text) + Val(__n97eafe52c20479ce5d2e4479.Text) + Val(__n8d5e7ecfce08e1f05caf21a2.Text) + Val(__n2e02f7288d8ba05c1d03e7f5.Text) + Val(__nf700d2c90e33a34b079f7004.Text) + Val(__n9385514d971afeefb74d9e1a.Text) + Val(__n0dcf836e8c7001d0faf4a4b2.Text) + Val(__n6a8c6e8627af70589f2df105.Text) + Val(__nd4742fc9b7592275e32b20f7.Text) + Val(__n0d95dedc99951bc847fe9999.Text)
    End Sub
End Class
