Partial Public Class frm_Form2_SecuritiesAllottedForCash
    Inherits Form

    Private objWait As frm_wait

#Region "FORM ELEMENTS HANDLINGS HERE"

    ''' <summary>
    ''' Runs on Enter pressed in txtProceed, as well as on button clicks; other keys are ignored.
    ''' </summary>
    Private Sub btnProceed_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnProceed.Click, txtProceed.KeyDown
        If TypeOf e Is System.Windows.Forms.KeyEventArgs AndAlso DirectCast(e, System.Windows.Forms.KeyEventArgs).KeyCode <> System.Windows.Forms.Keys.Enter Then Return

        objWait = New frm_wait
        objWait.Show()
        ' Lets the wait window paint before ProcessData blocks the UI thread.
        Application.DoEvents()
        Try
            ProcessData()
            Me.Close()
        Finally
            objWait.Close()
            objWait.Dispose()
        End Try
        Application.DoEvents()

    End Sub
#End Region

End Class
