' More members that Frm_ShareCapital_MGT_7 uses and no piece declares, written from their callers.
Partial Public Class Frm_ShareCapital_MGT_7
    ''' <summary>The save the background worker runs on the UI thread (savedata).</summary>
    Private Sub Save_data()
        savedata()
    End Sub
End Class
