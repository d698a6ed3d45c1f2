Partial Public Class frm_CapitalStructure
    Inherits Form

    ''' <summary>
    ''' Both inputs of row 1 feed the same product field, so this handler and the next compute the
    ''' identical expression. Each input's text goes through A.ea.vxv with the same second argument,
    ''' A.k.sj(244543), and the two results are multiplied and written as text. For example, if
    ''' A.ea.vxv yields 3 here and 4 for the other input, the product field shows 12.
    ''' </summary>
    Private Sub Row1First_TextChanged(sender As Object, e As EventArgs) Handles __necabcf9456f655b8133caeb0.TextChanged 'ÓáÚÏÏ ÇáÓåã ãä ÇáÞÑÖ 
        __ndffc5883aeb580c84ea339b2.Text = A.ea.vxv(__necabcf9456f655b8133caeb0.Text, A.k.sj(244543)) * A.ea.vxv(__ndf5a59a3fc11519aaa5e9566.Text, A.k.sj(244543)) ' ÇáãáíÇÑ
    End Sub

    ''' <summary>
    ''' Mirror of the handler above, wired to the second input, so editing either operand keeps the
    ''' row-1 product in step with both.
    ''' </summary>
    Private Sub Row1Second_TextChanged(sender As Object, e As EventArgs) Handles __ndf5a59a3fc11519aaa5e9566.TextChanged
        __ndffc5883aeb580c84ea339b2.Text = A.ea.vxv(__necabcf9456f655b8133caeb0.Text, A.k.sj(244543)) * A.ea.vxv(__ndf5a59a3fc11519aaa5e9566.Text, A.k.sj(244543))
    End Sub

    ''' <summary>
    ''' Row 2 repeats the row-1 rule with its own input pair and product field. Both handlers of a
    ''' pair must name the same two operands and the same target, or the shown product would depend
    ''' on which input was edited last.
    ''' </summary>
    Private Sub Row2First_TextChanged(sender As Object, e As EventArgs) Handles __nbd6e29718aa3b7dd0d1df56c.TextChanged 'ÓáÚÏÏ ÇáÓåã ãä ÇáÞÑÖ 2
        __n4a095b18e3bbcbddb68389e0.Text = A.ea.vxv(__nbd6e29718aa3b7dd0d1df56c.Text, A.k.sj(244543)) * A.ea.vxv(__nddc33e37775dda87f02e504e.Text, A.k.sj(244543)) ' ÇáãáíÇÑ 2
    End Sub

    Private Sub Row2Second_TextChanged(sender As Object, e As EventArgs) Handles __nddc33e37775dda87f02e504e.TextChanged
        __n4a095b18e3bbcbddb68389e0.Text = A.ea.vxv(__nbd6e29718aa3b7dd0d1df56c.Text, A.k.sj(244543)) * A.ea.vxv(__nddc33e37775dda87f02e504e.Text, A.k.sj(244543))
    End Sub

    ''' <summary>
    ''' Row 3 follows the same two-input product rule.
    ''' </summary>
    Private Sub Row3First_TextChanged(sender As Object, e As EventArgs) Handles __nc79b932e1e1da3c0e098e5ad.TextChanged 'ÇáÚÏÏ ÇáãÕÏÑ
        __n067dba1d4cb3765f24fcd163.Text = A.ea.vxv(__nc79b932e1e1da3c0e098e5ad.Text, A.k.sj(244543)) * A.ea.vxv(__n62c5e5f8411632eb7f39af42.Text, A.k.sj(244543)) 'ÇáÓåã ãÖÑÈ ÇáÚÏÏ ãÖÑÈ ÇáÞÖÉ
    End Sub

    Private Sub Row3Second_TextChanged(sender As Object, e As EventArgs) Handles __n62c5e5f8411632eb7f39af42.TextChanged
        __n067dba1d4cb3765f24fcd163.Text = A.ea.vxv(__nc79b932e1e1da3c0e098e5ad.Text, A.k.sj(244543)) * A.ea.vxv(__n62c5e5f8411632eb7f39af42.Text, A.k.sj(244543))
    End Sub

    ''' <summary>
    ''' Row 4 uses the same paired-handler product rule.
    ''' </summary>
    Private Sub Row4First_TextChanged(sender As Object, e As EventArgs) Handles __n2d88972e9536ba54deed37db.TextChanged 'ÇáÚÏÏ ÇáÇÓÊÝÇÏÉ
        __nbd3dd7a61e34584edd374ac1.Text = A.ea.vxv(__n2d88972e9536ba54deed37db.Text, A.k.sj(244543)) * A.ea.vxv(__nc8375c97ff4de7ffd388c9d4.Text, A.k.sj(244543))
    End Sub

    Private Sub Row4Second_TextChanged(sender As Object, e As EventArgs) Handles __nc8375c97ff4de7ffd388c9d4.TextChanged
        __nbd3dd7a61e34584edd374ac1.Text = A.ea.vxv(__n2d88972e9536ba54deed37db.Text, A.k.sj(244543)) * A.ea.vxv(__nc8375c97ff4de7ffd388c9d4.Text, A.k.sj(244543))
    End Sub

    ''' <summary>
    ''' Row 5 uses the same rule. Its second input is the field that ClearFields empties several
    ''' times in a row.
    ''' </summary>
    Private Sub Row5First_TextChanged(sender As Object, e As EventArgs) Handles __n907fc8ee5625eb4ce539e155.TextChanged 'ÇáÚÏÏ ÇáãÕÏÑ
        __n2d37035d29adb13da1bc43a5.Text = A.ea.vxv(__n907fc8ee5625eb4ce539e155.Text, A.k.sj(244543)) * A.ea.vxv(__nae592fea7a46588094901044.Text, A.k.sj(244543))
    End Sub

    Private Sub Row5Second_TextChanged(sender As Object, e As EventArgs) Handles __nae592fea7a46588094901044.TextChanged
        __n2d37035d29adb13da1bc43a5.Text = A.ea.vxv(__n907fc8ee5625eb4ce539e155.Text, A.k.sj(244543)) * A.ea.vxv(__nae592fea7a46588094901044.Text, A.k.sj(244543))
    End Sub

    ''' <summary>
    ''' Row 6 uses the same paired-handler product rule.
    ''' </summary>
    Private Sub Row6First_TextChanged(sender As Object, e As EventArgs) Handles __nba3f41a0f9a89d07b7bfb26e.TextChanged 'ÇáÚÏÏ ÇáííÞ
        __nffd2b38b328fe2e10d03587f.Text = A.ea.vxv(__nba3f41a0f9a89d07b7bfb26e.Text, A.k.sj(244543)) * A.ea.vxv(__n742ef2bb209e9ea73760a276.Text, A.k.sj(244543))
    End Sub

    Private Sub Row6Second_TextChanged(sender As Object, e As EventArgs) Handles __n742ef2bb209e9ea73760a276.TextChanged
        __nffd2b38b328fe2e10d03587f.Text = A.ea.vxv(__nba3f41a0f9a89d07b7bfb26e.Text, A.k.sj(244543)) * A.ea.vxv(__n742ef2bb209e9ea73760a276.Text, A.k.sj(244543))
    End Sub

    ''' <summary>
    ''' Row 7 uses the same paired-handler product rule.
    ''' </summary>
    Private Sub Row7First_TextChanged(sender As Object, e As EventArgs) Handles __n421dd6c30feb9149b349ae67.TextChanged 'ÇáÚÏÏ ÇáÊÝØíÉ
        __nae73cbf5ed35a09a919057d9.Text = A.ea.vxv(__n421dd6c30feb9149b349ae67.Text, A.k.sj(244543)) * A.ea.vxv(__n9eefa461c6e7babd740914c9.Text, A.k.sj(244543))
    End Sub

    Private Sub Row7Second_TextChanged(sender As Object, e As EventArgs) Handles __n9eefa461c6e7babd740914c9.TextChanged
        __nae73cbf5ed35a09a919057d9.Text = A.ea.vxv(__n421dd6c30feb9149b349ae67.Text, A.k.sj(244543)) * A.ea.vxv(__n9eefa461c6e7babd740914c9.Text, A.k.sj(244543))
    End Sub

    ''' <summary>
    ''' Row 8 uses the same rule, and its product field is cleared right after its two inputs.
    ''' </summary>
    Private Sub Row8First_TextChanged(sender As Object, e As EventArgs) Handles __nf0f639189843668f480629df.TextChanged 'ÇÌãÇáí ÇáÇÚÏÏ 
        __na7f9045547466ec8dd4ae6db.Text = A.ea.vxv(__nf0f639189843668f480629df.Text, A.k.sj(244543)) * A.ea.vxv(__n05565904fe65aa6c49626e54.Text, A.k.sj(244543))
    End Sub

    Private Sub Row8Second_TextChanged(sender As Object, e As EventArgs) Handles __n05565904fe65aa6c49626e54.TextChanged
        __na7f9045547466ec8dd4ae6db.Text = A.ea.vxv(__nf0f639189843668f480629df.Text, A.k.sj(244543)) * A.ea.vxv(__n05565904fe65aa6c49626e54.Text, A.k.sj(244543))
    End Sub

    ''' <summary>
    ''' Row 9 is the last input pair. Its product field is the final field that ClearFields empties.
    ''' </summary>
    Private Sub Row9First_TextChanged(sender As Object, e As EventArgs) Handles __n14c85afd45ee6028313acea4.TextChanged
        __n2d8a2f07b3508ed650e91220.Text = A.ea.vxv(__n14c85afd45ee6028313acea4.Text, A.k.sj(244543)) * A.ea.vxv(__n91f2c23bfd965fd6fbf8c7b3.Text, A.k.sj(244543))
    End Sub

    Private Sub Row9Second_TextChanged(sender As Object, e As EventArgs) Handles __n91f2c23bfd965fd6fbf8c7b3.TextChanged
        __n2d8a2f07b3508ed650e91220.Text = A.ea.vxv(__n14c85afd45ee6028313acea4.Text, A.k.sj(244543)) * A.ea.vxv(__n91f2c23bfd965fd6fbf8c7b3.Text, A.k.sj(244543))
    End Sub

    ''' <summary>
    ''' Handles Click of the action button, so pressing it empties every field listed.
    ''' </summary>
    Private Sub ClearFields() Handles __n60f36778672960a29dea1793.Click
        ' None of the row handlers shown reads these leading fields, so clearing them causes no
        ' recomputation.
        __ndbc1b4c900ffe48d575b5da5.Text = ""
        __n58f7b0780592032e4d8602a3.Text = ""
        __n1f18d650d205d71d934c3646.Text = ""
        __nffe679bb831c95b67dc17819.Text = ""
        __na12871fee210fb8619291eae.Text = ""
        __nb7586d310e5efb1b7d10a917.Text = ""
        __nf94d7226f46fe9ddfec9f135.Text = ""
        __n7a53cc5deb60512f3dacacc7.Text = ""
        __ne8546cc76760ca144478fd5a.Text = ""
        __nd2b626dae0c97499d0cc2bdc.Text = ""
        ' Clearing a row input fires its TextChanged handler, which rewrites the row's product
        ' from the now-empty text. For this reason each product field is cleared only after both
        ' of its inputs, as row 1 is here. If the product were cleared first, the input clears
        ' that follow would refill it with the product of whatever A.ea.vxv makes of empty text.
        __necabcf9456f655b8133caeb0.Text = ""
        __ndf5a59a3fc11519aaa5e9566.Text = ""
        __ndffc5883aeb580c84ea339b2.Text = "" 'ÇáãáíÇÑ 
        __nbd6e29718aa3b7dd0d1df56c.Text = ""
        __nddc33e37775dda87f02e504e.Text = ""
        __n4a095b18e3bbcbddb68389e0.Text = "" 'ÇáãáíÇÑ 2
        ' This field sits between rows 2 and 3 and is not an operand of any product handler, so
        ' clearing it recomputes nothing.
        __ndc0e9c3658a1a3ed1ec94274.Text = ""
        __nc79b932e1e1da3c0e098e5ad.Text = ""
        __n62c5e5f8411632eb7f39af42.Text = ""
        __n067dba1d4cb3765f24fcd163.Text = "" 'ÇáÚÏÏ ÇáãÕÏÑ 
        __n2d88972e9536ba54deed37db.Text = ""
        __nc8375c97ff4de7ffd388c9d4.Text = ""
        __nbd3dd7a61e34584edd374ac1.Text = "" 'ÇáÚÏÏ ÇáÇÓÊÝÇÏÉ 
        ' This field lies outside every input pair, so clearing it triggers no product handler.
        __n14016934aaeb3931346dc771.Text = ""
        __n907fc8ee5625eb4ce539e155.Text = ""
        __nae592fea7a46588094901044.Text = ""
        __nae592fea7a46588094901044.Text = ""
        __nae592fea7a46588094901044.Text = ""
        __nae592fea7a46588094901044.Text = "" 'ÇáÚÏÏ 
        __n2d37035d29adb13da1bc43a5.Text = "" 'ÇáÚÏÏ ÇáãÕÏÑ 
        __nba3f41a0f9a89d07b7bfb26e.Text = ""
        __n742ef2bb209e9ea73760a276.Text = ""
        __nffd2b38b328fe2e10d03587f.Text = "" 'ÇáÚÏÏ ÇáííÞÇÝ 
        ' This field lies outside every input pair, so clearing it triggers no product handler.
        __n2f0fd1e89b8de1d57292742e.Text = ""
        __n421dd6c30feb9149b349ae67.Text = ""
        __n9eefa461c6e7babd740914c9.Text = ""
        __nae73cbf5ed35a09a919057d9.Text = "" 'ÇáÚÏÏ ÇáãÕÏÑ 
        __nf0f639189843668f480629df.Text = ""
        __n05565904fe65aa6c49626e54.Text = ""
        __na7f9045547466ec8dd4ae6db.Text = ""
        __n14c85afd45ee6028313acea4.Text = ""
        __n91f2c23bfd965fd6fbf8c7b3.Text = ""
        ' Emptied after its two inputs above, so the row-9 handlers that fire on those clears
        ' cannot refill it afterwards.
        __n2d8a2f07b3508ed650e91220.Text = "" 'ÇáÇÌãÇáí 
    End Sub

    Private Sub ActionButton_Click(sender As Object, e As EventArgs) Handles __n60f36778672960a29dea1793.Click

    End Sub

    Private Delegate Sub NoArgumentsDelegate()
End Class
