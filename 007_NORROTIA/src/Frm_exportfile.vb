Imports System.Security.Cryptography.X509Certificates
Imports System.Security.Cryptography
Imports WebUtilCs
Imports WebControl
Imports W23ACBLL

Public Class Frm_exportfile
    Dim Token_BLL As Token_BLL

    ''' <summary>
    ''' Set by sendoption, which must be called before Export is clicked; otherwise mdl_Ds is
    ''' Nothing and the export fails into the Catch message.
    ''' </summary>
    Public mdl_ID As Integer
    Public mdl_Ds As DataSet
    ''' <summary>
    ''' When Callby is 0, a completion message is shown after a successful export. Any other value
    ''' suppresses it.
    ''' </summary>
    Public Callby As Integer = 0
    Public Sub sendoption(ByVal CertificateID As Integer, ByVal dData As DataSet)
        mdl_ID = CertificateID
        mdl_Ds = dData
    End Sub

    Private Sub Frm_exportfile_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub
    Private Sub btn_brows_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_brows.Click
        ' The path box is read-only, so this dialog is the only way to fill it. Cancelling leaves
        ' the previous path unchanged.
        SaveFileDialog1.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
        SaveFileDialog1.Title = "Export file"
        SaveFileDialog1.Filter = "Signature Files (*.pfx)|*.pfx"
        Dim buttonSelected As DialogResult = SaveFileDialog1.ShowDialog()
        If buttonSelected = DialogResult.OK Then
            txt_path.Text = SaveFileDialog1.FileName
        End If
    End Sub

    Private Sub btn_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_cancel.Click
        Me.Close()
    End Sub
    Public Sub btn_Export_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Export.Click
        Dim keyStore As X509Store = Nothing
        Try
            If txt_password.Text = "" Or txt_path.Text = "" Then
                MessageBox.Show("Please enter require field.", MsgTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
            ' Leading and trailing spaces are ignored in this comparison, but the export uses the
            ' password exactly as typed.
            If txt_password.Text.Trim <> txt_con_pass.Text.Trim Then
                MessageBox.Show("Password and confirm password do not match.", MsgTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub

            End If
            keyStore = New X509Store(StoreName.My, StoreLocation.CurrentUser)
            keyStore.Open(OpenFlags.ReadOnly)
            Dim newCert As New X509Certificate2
            Dim newarr() As DataRow
            ' Picks the stored row whose mid equals mdl_ID. If no row matches, newarr(0) throws
            ' and the Catch block reports the error.
            newarr = mdl_Ds.Tables("Cer").Select("mid=" & mdl_ID)
            ' The data column holds Base64 text of compressed bytes, so it is decoded first and
            ' then decompressed back into the certificate file.
            Dim arr() As Byte = DataSetCodec.DecompressByte(Convert.FromBase64String(newarr(0).Item("data")))
            Dim pathfile As String = EncriptDecript.Decrypt(newarr(0).Item("path"))
            ' The bytes are written to the Signature folder under the startup path, which is
            ' created if missing. An existing file of that name is overwritten.
            Dim FileName As String = Application.StartupPath & "\Signature"
            If Not System.IO.Directory.Exists(FileName) Then
                Dim DI As System.IO.DirectoryInfo = System.IO.Directory.CreateDirectory(FileName)
            End If
            FileName &= "\" & pathfile

            System.IO.File.WriteAllBytes(FileName, arr)
            ' Importing needs the file written above and the stored password, decrypted from the
            ' pwd column.
            newCert.Import(FileName, EncriptDecript.Decrypt(newarr(0).Item("pwd")), X509KeyStorageFlags.DefaultKeySet Or X509KeyStorageFlags.Exportable)
            ' Re-exports the certificate as PFX protected by the user's new password, then
            ' overwrites the chosen target path.
            Dim bytArr() As Byte = newCert.Export(X509ContentType.Pfx, txt_password.Text)
            System.IO.File.WriteAllBytes(txt_path.Text, bytArr)
            If Callby = 0 Then
                MessageBox.Show("Export certificate complete.", MsgTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)

            End If
            keyStore.Close()
            newCert = Nothing
            keyStore = Nothing

            ' The form closes only on success. After an error it stays open so the user can retry.
            Me.Close()

        Catch ex As Exception
            MessageBox.Show(ex.Message, MsgTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            If keyStore IsNot Nothing Then keyStore.Close()
        End Try

    End Sub

    Private Sub Frm_exportfile_KeyDown1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        ' Escape reaches the form even when a child control has focus, because KeyPreview is True.
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub
End Class
