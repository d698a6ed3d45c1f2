Partial Public Class formAOC4
    Inherits System.Windows.Forms.Form

    Private Delegate Sub bp()

    ''' <summary>
    ''' Runs on every edit of __n36a9e7f1c95b82ffb99743e0 and re-runs the aasg comparison to set the
    ''' state of the __n3d73c0c831c942c1996ca667 list. Editing __na12871fee210fb8619291eae does not
    ''' raise this handler, so the list state only changes when this box is edited.
    ''' </summary>
    Private Sub lvd(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles __n36a9e7f1c95b82ffb99743e0.TextChanged
        If aasg() Then
            Me.__n3d73c0c831c942c1996ca667.Enabled = A.j.re(389640) <> 0
            Me.__n3d73c0c831c942c1996ca667.Visible = A.j.re(389644) <> 0
            ' The selection is reset only when the current index is at or below the threshold, so
            ' a choice above it survives repeated edits.
            If Me.__n3d73c0c831c942c1996ca667.SelectedIndex <= A.j.re(389648) Then Me.__n3d73c0c831c942c1996ca667.SelectedIndex = A.j.re(389652)
        Else
            ' The selection is forced before Enabled and Visible change, so the list never keeps
            ' an old choice in this branch.
            Me.__n3d73c0c831c942c1996ca667.SelectedIndex = A.j.re(389656)
            Me.__n3d73c0c831c942c1996ca667.Enabled = A.j.re(389660) <> 0
            Me.__n3d73c0c831c942c1996ca667.Visible = A.j.re(389664) <> 0
        End If
    End Sub

    ''' <summary>
    ''' Starts from one flag value and switches to the other only when __na12871fee210fb8619291eae
    ''' parses larger than __n36a9e7f1c95b82ffb99743e0. Val reads the leading number and gives 0 for
    ''' empty or non-numeric text. For example, "1500" against "1200" takes the override, while
    ''' equal values keep the default.
    ''' </summary>
    Private Function aasg() As Boolean
        aasg = A.j.re(389668) <> 0
        If Val(__na12871fee210fb8619291eae.Text) > Val(__n36a9e7f1c95b82ffb99743e0.Text) Then aasg = A.j.re(389672) <> 0
    End Function

    ''' <summary>
    ''' Assigns a value only when __n36a9e7f1c95b82ffb99743e0 is smaller than
    ''' __nbd4fc42a21f1f860a1030e6e. Otherwise the unassigned Boolean result is False. For example,
    ''' 100 against 250 takes the branch; 300 against 250 returns False.
    ''' </summary>
    Private Function aash() As Boolean
        If Val(__n36a9e7f1c95b82ffb99743e0.Text) < Val(__nbd4fc42a21f1f860a1030e6e.Text) Then aash = A.j.re(389676) <> 0
    End Function

    ''' <summary>
    ''' Rewrites the active sheet's protection flag before Export and never restores it, so the
    ''' sheet keeps that state after exporting.
    ''' </summary>
    Private Sub lve(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles __n690ba5b8a42559f61d848e99.Click
        If Me.__nffe679bb831c95b67dc17819.ActiveSheet.Protection.Enabled Then Me.__nffe679bb831c95b67dc17819.ActiveSheet.Protection.Enabled = A.j.re(389680) <> 0
        __nffe679bb831c95b67dc17819.Export()
    End Sub
    ''' <summary>
    ''' Follows the same protection-then-Export order as lve, applied to the second worksheet
    ''' control.
    ''' </summary>
    Private Sub lvf(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles __n57a811f1ed181bb2fd2786c1.Click
        If Me.__nab897fbdedfa502b2d839b6a.ActiveSheet.Protection.Enabled Then Me.__nab897fbdedfa502b2d839b6a.ActiveSheet.Protection.Enabled = A.j.re(389684) <> 0
        __nab897fbdedfa502b2d839b6a.Export()

    End Sub

    ''' <summary>
    ''' Follows the same protection-then-Export order, applied to the third worksheet control.
    ''' </summary>
    Private Sub lvg(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles __ndf5a59a3fc11519aaa5e9566.Click
        If Me.__ndc0e9c3658a1a3ed1ec94274.ActiveSheet.Protection.Enabled Then Me.__ndc0e9c3658a1a3ed1ec94274.ActiveSheet.Protection.Enabled = A.j.re(389688) <> 0
        __ndc0e9c3658a1a3ed1ec94274.Export()
    End Sub
    ''' <summary>
    ''' Closes and hides this form before the next screen is requested, so that call runs with this
    ''' form already dismissed.
    ''' </summary>
    Private Sub lvh(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles __n4e354948009000152409650b.Click
        Me.Close()
        Me.Hide()
        A.dx.vqv.frm_GenerateXML23ACANew()
    End Sub

    ''' <summary>
    ''' Uses the same close-then-open order as lvh, leading to the detailed profit and loss screen.
    ''' </summary>
    Private Sub lvi(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles __ndffc5883aeb580c84ea339b2.Click
        Me.Close()
        Me.Hide()
        A.dx.vqv.frm_DetailedProfitLoss()
    End Sub

    ''' <summary>
    ''' Recomputes the derived figure from the sum of all three entries, whichever one changed. Val
    ''' turns a blank entry into 0, so entries of 10, 20 and blank give a sum of 30 before the
    ''' division. Writing the result raises lvn.
    ''' </summary>
    Private Sub lvj(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles __n434437dd2e551013d4d24b6c.TextChanged
        __n5ef358b2b0d9ec7733f53e68.Text = (Val(__n434437dd2e551013d4d24b6c.Text) + Val(__n2d88972e9536ba54deed37db.Text) + Val(__nc79b932e1e1da3c0e098e5ad.Text)) / A.j.aaos(389692)
    End Sub

    ''' <summary>
    ''' Uses the same formula as lvj, but the divisor is fetched with its own argument. Keep the
    ''' three handlers in step if the formula changes.
    ''' </summary>
    Private Sub lvk(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles __n2d88972e9536ba54deed37db.TextChanged
        __n5ef358b2b0d9ec7733f53e68.Text = (Val(__n434437dd2e551013d4d24b6c.Text) + Val(__n2d88972e9536ba54deed37db.Text) + Val(__nc79b932e1e1da3c0e098e5ad.Text)) / A.j.aaos(389700)
    End Sub

    ''' <summary>
    ''' This is the third copy of the formula, also with its own divisor argument.
    ''' </summary>
    Private Sub lvl(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles __nc79b932e1e1da3c0e098e5ad.TextChanged
        __n5ef358b2b0d9ec7733f53e68.Text = (Val(__n434437dd2e551013d4d24b6c.Text) + Val(__n2d88972e9536ba54deed37db.Text) + Val(__nc79b932e1e1da3c0e098e5ad.Text)) / A.j.aaos(389708)
    End Sub

    Private Sub lvk()
    End Sub

    ''' <summary>
    ''' Checking the box clears six fields, including the three entries. Each cleared entry raises
    ''' its own TextChanged handler, so the derived figure is recomputed three times while the boxes
    ''' empty. Setting __n62c5e5f8411632eb7f39af42.Checked then raises lvo if the value actually
    ''' changes.
    ''' </summary>
    Private Sub lvm(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles __n8655173af1ec080de2dae0c6.CheckedChanged
        If __n8655173af1ec080de2dae0c6.Checked Then
            Me.__nc8375c97ff4de7ffd388c9d4.Enabled = A.j.re(389716) <> 0
            Me.__ne707bb0255363ce4af4d59c8.Text = ""
            Me.__nf5ced90fd1be73a76a863237.Text = ""
            Me.__nddc33e37775dda87f02e504e.Text = ""
            Me.__n434437dd2e551013d4d24b6c.Text = ""
            Me.__n2d88972e9536ba54deed37db.Text = ""
            Me.__nc79b932e1e1da3c0e098e5ad.Text = ""
            Me.__n62c5e5f8411632eb7f39af42.Checked = A.j.re(389720) <> 0
        Else
            Me.__nc8375c97ff4de7ffd388c9d4.Enabled = A.j.re(389724) <> 0
            Me.__n332078622e9d44ebffd2e1df.Visible = A.j.re(389728) <> 0
            Me.__n332078622e9d44ebffd2e1df.ForeColor = Color.Green
            ' The three captions take the vxg() result itself and two values made by subtracting
            ' offsets from it. The arithmetic requires vxg() to return something numeric.
            Me.__n332078622e9d44ebffd2e1df.Text = (A.dy.vxg())

            Me.__n3ff9292ba5f21031dff50cc2.Visible = A.j.re(389732) <> 0
            Me.__n3ff9292ba5f21031dff50cc2.ForeColor = Color.Green
            Me.__n3ff9292ba5f21031dff50cc2.Text = (A.dy.vxg() - A.j.re(389736))

            Me.__nbd3dd7a61e34584edd374ac1.ForeColor = Color.Green
            Me.__nbd3dd7a61e34584edd374ac1.Text = (A.dy.vxg() - A.j.re(389740))
            Me.__nbd3dd7a61e34584edd374ac1.Visible = A.j.re(389744) <> 0
        End If
    End Sub

    ''' <summary>
    ''' The second figure is rebuilt only when the trimmed derived text is longer than the
    ''' threshold; otherwise it is blanked. The new text does not re-run lvd, which listens to a
    ''' different box.
    ''' </summary>
    Private Sub lvn(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles __n5ef358b2b0d9ec7733f53e68.TextChanged
        If (__n5ef358b2b0d9ec7733f53e68.Text.Trim.Length) > A.j.re(389748) Then
            __na12871fee210fb8619291eae.Text = Val(__n5ef358b2b0d9ec7733f53e68.Text) * A.j.aaos(389752)
        Else
            __na12871fee210fb8619291eae.Text = ""
        End If
    End Sub

    Private Sub lvo(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles __n62c5e5f8411632eb7f39af42.CheckedChanged

        ' Checking this box repeats lvm's unchecked branch, showing the three captions computed
        ' from vxg() minus offsets. Unchecking only hides them and leaves their text in place.
        If __n62c5e5f8411632eb7f39af42.Checked Then
            Me.__nc8375c97ff4de7ffd388c9d4.Enabled = A.j.re(389760) <> 0
            Me.__n332078622e9d44ebffd2e1df.Visible = A.j.re(389764) <> 0
            Me.__n332078622e9d44ebffd2e1df.ForeColor = Color.Green
            Me.__n332078622e9d44ebffd2e1df.Text = (A.dy.vxg())
            Me.__n3ff9292ba5f21031dff50cc2.Visible = A.j.re(389768) <> 0
            Me.__n3ff9292ba5f21031dff50cc2.ForeColor = Color.Green
            Me.__n3ff9292ba5f21031dff50cc2.Text = (A.dy.vxg() - A.j.re(389772))
            Me.__nbd3dd7a61e34584edd374ac1.ForeColor = Color.Green
            Me.__nbd3dd7a61e34584edd374ac1.Text = (A.dy.vxg() - A.j.re(389776))
            Me.__nbd3dd7a61e34584edd374ac1.Visible = A.j.re(389780) <> 0

        Else
            Me.__nc8375c97ff4de7ffd388c9d4.Enabled = A.j.re(389784) <> 0
            Me.__n332078622e9d44ebffd2e1df.Visible = A.j.re(389788) <> 0
            Me.__n3ff9292ba5f21031dff50cc2.Visible = A.j.re(389792) <> 0
            Me.__nbd3dd7a61e34584edd374ac1.Visible = A.j.re(389796) <> 0
        End If
    End Sub

    ''' <summary>
    ''' Clears Items and ItemData together, then appends caption and code in pairs, so index i of
    ''' one always matches index i of the other. The first entry carries an empty code. The last
    ''' entry's caption is the one lvp tests for.
    ''' </summary>
    Private Sub lvl()
        __n3d73c0c831c942c1996ca667.Items.Clear()
        __n3d73c0c831c942c1996ca667.ItemData.Clear()
        Dim item0 As Integer = __n3d73c0c831c942c1996ca667.Items.Add(A.k.sj(639086))
        Dim data0 As Integer = __n3d73c0c831c942c1996ca667.ItemData.Add("")
        Dim item1 As Integer = __n3d73c0c831c942c1996ca667.Items.Add(A.k.sj(639119))
        Dim data1 As Integer = __n3d73c0c831c942c1996ca667.ItemData.Add(A.k.sj(639242))
        Dim item2 As Integer = __n3d73c0c831c942c1996ca667.Items.Add(A.k.sj(639251))
        Dim data2 As Integer = __n3d73c0c831c942c1996ca667.ItemData.Add(A.k.sj(639356))
        Dim item3 As Integer = __n3d73c0c831c942c1996ca667.Items.Add(A.k.sj(639365))
        Dim data3 As Integer = __n3d73c0c831c942c1996ca667.ItemData.Add(A.k.sj(639446))

        Dim item4 As Integer = __n3d73c0c831c942c1996ca667.Items.Add(A.k.sj(639455))
        Dim data4 As Integer = __n3d73c0c831c942c1996ca667.ItemData.Add(A.k.sj(639587))
        Dim item5 As Integer = __n3d73c0c831c942c1996ca667.Items.Add(A.k.sj(639596))
        Dim data5 As Integer = __n3d73c0c831c942c1996ca667.ItemData.Add(A.k.sj(639667))

        Dim item6 As Integer = __n3d73c0c831c942c1996ca667.Items.Add(A.k.sj(639676))
        Dim data6 As Integer = __n3d73c0c831c942c1996ca667.ItemData.Add(A.k.sj(639739))
        Dim item7 As Integer = __n3d73c0c831c942c1996ca667.Items.Add(A.k.sj(639748))
        Dim data7 As Integer = __n3d73c0c831c942c1996ca667.ItemData.Add(A.k.sj(639817))

        Dim item8 As Integer = __n3d73c0c831c942c1996ca667.Items.Add(A.k.sj(639826))
        Dim data8 As Integer = __n3d73c0c831c942c1996ca667.ItemData.Add(A.k.sj(639903))
        Dim item9 As Integer = __n3d73c0c831c942c1996ca667.Items.Add(A.k.sj(639912))
        Dim data9 As Integer = __n3d73c0c831c942c1996ca667.ItemData.Add(A.k.sj(639977))

        Dim item10 As Integer = __n3d73c0c831c942c1996ca667.Items.Add(A.k.sj(639986))
        Dim data10 As Integer = __n3d73c0c831c942c1996ca667.ItemData.Add(A.k.sj(640033))
        Dim item11 As Integer = __n3d73c0c831c942c1996ca667.Items.Add(A.k.sj(640042))
        Dim data11 As Integer = __n3d73c0c831c942c1996ca667.ItemData.Add(A.k.sj(640095))

        Dim item12 As Integer = __n3d73c0c831c942c1996ca667.Items.Add(A.k.sj(220498))
        Dim data12 As Integer = __n3d73c0c831c942c1996ca667.ItemData.Add(A.k.sj(640104))

    End Sub

    ''' <summary>
    ''' Looks up caption text from a code, built from the same strings lvl adds. Select Case uses
    ''' string equality and the first matching Case wins. Codes with no Case, including the empty
    ''' code, return an empty string.
    ''' </summary>
    Private Function lur(ByVal code As String) As String
        Dim xml As String = ""
        Select Case code
            Case A.k.sj(639242)
                xml = A.k.sj(639119)
            Case A.k.sj(639356)
                xml = A.k.sj(639251)
            Case A.k.sj(639446)
                xml = A.k.sj(639455)
            Case A.k.sj(639587)
                xml = A.k.sj(639455)
            Case A.k.sj(639667)
                xml = A.k.sj(639596)
            Case A.k.sj(639739)
                xml = A.k.sj(639676)
            Case A.k.sj(639817)
                xml = A.k.sj(639748)
            Case A.k.sj(639903)
                xml = A.k.sj(639826)
            Case A.k.sj(639977)
                xml = A.k.sj(639912)
            Case A.k.sj(640033)
                xml = A.k.sj(639986)
            Case A.k.sj(640095)
                xml = A.k.sj(640042)
            Case A.k.sj(640104)
                xml = A.k.sj(220498)
        End Select
        Return xml
    End Function

    ''' <summary>
    ''' The free-text box is usable only while the last list entry is selected. Any other selection
    ''' empties it first, so stale text is never kept with a different category.
    ''' </summary>
    Private Sub lvp(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles __n3d73c0c831c942c1996ca667.SelectedIndexChanged
        If __n3d73c0c831c942c1996ca667.Text = A.k.sj(220498) Then
            __nba3f41a0f9a89d07b7bfb26e.Enabled = A.j.re(389904) <> 0
        Else
            __nba3f41a0f9a89d07b7bfb26e.Text = ""
            __nba3f41a0f9a89d07b7bfb26e.Enabled = A.j.re(389908) <> 0
        End If
    End Sub


    Private Sub lvq(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles __n873003201bf934ec46e1bb3e.CheckedChanged
    End Sub

    Private Sub lvr(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles __n907fc8ee5625eb4ce539e155.CheckedChanged
    End Sub

    Private Sub lvs(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles __nb0dc5c381a7c21a3fa9fdc2b.Click

    End Sub

    ''' <summary>
    ''' Runs only when __nbd4fc42a21f1f860a1030e6e is edited, so editing the other compared box
    ''' never shows this warning. The dialog result is read but no branch depends on it.
    ''' </summary>
    Private Sub lvt(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles __nbd4fc42a21f1f860a1030e6e.TextChanged
        If aash() Then
            Dim d As Windows.Forms.DialogResult
            d = MessageBox.Show(A.k.sj(637504), A.dy.vvc, CType(A.j.re(389912), MessageBoxButtons), CType(A.j.re(389916), MessageBoxIcon))
        End If
    End Sub


End Class
