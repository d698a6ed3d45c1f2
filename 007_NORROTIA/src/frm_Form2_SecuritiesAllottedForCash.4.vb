Partial Public Class frm_Form2_SecuritiesAllottedForCash
    Inherits Form

    Private objWait As frm_wait

#Region "FORM ELEMENTS HANDLINGS HERE"

    ''' <summary>
    ''' Runs on any key pressed in txtProceed, as well as on button clicks.
    ''' </summary>
    Private Sub btnProceed_Click() Handles btnProceed.Click, txtProceed.KeyDown

        objWait = New frm_wait
        objWait.Show()
        ' Lets the wait window paint before ProcessData blocks the UI thread.
        Application.DoEvents()
        ProcessData()
        Me.Close()
        objWait.Close()
        objWait.Dispose()
        Application.DoEvents()

    End Sub
#End Region

End Class
