Partial Public Class FORMDPT_3
    Inherits System.Windows.Forms.Form

    Private dpr As frm_wait
    Private dpu As DataSet

    Private Delegate Sub ad()

    ''' <summary>
    ''' Returns the Max of the __n2d37035d29adb13da1bc43a5 control, after first recomputing it from
    ''' the textbox amount when the stored setting matches one of two values. If dpu, its table or
    ''' enough rows are missing, or neither value matches, Max is returned unchanged.
    ''' </summary>
    Private Function aapo() As Double
        If dpu Is Nothing = False Then
            If dpu.Tables(A.k.sj(243970)) Is Nothing = False Then
                If dpu.Tables(A.k.sj(243970)).Rows.Count > A.j.re(131328) Then

                    If A.ea.vxv(dpu.Tables(A.k.sj(243970)).Rows(A.j.re(131332))(A.k.sj(244705)), A.k.sj(244065)) = A.k.sj(244518) Then
                        ' The entered text is converted with CDbl, so non-numeric text raises an
                        ' exception here, before Max is set.
                        __n2d37035d29adb13da1bc43a5.Max = Conversion.Val(CDbl(CType(__nb0dc5c381a7c21a3fa9fdc2b, System.Windows.Forms.TextBox).Text) * A.j.aaos(131340))
                    ElseIf A.ea.vxv(dpu.Tables(A.k.sj(243970)).Rows(A.j.re(131348))(A.k.sj(244705)), A.k.sj(244065)) = A.k.sj(389292) Then
                        ' Same formula as the first branch, but with a different multiplier for
                        ' the second setting value.
                        __n2d37035d29adb13da1bc43a5.Max = Conversion.Val(CDbl(CType(__nb0dc5c381a7c21a3fa9fdc2b, System.Windows.Forms.TextBox).Text) * A.j.aaos(131356))
                    End If

                End If
            End If
        End If

        aapo = __n2d37035d29adb13da1bc43a5.Max
    End Function

    Private Function aapp() As Double

    End Function

    Private Sub dqq(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles __n1d2e36c0b4cdd850e7b387b3.Click
        Try
            dpr = New frm_wait
            dpr.Show()
            ' Pumps messages so the wait window paints before the check runs on this thread.
            Application.DoEvents()

            ' The wait window is closed and the message shown only when A.dv.vpd returns True.
            If A.dv.vpd(A.k.sj(389301), A.k.sj(389463), A.k.sj(389463)) Then
                dpr.Close()
                Dim resdil As System.Windows.Forms.DialogResult
                resdil = MessageBox.Show(A.k.sj(256091))
            End If
            Application.DoEvents()
            ' Disposes the wait window whether or not the check succeeded.
            dpr.Dispose()
        Catch ex As Exception
            If dpr IsNot Nothing Then dpr.Dispose()
            MessageBox.Show(ex.Message)
        End Try
    End Sub


End Class
