' Asks for the administrator password, checks it against the decrypted password in the first user
' row from Token_BLL, and on a match runs the action chosen by F_type: it opens the
' change-password, export or time-sync dialog, ends the application, or deletes a certificate. A
' caller sets the mode with SendOption or SendExport before showing the form. Deleting a
' certificate goes through GetDeletingPFX, which removes the certificate from the current user's
' personal store using the password given to SendOption. Only after that does the code delete the
' certificate record through Delete_Cert.
Imports System.Security.Cryptography.X509Certificates
Imports System.IO
Public Class frm_AdminPwd
    ''' <summary>
    ''' Cert_Id picks the PFX row to delete or export, and pwd holds the still-encrypted PFX
    ''' password. Any F_type value other than the four named ones falls through to deletion.
    ''' </summary>
    Dim Cert_Id As Integer = 0
    Dim pwd As String = ""
    Dim F_type As String = ""

    ''' <summary>
    ''' For "Change_Pwd" the id is cleared and the arguments are ignored. For any other type the id
    ''' and encrypted password are kept for GetDeletingPFX.
    ''' </summary>
    Public Sub SendOption(ByVal Cert_Id As Integer, ByVal pwd As String, ByVal F_Type As String)
        Me.F_type = F_Type
        If F_Type = "Change_Pwd" Then

            Me.Cert_Id = 0
            Me.pwd = 1
            Me.F_type = F_Type
        Else
            Me.Cert_Id = Cert_Id
            Me.pwd = pwd
        End If

    End Sub

    ''' <summary>
    ''' DataPFX is filled inside GetDeletingPFX, and DP is passed on unchanged to the export form.
    ''' </summary>
    Dim DataPFX As DataSet
    Dim DP As DataSet
    Dim W_Exception As BrasatiaException.BrasatiaException
    ''' <summary>
    ''' Sets up export mode and leaves pwd as it was.
    ''' </summary>
    Public Sub SendExport(ByVal CertificateID As Integer, ByVal dData As DataSet, ByVal F_Type As String)
        Me.Cert_Id = CertificateID
        DP = dData
        Me.F_type = F_Type
    End Sub
    Private Sub frm_AdminPwd_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        tx_password.Focus()

    End Sub

    Private Sub btn_Submit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Submit.Click
        ' Only the emptiness check trims the input; the comparison below uses the text as typed.
        If tx_password.Text.Trim = "" Then


            Dim dr As DialogResult = MessageBox.Show("Please enter your password", gc_ApplicationTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        Else
            Dim TB As New W23ACBLL.Token_BLL
            Dim dt As DataSet = TB.GetUser
            TB = Nothing
            ' If the dataset or users table is missing or has no rows, the click does nothing and
            ' shows no message.
            If dt Is Nothing = False Then
                If dt.Tables(Constants.USERS_TABLE) Is Nothing = False Then

                    If dt.Tables(Constants.USERS_TABLE).Rows.Count > 0 Then
                        If tx_password.Text = EncriptDecript.Decrypt(dt.Tables(Constants.USERS_TABLE).Rows(0).Item(Constants.USERPASSWORD)) = True Then
                            If Me.F_type = "Change_Pwd" Then
                                Dim Frm_Changepassword As New Frm_Changepassword
                                ' The form closes before ShowDialog, so only the next dialog stays
                                ' on screen.
                                Me.Close()
                                Frm_Changepassword.ShowDialog

                            ElseIf Me.F_type = "Export_Pfx" Then
                                Dim Frm_exportfile As New Frm_exportfile
                                Frm_exportfile.sendoption(Me.Cert_Id, DP)
                                Me.Close()
                                Frm_exportfile.ShowDialog
                            ElseIf Me.F_type = "SyncTime" Then
                                Dim frm As New Frm_UnisTime
                                Me.Hide()
                                Me.Close()
                                Application.DoEvents()
                                frm.ShowDialog
                            ElseIf Me.F_type = "Exit" Then

                                Me.Close()
                                Application.DoEvents()

                                EndApplication()

                            Else


                                ' The certificate is removed from the store before the record is
                                ' deleted. If GetDeletingPFX rethrows, Delete_Cert is skipped and
                                ' the Catch reports the error. If Delete_Cert returns False, the
                                ' form stays open with no message.
                                Try

                                    GetDeletingPFX(Me.Cert_Id)

                                    W_Exception = BrasatiaException.BrasatiaException.getNewObject()
                                    Dim TB1 As New W23ACBLL.Token_BLL
                                    Dim success As Boolean = TB1.Delete_Cert(Me.Cert_Id, W_Exception)
                                    If success = True Then
                                        Dim dr As DialogResult
                                        dr = MessageBox.Show("Certificate deleted successfully.", gc_ApplicationTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
                                        Me.Close()

                                    End If
                                Catch ex As Exception
                                    Me.Cursor = Cursors.Default
                                    MessageBox.Show("Certificate could not be deleted. " & ex.Message, gc_ApplicationTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
                                End Try


                            End If
                        Else

                            ' On a mismatch the box is cleared and refocused so the user can
                            ' retype.
                            tx_password.Text = ""
                            Dim fc As Boolean = tx_password.Focus
                            MessageBox.Show("Incorrect Password ", gc_ApplicationTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Exit Sub
                        End If

                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns True on the first row whose first column, read through Val, equals ID; for example a
    ''' cell "12" matches ID 12. An empty dataset gives False, and any exception gives True.
    ''' </summary>
    Private Function CertificateWarning(ByVal DS As DataSet, ByVal ID As Integer) As Boolean
        Dim bl As Boolean = False
        Try
            If DS.Tables.Count > 0 Then
                If DS.Tables(0).Rows.Count > 0 Then
                    Dim dr As DataRow
                    For Each dr In DS.Tables(0).Rows
                        If ID = Val(dr(0)) Then
                            bl = True

                            Return bl
                        End If
                    Next
                End If
            End If
        Catch ex As Exception
            bl = True
        End Try
        Return bl
    End Function
    ''' <summary>
    ''' Writes the stored PFX for the id to a temporary file, decompressing the Base64 bytes and
    ''' naming the file with the decrypted certificate name. It imports that file with the decrypted
    ''' pwd and removes the certificate from the CurrentUser My store.
    ''' </summary>
    Private Sub GetDeletingPFX(ByVal CertificateID As Integer)
        Dim Dtfile As System.Xml.XmlReader
        Me.Cursor = Cursors.WaitCursor
        Dim TB As New W23ACBLL.Token_BLL


        DataPFX = TB.GetPFXInfo

        Dim dtpk12 As New DataSet
        Dim store As X509Store = New X509Store(StoreName.My, StoreLocation.CurrentUser)
        Dim removed As Boolean = False
        Try
            store.Open(OpenFlags.ReadWrite)
            Dim Mycerts As New X509Certificate2
            Dim dr() As DataRow
            ' If no row matches, dr(0) throws, and the Catch rethrows because removed is still
            ' False.
            dr = DataPFX.Tables(Constants.PFX_TABLE).Select("CertificateID = " & CertificateID)
            Dim bb() As Byte = WebUtilCs.DataSetCodec.DecompressByte(Convert.FromBase64String(dr(0).Item(Constants.CERTFICATE_FILE)))
            Dim FileName As String = EncriptDecript.Decrypt(dr(0).Item(Constants.CERTIFICATE_NAME))
            Dim Folder As String = Application.StartupPath & gc_TempFileLocation
            If Directory.Exists(Folder) = False Then
                Directory.CreateDirectory(Folder)
            End If
            Dim tempFile As String = Folder & "\" & FileName
            File.WriteAllBytes(tempFile, bb)
            ' The Finally deletes the temporary file even when the import fails.
            Try
                Mycerts.Import(tempFile, EncriptDecript.Decrypt(pwd), System.Security.Cryptography.X509Certificates.X509KeyStorageFlags.DefaultKeySet)
            Finally
                File.Delete(tempFile)
            End Try
            store.Remove(Mycerts)
            ' Once removal succeeds, later errors in the active-file cleanup are only shown, not
            ' rethrown, so the caller still deletes the record.
            removed = True
            store.Close()
            Mycerts = Nothing
            store = Nothing

            ' dtpk12 is created here with no tables, so the last branch runs: it deletes the
            ' active certificate file if one exists.
            If dtpk12.Tables.Count > 0 Then
                If dtpk12.Tables(0).Rows.Count > 0 Then
                    If File.Exists(Application.StartupPath & gc_ActiveCertificateFile) = True Then
                        If Dtfile IsNot Nothing Then Dtfile.Close()
                        File.Delete(Application.StartupPath & gc_ActiveCertificateFile)
                        dtpk12.WriteXml(Application.StartupPath & gc_ActiveCertificateFile)
                    Else
                        dtpk12.WriteXml(Application.StartupPath & gc_ActiveCertificateFile)
                    End If
                Else
                    If Dtfile IsNot Nothing Then Dtfile.Close()
                    File.Delete(Application.StartupPath & gc_ActiveCertificateFile)
                End If
            Else
                If File.Exists(Application.StartupPath & gc_ActiveCertificateFile) = True Then
                    If Dtfile IsNot Nothing Then Dtfile.Close()
                    File.Delete(Application.StartupPath & gc_ActiveCertificateFile)
                End If
            End If

        Catch ex As Exception
            If store IsNot Nothing Then store.Close()
            Me.Cursor = Cursors.Default
            Dim dr As DialogResult = MessageBox.Show("Database Error " & ex.Message & ".Close Token Capacity check button. And Try Again shortly.", gc_ApplicationTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' Rethrows to btn_Submit_Click, whose Catch shows a second message after this one.
            If removed = False Then Throw
        End Try

        dtpk12.Dispose()
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub btn_close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_close.Click
        Me.Close()
    End Sub

    Private Sub frm_AdminPwd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Escape closes the form, the same as the close button.
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub
End Class
