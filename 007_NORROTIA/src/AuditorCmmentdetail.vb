Public Class AuditorCmmentdetail

    Public Sub New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.
    End Sub

    ''' <summary>
    ''' Loads the shared text; does nothing when there is no parent form.
    ''' </summary>
    Sub SendOption()
        If g_Frm_Dir_Aud_Con Is Nothing Then Exit Sub
        Me.txt_Auditorcmt_detail.Text = g_Frm_Dir_Aud_Con.txtdetail
    End Sub

    ''' <summary>
    ''' Writes the edited text back to the parent form's txtdetail, clears the box, confirms and
    ''' closes; with no parent form it does nothing.
    ''' </summary>
    Private Sub btn_Save_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_Save.Click
        If g_Frm_Dir_Aud_Con Is Nothing Then Exit Sub
        g_Frm_Dir_Aud_Con.txtdetail = txt_Auditorcmt_detail.Text
        txt_Auditorcmt_detail.Text = ""

        MessageBox.Show(MsgList.AuditorCmmentdetail, gc_msgcaption, MessageBoxButtons.OK, MessageBoxIcon.Information)

        Me.Close()

    End Sub

    Private Sub btn_Close_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub

End Class
