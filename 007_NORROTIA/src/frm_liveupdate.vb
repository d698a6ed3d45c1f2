''' <summary>
''' The live-update notice MdiMain shows when the server lists a newer version than this one.
''' It only tells the user; the update itself comes from the live-update service, which is not
''' part of this program.
''' </summary>
Public Class frm_liveupdate
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Dim lblMessage As New Label
        Dim btnOk As New Button
        Me.Text = M_APP_NAME
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.ClientSize = New Size(360, 110)
        lblMessage.Text = "A newer version of " & M_APP_NAME & " is available."
        lblMessage.SetBounds(12, 15, 336, 40)
        btnOk.Text = "OK"
        btnOk.DialogResult = DialogResult.OK
        btnOk.SetBounds(273, 72, 75, 25)
        Me.Controls.Add(lblMessage)
        Me.Controls.Add(btnOk)
        Me.AcceptButton = btnOk
    End Sub
End Class
