''' <summary>
''' Restore Certificate: puts a certificate store backup (made by Backup Certificate) back in
''' place of the certificate store (AppSession.CertificateStorePath).
''' </summary>
Public Class frm_DBBackup
    Inherits System.Windows.Forms.Form

    Friend WithEvents PathTextBox As New TextBox
    Friend WithEvents BrowseButton As New Button
    Friend WithEvents RestoreButton As New Button
    Friend WithEvents CloseButton As New Button

    ''' <summary>
    ''' Controls are laid out in code: the path box and Browse on the first row, and Restore and
    ''' Close at the bottom right of a fixed 460 by 90 dialog.
    ''' </summary>
    Public Sub New()
        Me.Text = "Restore Certificate"
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.ClientSize = New Size(460, 90)
        Dim lbl As New Label With {.Text = "Backup file", .Location = New Point(10, 15), .AutoSize = True}
        PathTextBox.SetBounds(90, 12, 280, 22)
        BrowseButton.SetBounds(375, 11, 75, 24)
        BrowseButton.Text = "Browse"
        RestoreButton.SetBounds(290, 52, 75, 26)
        RestoreButton.Text = "Restore"
        CloseButton.SetBounds(375, 52, 75, 26)
        CloseButton.Text = "Close"
        Me.Controls.AddRange(New Control() {lbl, PathTextBox, BrowseButton, RestoreButton, CloseButton})
    End Sub

    Public Sub Sendoption()
    End Sub

    Private Sub BrowseButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BrowseButton.Click
        Dim dlg As New OpenFileDialog
        ' Only .certif files are offered; choosing one just fills the path box, and nothing is
        ' copied until Restore.
        dlg.Filter = "Certificate backup (*.certif)|*.certif"
        If dlg.ShowDialog() = DialogResult.OK Then PathTextBox.Text = dlg.FileName
    End Sub

    Private Sub RestoreButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles RestoreButton.Click
        ' The same trimmed path is checked and copied, so stray spaces around it do no harm; an
        ' empty box fails here.
        If Not IO.File.Exists(PathTextBox.Text.Trim) Then
            MessageBox.Show("Select the certificate backup file.", App.Buffers.AppState.DefaultLanguage, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        Try
            ' File.Copy does not create a missing folder, so the store's folder is made first;
            ' CreateDirectory is harmless if the folder exists.
            IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(App.Buffers.AppSession.CertificateStorePath))
            ' Overwrite is True, so the current store is replaced; a failed copy lands in the
            ' Catch and the form stays open for another try.
            IO.File.Copy(PathTextBox.Text.Trim, App.Buffers.AppSession.CertificateStorePath, True)
            MessageBox.Show("Certificate restored successfully.", App.Buffers.AppState.DefaultLanguage, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.Close()
        Catch ex As Exception
            MessageBox.Show("Certificate restore failed." & vbCrLf & ex.Message, App.Buffers.AppState.DefaultLanguage, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub CloseButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CloseButton.Click
        Me.Close()
    End Sub
End Class
