Imports System.IO

Namespace Global.App.Buffers

    ''' <summary>
    ''' The server's file jobs: the company backup (.cda) that frm_restoredataBase reads back, and
    ''' the certificate store backup that runs once the admin password is accepted.
    ''' </summary>
    Public NotInheritable Class AppSession
        Private Sub New()
        End Sub

        ''' <summary>
        ''' Writes the chosen companies into one .cda file (a zip): Organisation.mdb, a copy of the
        ''' company database; Assessee.xml, one row (ID, CompanyID) per company; and each
        ''' company's database as &lt;id&gt;.mdb (its own file beside the exe, else the main database that
        ''' holds its data), which the restore copies back. ".cda" is added to a name
        ''' without it. Returns False when nothing could be written.
        ''' </summary>
        Public Shared Function BackupFinancialYear(ByVal fileName As String, ByVal clients As List(Of WMCASRV.ClientBackup)) As Boolean
            If String.IsNullOrEmpty(fileName) OrElse clients Is Nothing OrElse clients.Count = 0 Then Return False
            If Not fileName.EndsWith(".cda", StringComparison.OrdinalIgnoreCase) Then fileName &= ".cda"
            Dim startup As String = System.Windows.Forms.Application.StartupPath
            Dim staging As String = Path.Combine(Path.GetTempPath(), "WMCASRV-backup-" & Guid.NewGuid().ToString("N"))
            Try
                If Directory.Exists(staging) Then Directory.Delete(staging, True)
                Directory.CreateDirectory(staging)
                File.Copy(W23ACDALC.DatabaseSetup.DBPath, Path.Combine(staging, Path.GetFileName(DATA_BACKUP)), True)

                Dim ds As New DataSet("DATA_PACKET")
                Dim dt As DataTable = ds.Tables.Add("Assessee")
                dt.Columns.Add(KEY_SELECT_CASE_1, GetType(Integer))
                dt.Columns.Add(KEY_SELECT_CASE_3, GetType(Integer))
                For Each client As WMCASRV.ClientBackup In clients
                    dt.Rows.Add(client.CompId, client.CompId)
                    ' The company's own database file; where it has none, its data is in the main database.
                    Dim companyDb As String = startup & COMPANY_DATABACE_PATCH & client.CompId & COMPANY_BACKUP_DATABACE_NAME
                    If Not File.Exists(companyDb) Then companyDb = W23ACDALC.DatabaseSetup.DBPath
                    File.Copy(companyDb, Path.Combine(staging, client.CompId & COMPANY_BACKUP_DATABACE_NAME), True)
                Next
                ds.WriteXml(Path.Combine(staging, Path.GetFileName(DATA_ASSESSEE)), XmlWriteMode.WriteSchema)

                If File.Exists(fileName) Then File.Delete(fileName)
                System.IO.Compression.ZipFile.CreateFromDirectory(staging, fileName)
                Return True
            Catch ex As Exception
                AppLogger.SaveMsgLog("Backup failed: " & ex.Message)
                System.Windows.Forms.MessageBox.Show("Backup failed." & vbCrLf & ex.Message, AppState.DefaultLanguage, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
                Return False
            Finally
                Try
                    If Directory.Exists(staging) Then Directory.Delete(staging, True)
                Catch
                End Try
            End Try
        End Function

        ''' <summary>The certificate store: the database StorePFX keeps the certificates and users in (DatabaseSetup.DBPath).</summary>
        Public Shared ReadOnly Property CertificateStorePath() As String
            Get
                Return W23ACDALC.DatabaseSetup.DBPath
            End Get
        End Property

        ''' <summary>
        ''' Runs after the admin password is accepted: saves a copy of the certificate store to a
        ''' file the user picks.
        ''' </summary>
        Public Shared Sub Connect()
            Dim dlg As New System.Windows.Forms.SaveFileDialog
            dlg.Title = "Backup Certificate"
            dlg.Filter = "Certificate backup (*.certif)|*.certif"
            dlg.FileName = "Envir.certif"
            If dlg.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then Exit Sub
            Try
                File.Copy(CertificateStorePath, dlg.FileName, True)
                System.Windows.Forms.MessageBox.Show("Certificate backup completed successfully.", AppState.DefaultLanguage, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
            Catch ex As Exception
                System.Windows.Forms.MessageBox.Show("Certificate backup failed." & vbCrLf & ex.Message, AppState.DefaultLanguage, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
            End Try
        End Sub
    End Class

End Namespace
