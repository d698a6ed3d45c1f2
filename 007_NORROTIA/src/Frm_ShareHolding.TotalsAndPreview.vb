Partial Class Frm_ShareHolding
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Keeps two running totals that update as figures are typed, and runs preview behind a wait
    ''' dialog created before the save steps and disposed after them. Each total is recomputed in
    ''' full by one handler tied to the text boxes it adds. The navigation handlers close this form and
    ''' then call methods on the main form's default instance. The gty field holds the latest wait
    ''' dialog made by preview.
    ''' </summary>
    Private gty As frm_wait
    Private Delegate Sub InvokeCallback()
    ''' <summary>
    ''' Each box is read with Val, which takes the leading number of the text and gives 0 for empty
    ''' or non-numeric text, e.g. "12abc" adds 12 and "" adds 0. Txt_B44 is not in the sum, and
    ''' Txt_B114 changes when Txt_B44's text or the text of any added box changes.
    ''' </summary>
    Private Sub CalculateTotalB(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt_B44.TextChanged, _
        Txt_B18.TextChanged, Txt_B19.TextChanged, Txt_B20.TextChanged, Txt_B21.TextChanged, Txt_B22.TextChanged, Txt_B23.TextChanged, Txt_B24.TextChanged, Txt_B25.TextChanged, Txt_B26.TextChanged, Txt_B27.TextChanged, _
        Txt_B28.TextChanged, Txt_B29.TextChanged, Txt_B30.TextChanged, Txt_B31.TextChanged, Txt_B45.TextChanged, Txt_B46.TextChanged, Txt_B47.TextChanged, Txt_B48.TextChanged, Txt_B32.TextChanged, Txt_B49.TextChanged, _
        Txt_B50.TextChanged, Txt_B51.TextChanged, Txt_B52.TextChanged, Txt_B53.TextChanged, Txt_B62.TextChanged, Txt_B54.TextChanged, Txt_B55.TextChanged, Txt_B56.TextChanged, Txt_B57.TextChanged, Txt_B58.TextChanged, Txt_B59.TextChanged, Txt_B60.TextChanged, Txt_B61.TextChanged, Txt_B63.TextChanged, Txt_B64.TextChanged, _
        Txt_B65.TextChanged, Txt_B66.TextChanged, Txt_B67.TextChanged, Txt_B68.TextChanged, Txt_B69.TextChanged, Txt_B70.TextChanged, Txt_B71.TextChanged, Txt_B72.TextChanged, Txt_B81.TextChanged, Txt_B83.TextChanged, _
        Txt_B84.TextChanged, Txt_B85.TextChanged, Txt_B86.TextChanged, Txt_B87.TextChanged, Txt_B88.TextChanged, Txt_B89.TextChanged, Txt_B90.TextChanged, Txt_B73.TextChanged, Txt_B74.TextChanged, Txt_B75.TextChanged, Txt_B99.TextChanged, Txt_109.TextChanged, Txt_110.TextChanged, Txt_B76.TextChanged, Txt_B77.TextChanged, Txt_B78.TextChanged, _
        Txt_B79.TextChanged, Txt_B80.TextChanged, Txt_B111.TextChanged, Txt_B112.TextChanged, Txt_B113.TextChanged, Txt_B91.TextChanged, Txt_B92.TextChanged, Txt_B117.TextChanged, Txt_B93.TextChanged, Txt_B94.TextChanged, Txt_B115.TextChanged, Txt_B116.TextChanged, Txt_B95.TextChanged, Txt_B96.TextChanged, Txt_B97.TextChanged, Txt_B98.TextChanged, Txt_B100.TextChanged, Txt_B101.TextChanged, Txt_B102.TextChanged, Txt_B103.TextChanged, Txt_B104.TextChanged, Txt_B105.TextChanged, Txt_B106.TextChanged, _
        Txt_B107.TextChanged, Txt_B108.TextChanged
        Txt_B114.Text = Val(Txt_B18.Text) + Val(Txt_B19.Text) + Val(Txt_B20.Text) + Val(Txt_B21.Text) + Val(Txt_B22.Text) + Val(Txt_B23.Text) + Val(Txt_B24.Text) + Val(Txt_B25.Text) + Val(Txt_B26.Text) + Val(Txt_B27.Text) + _
        Val(Txt_B28.Text) + Val(Txt_B29.Text) + Val(Txt_B30.Text) + Val(Txt_B31.Text) + Val(Txt_B45.Text) + Val(Txt_B46.Text) + Val(Txt_B47.Text) + Val(Txt_B48.Text) + Val(Txt_B32.Text) + Val(Txt_B49.Text) + _
        Val(Txt_B50.Text) + Val(Txt_B51.Text) + Val(Txt_B52.Text) + Val(Txt_B53.Text) + Val(Txt_B62.Text) + Val(Txt_B54.Text) + Val(Txt_B55.Text) + Val(Txt_B56.Text) + Val(Txt_B57.Text) + Val(Txt_B58.Text) + Val(Txt_B59.Text) + Val(Txt_B60.Text) + Val(Txt_B61.Text) + Val(Txt_B63.Text) + Val(Txt_B64.Text) + _
        Val(Txt_B65.Text) + Val(Txt_B66.Text) + Val(Txt_B67.Text) + Val(Txt_B68.Text) + Val(Txt_B69.Text) + Val(Txt_B70.Text) + Val(Txt_B71.Text) + Val(Txt_B72.Text) + Val(Txt_B81.Text) + Val(Txt_B83.Text) + _
        Val(Txt_B84.Text) + Val(Txt_B85.Text) + Val(Txt_B86.Text) + Val(Txt_B87.Text) + Val(Txt_B88.Text) + Val(Txt_B89.Text) + Val(Txt_B90.Text) + Val(Txt_B73.Text) + Val(Txt_B74.Text) + Val(Txt_B75.Text) + Val(Txt_B99.Text) + Val(Txt_109.Text) + Val(Txt_110.Text) + Val(Txt_B76.Text) + Val(Txt_B77.Text) + Val(Txt_B78.Text) + _
        Val(Txt_B79.Text) + Val(Txt_B80.Text) + Val(Txt_B111.Text) + Val(Txt_B112.Text) + Val(Txt_B113.Text) + Val(Txt_B91.Text) + Val(Txt_B92.Text) + Val(Txt_B117.Text) + Val(Txt_B93.Text) + Val(Txt_B94.Text) + Val(Txt_B115.Text) + Val(Txt_B116.Text) + Val(Txt_B95.Text) + Val(Txt_B96.Text) + Val(Txt_B97.Text) + Val(Txt_B98.Text) + Val(Txt_B100.Text) + Val(Txt_B101.Text) + Val(Txt_B102.Text) + Val(Txt_B103.Text) + Val(Txt_B104.Text) + Val(Txt_B105.Text) + Val(Txt_B106.Text) + _
        Val(Txt_B107.Text) + Val(Txt_B108.Text)
    End Sub
    ''' <summary>
    ''' The same Val-based sum for the E column is fired by txt_e46 and each added box and written to txt_e47, and
    ''' txt_e46 is not among the added boxes.
    ''' </summary>
    Private Sub CalculateTotalE() Handles txt_e46.TextChanged, _
        txt_e18.TextChanged, txt_e19.TextChanged, txt_e20.TextChanged, txt_e21.TextChanged, txt_e22.TextChanged, txt_e23.TextChanged, txt_e24.TextChanged, txt_e25.TextChanged, txt_e26.TextChanged, txt_e27.TextChanged, _
        txt_e28.TextChanged, txt_e29.TextChanged, txt_e30.TextChanged, txt_e31.TextChanged, txt_e45.TextChanged, _
        txt_e32.TextChanged, txt_e49.TextChanged, txt_e33.TextChanged, txt_e50.TextChanged, txt_e53.TextChanged, txt_e89.TextChanged, txt_e88.TextChanged
        txt_e47.Text = Val(txt_e18.Text) + Val(txt_e19.Text) + Val(txt_e20.Text) + Val(txt_e21.Text) + Val(txt_e22.Text) + Val(txt_e23.Text) + Val(txt_e24.Text) + Val(txt_e25.Text) + Val(txt_e26.Text) + Val(txt_e27.Text) + _
           Val(txt_e28.Text) + Val(txt_e29.Text) + Val(txt_e30.Text) + Val(txt_e31.Text) + Val(txt_e45.Text) +
           Val(txt_e32.Text) + Val(txt_e49.Text) + Val(txt_e33.Text) + Val(txt_e50.Text) + Val(txt_e53.Text) + Val(txt_e89.Text) + Val(txt_e88.Text)
    End Sub

    Private Sub cmd_preview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_preview.Click
        Dim gtz As New frm_wait
        gty = gtz
        gtz.Show()
        ' DoEvents lets the dialog paint before the save steps tie up the UI thread.
        Application.DoEvents()

        ' These three steps run in order on the UI thread, and an exception from any of them skips
        ' the Close and Dispose below.
        fn_reset_form()
        fn_pre_save()
        fn_save_pre()

        gtz.Close()
        Application.DoEvents()
        gtz.Dispose()
        Application.DoEvents()
    End Sub


    ''' <summary>
    ''' Close runs before the main form's method is called.
    ''' </summary>
    Private Sub cmd_form_cl_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmd_form_cl.Click
        Me.Close()
        Me.Hide()
        My.Forms.Frm_Main.Opendirrenuration()
    End Sub

    ''' <summary>
    ''' This follows the same close-then-open order as the handler above.
    ''' </summary>
    Private Sub gm_sto_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles gm_sto.Click
        Me.Close()
        Me.Hide()
        My.Forms.Frm_Main.OpenSecurityofcompany()
    End Sub

End Class
