Imports System.Windows.Forms
Imports System.Security.Cryptography.X509Certificates
Imports W23ACEntity
Imports W23ACBLL

''' <summary>
''' Lets the user choose a PFX file and password, checks that a password was given, then loads the
''' certificate to confirm the file and password work together. It stores the whole file compressed
''' and Base64-encoded, and encrypts the password and file name, in a Certificate entity.
''' ParseCertificate fills a CertificateInfo entity from the issuer, subject, serial number,
''' validity dates and raw data, and FindEmail supplies the email. Both entities then go to
''' Token_BLL.InsertPFX, and the form closes only when that returns nonzero.
''' </summary>
Public Class frm_OpenDialog

    Dim objEx As BrasatiaException.BrasatiaException
    ''' <summary>
    ''' KeyPreview is set on the form, so Escape closes it even when a child control has focus.
    ''' </summary>
    Private Sub frm_OpenDialog_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub frm_OpenDialog_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.FormCaption1.caption.Text = "Import"
    End Sub

    Private Sub btn_Browse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Browse.Click
        Dim OpenDlg As New OpenFileDialog
        Dim res As DialogResult
        OpenDlg.Title = "Browse to Choose PFX File"
        OpenDlg.Filter = "Personal Information Exchange (*.pfx)|*.pfx"
        OpenDlg.InitialDirectory = 0
        res = OpenDlg.ShowDialog
        ' A result of 1 is DialogResult.OK, so the path is kept only when the user confirms a
        ' file.
        If res = 1 Then
            txt_Path.Text = OpenDlg.FileName
        End If
    End Sub

    ''' <summary>
    ''' Handles only the empty-password check; the parameterless overload does the import.
    ''' </summary>
    Private Sub btn_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_OK.Click
        If txt_Pwd.Text.Trim = "" Then
            MessageBox.Show("Password must be entered.", "Import", MessageBoxButtons.OK, MessageBoxIcon.Information)
            txt_Pwd.Focus()
            Exit Sub
        End If
        btn_OK_Click()
    End Sub
    Private Sub btn_OK_Click()
        Dim store As New X509Store(StoreName.My, StoreLocation.CurrentUser)
        store.Open(OpenFlags.ReadWrite)
        Try
            ' Enter the path for the PFX certificate file. Be sure to use a password for your certificate.
            Dim x509 As New X509Certificate2(txt_Path.Text, txt_Pwd.Text, X509KeyStorageFlags.MachineKeySet Or X509KeyStorageFlags.PersistKeySet)
            Dim objCert As New W23ACEntity.Certificate
            Dim bytDocument() As Byte = System.IO.File.ReadAllBytes(txt_Path.Text)
            Dim compressedData() As Byte = WebUtilCs.DataSetCodec.CompressByte(bytDocument)
            objCert.CertFile = Convert.ToBase64String(compressedData)
            objCert.CertPwd = EncriptDecript.Encrypt(txt_Pwd.Text)
            ' With no backslash, ind is -1 and the whole text is used; "C:\certs\a.pfx" gives ind
            ' 8 and keeps "a.pfx".
            Dim ind As Integer = txt_Path.Text.LastIndexOf("\")
            objCert.FileName = EncriptDecript.Encrypt(txt_Path.Text.Substring(ind + 1, txt_Path.Text.Length - ind - 1))
            objCert.UserID = 0
            Dim objCertInfo As New W23ACEntity.CertificateInfo
            Dim CheckChain As Boolean = ParseCertificate(x509, txt_Pwd.Text, objCertInfo)
            x509 = Nothing
            store.Close()
            store = Nothing
            Dim objToken As New W23ACBLL.Token_BLL
            objEx = BrasatiaException.BrasatiaException.getNewObject
            Dim result As Integer = objToken.InsertPFX(objCert, objCertInfo, objEx)
            ' InsertPFX (StorePFX) signals success with 0; any other value (4 already imported, 1 or
            ' 2 failure) is an error.
            If result <> 0 Then
                MessageBox.Show("Error occured while importing the certificate", "Import", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show("Certificate imported successfully", "Import", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.Close()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Import", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txt_Pwd.Text = ""
            txt_Path.Focus()
        End Try
        If store IsNot Nothing Then store.Close()
        store = Nothing
    End Sub
    ''' <summary>
    ''' Fills objCerInfo in place. Issuer and subject text are cut by position, so "CN=" and "O="
    ''' must be present. For issuer "CN=Test CA, O=Org", StartIndex is 3 and the first comma is at
    ''' 10, giving "Test CA".
    ''' </summary>
    Function ParseCertificate(ByVal certificate As X509Certificate2, ByVal pwd As String, ByRef objCerInfo As W23ACEntity.CertificateInfo) As Boolean
        Dim EndIndex As Integer
        Dim y As System.Security.Cryptography.X509Certificates.X500DistinguishedName
        Dim StartIndex As Integer
        Dim end1 As Integer
        Dim x As String = certificate.Issuer()
        ' Find Common Name (CN)
        StartIndex = x.IndexOf("CN=") + 3
        EndIndex = x.IndexOf(",", StartIndex)
        If EndIndex >= 0 Then
            end1 = EndIndex - StartIndex
        Else
            end1 = x.Length - StartIndex
        End If
        objCerInfo.IssuerName = EncriptDecript.Encrypt(x.Substring(StartIndex, end1))
        StartIndex = x.IndexOf("O=") + 2
        EndIndex = x.IndexOf(",", StartIndex)
        ' When "O=" is the last part of the name there is no following comma, so the rest of the
        ' trimmed string is taken.
        If EndIndex > 0 Then
            end1 = EndIndex - StartIndex
        Else
            end1 = x.Trim.Length - StartIndex
        End If

        ' Unlike the other text fields, this organisation value is stored without encryption.
        objCerInfo.IssuerCN = x.Substring(StartIndex, end1)
        y = certificate.SubjectName
        x = y.Name()
        StartIndex = x.IndexOf("O=") + 2
        EndIndex = x.IndexOf(",", StartIndex)
        If EndIndex >= 0 Then
            end1 = EndIndex - StartIndex
        Else
            end1 = x.Length - StartIndex
        End If
        objCerInfo.Name = EncriptDecript.Encrypt(x.Substring(StartIndex, end1))
        ' FindEmail receives the already encrypted IssuerName and decrypts it before comparing.
        objCerInfo.email = EncriptDecript.Encrypt(FindEmail(objCerInfo.IssuerName, certificate))
        objCerInfo.SerialNo = EncriptDecript.Encrypt(certificate.SerialNumber.ToString)
        objCerInfo.CertPwd = EncriptDecript.Encrypt(pwd)
        objCerInfo.ValidFrom = certificate.NotBefore.ToOADate
        objCerInfo.ValidTo = certificate.NotAfter.ToOADate
        Dim bytDocument() As Byte = certificate.RawData
        Dim compressedData() As Byte = WebUtilCs.DataSetCodec.CompressByte(bytDocument)
        objCerInfo.RowData = Convert.ToBase64String(compressedData)
        objCerInfo.UserID = 0
    End Function
    ''' <summary>
    ''' Returns an empty string unless the decrypted issuer name matches the single listed value. In
    ''' that case it reads the subject's "E=" entry up to the next comma, or to the end when it is last.
    ''' </summary>
    Private Function FindEmail(ByVal Issuer As String, ByVal cert1 As X509Certificate2) As String
        FindEmail = ""
        Dim CompanyName As String = EncriptDecript.Decrypt(Issuer)
        Select Case CompanyName
            Case "Hongkong Post e-Cert"
                Dim name1 As System.Security.Cryptography.X509Certificates.X500DistinguishedName = cert1.SubjectName
                Dim end1 As Integer
                Dim EndIndex As Integer
                Dim StartIndex As Integer
                Dim str As String
                str = name1.Name
                StartIndex = str.IndexOf("E=") + 2
                EndIndex = str.IndexOf(",", StartIndex)
                If EndIndex >= 0 Then
                    end1 = EndIndex - StartIndex
                Else
                    end1 = str.Length - StartIndex
                End If
                FindEmail = str.Substring(StartIndex, end1)
        End Select

    End Function

    Private Sub btn_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Cancel.Click
        Me.Close()
    End Sub
End Class
