Partial Class Frm_ShareHolding
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Keeps two running totals that update as figures are typed, and runs preview behind a wait
    ''' dialog created before the save steps and disposed after them. Each total is recomputed in
    ''' full by one handler tied to a single text box. The navigation handlers close this form and
    ''' then call methods on the main form's default instance. The gty field holds the latest wait
    ''' dialog made by preview.
    ''' </summary>
    Private gty As frm_wait
    Private Delegate Sub InvokeCallback()
    ''' <summary>
    ''' Each box is read with Val, which takes the leading number of the text and gives 0 for empty
    ''' or non-numeric text, e.g. "12abc" adds 12 and "" adds 0. Txt_B44 is not in the sum, and
    ''' Txt_B114 changes only when Txt_B44's text changes.
    ''' </summary>
    Private Sub CalculateTotalB(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt_B44.TextChanged
        Txt_B114.Text = Val(Txt_B18.Text) + Val(Txt_B19.Text) + Val(Txt_B20.Text) + Val(Txt_B21.Text) + Val(Txt_B22.Text) + Val(Txt_B23.Text) + Val(Txt_B24.Text) + Val(Txt_B25.Text) + Val(Txt_B26.Text) + Val(Txt_B27.Text) + _
        Val(Txt_B28.Text) + Val(Txt_B29.Text) + Val(Txt_B30.Text) + Val(Txt_B31.Text) + Val(Txt_B45.Text) + Val(Txt_B46.Text) + Val(Txt_B47.Text) + Val(Txt_B48.Text) + Val(Txt_B32.Text) + Val(Txt_B49.Text) + _
        Val(Txt_B50.Text) + Val(Txt_B51.Text) + Val(Txt_B52.Text) + Val(Txt_B53.Text) + Val(Txt_B62.Text) + Val(Txt_B54.Text) + Val(Txt_B55.Text) + Val(Txt_B56.Text) + Val(Txt_B57.Text) + Val(Txt_B58.Text) + Val(Txt_B59.Text) + Val(Txt_B60.Text) + Val(Txt_B61.Text) + Val(Txt_B63.Text) + Val(Txt_B64.Text) + _
        Val(Txt_B65.Text) + Val(Txt_B66.Text) + Val(Txt_B67.Text) + Val(Txt_B68.Text) + Val(Txt_B69.Text) + Val(Txt_B70.Text) + Val(Txt_B71.Text) + Val(Txt_B72.Text) + Val(Txt_B81.Text) + Val(Txt_B83.Text) + _
        Val(Txt_B84.Text) + Val(Txt_B85.Text) + Val(Txt_B86.Text) + Val(Txt_B87.Text) + Val(Txt_B88.Text) + Val(Txt_B89.Text) + Val(Txt_B90.Text) + Val(Txt_B73.Text) + Val(Txt_B74.Text) + Val(Txt_B75.Text) + Val(Txt_B99.Text) + Val(Txt_109.Text) + Val(Txt_110.Text) + Val(Txt_B76.Text) + Val(Txt_B77.Text) + Val(Txt_B78.Text) + _
        Val(Txt_B79.Text) + Val(Txt_B80.Text) + Val(Txt_B111.Text) + Val(Txt_B112.Text) + Val(Txt_B113.Text) + Val(Txt_B91.Text) + Val(Txt_B92.Text) + Val(Txt_B117.Text) + Val(Txt_B93.Text) + Val(Txt_B94.Text) + Val(Txt_B115.Text) + Val(Txt_B116.Text) + Val(Txt_B95.Text) + Val(Txt_B96.Text) + Val(Txt_B97.Text) + Val(Txt_B98.Text) + Val(Txt_B100.Text) + Val(Txt_B101.Text) + Val(Txt_B102.Text) + Val(Txt_B103.Text) + Val(Txt_B104.Text) + Val(Txt_B105.Text) + Val(Txt_B106.Text) + _
        Val(Txt_B107.Text) + Val(Txt_B108.Text)
    End Sub
    ''' <summary>
    ''' The same Val-based sum for the E column is fired only by txt_e46 and written to txt_e47, and
    ''' txt_e46 is not among the added boxes.
    ''' </summary>
    Private Sub CalculateTotalE() Handles txt_e46.TextChanged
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
