Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports Xunit

Namespace Server
    ' The tray server's Backup Data and Restore Data (010): a company backed up to a .cda file is read
    ' back by the restore screen and added again to an empty database.
    Public Class BackupRestoreTests

        Private Shared Function Member(form As Object, name As String) As FieldInfo
            Return form.GetType().GetField(name, BindingFlags.Instance Or BindingFlags.NonPublic)
        End Function

        Private Shared Function CallPrivate(form As Object, name As String, ParamArray args() As Object) As Object
            Return form.GetType().GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(form, args)
        End Function

        ' Points the DALC at a new database in the folder, made from the schema script that ships beside the DALC.
        Private Shared Sub UseNewDatabase(folder As String)
            Directory.CreateDirectory(folder)
            Dim schema As String = Path.ChangeExtension(Path.GetFileName(W23ACDALC.DatabaseSetup.DBPath), ".sql")
            File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "DataBase", schema), Path.Combine(folder, schema))
            W23ACDALC.DatabaseSetup.DBPath = Path.Combine(folder, Path.ChangeExtension(schema, ".mdb"))
        End Sub

        ' The company, its login and the link between them, inserted the way the restore screen does it.
        Private Shared Function Insert(displayName As String, companyName As String, login As String, password As String) As Integer
            Dim list As New ArrayList From {
                New W23ACEntity.CompanyList With {.DisplayName = displayName, .CompanyName = companyName},
                New W23ACEntity.Login With {.LoginName = login, .LoginPassword = password},
                New W23ACEntity.AsseesseeLogin()}
            Using dalc As New W23ACDALC.BackupRestore_DALC()
                Return dalc.Insertassese(list, BrasatiaException.BrasatiaException.getNewObject())
            End Using
        End Function

        <Fact>
        Public Sub BackupThenRestoreRoundTripsOneCompany()
            Dim work As String = Path.Combine(Path.GetTempPath(), "wmcasrv-test-" & Guid.NewGuid().ToString("N"))
            Dim oldDb As String = W23ACDALC.DatabaseSetup.DBPath
            Try
                UseNewDatabase(Path.Combine(work, "live"))
                Dim id As Integer = Insert("Acme", "Acme Traders Private Limited", "acme", "s3cret")
                Assert.True(id > 0)
                Dim backup As New List(Of WMCASRV.ClientBackup) From {New WMCASRV.ClientBackup With {.CompId = id, .DisplayName = "Acme"}}
                Assert.True(App.Buffers.AppSession.BackupFinancialYear(Path.Combine(work, "Acme"), backup))

                ' Restore into an empty database: the restore screen lists what the backup holds.
                UseNewDatabase(Path.Combine(work, "restored"))
                Dim row As ListViewItem
                Using form As New WMCASRV.frm_restoredataBase()
                    Member(form, "str_ConpressFile").SetValue(form, Path.Combine(work, "Acme.cda"))
                    CallPrivate(form, "LoadListView")
                    Dim rows = CType(Member(form, "_LvwFileToRestore").GetValue(form), ListView).Items
                    Assert.Equal(1, rows.Count)
                    row = rows(0)
                End Using
                Assert.Equal({id.ToString(), "Acme", "Acme Traders Private Limited", "acme", "s3cret"},
                             row.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text).ToArray())

                Dim restoredId As Integer = Insert(row.SubItems(1).Text, row.SubItems(2).Text, row.SubItems(3).Text, row.SubItems(4).Text)
                Assert.True(restoredId > 0)
                Using dalc As New W23ACDALC.BackupRestore_DALC()
                    Dim companies As DataTable = dalc.GetDataCompanyList().Tables(0)
                    Assert.Equal("Acme", companies.Rows.Cast(Of DataRow).Single()("display_name"))
                End Using
            Finally
                W23ACDALC.DatabaseSetup.DBPath = oldDb
                Try
                    Directory.Delete(work, True)
                    ' What the restore screen unpacked beside the program.
                    Directory.Delete(Path.Combine(Application.StartupPath, "backup"), True)
                    File.Delete(Path.Combine(Application.StartupPath, "Backup.cda"))
                Catch
                End Try
            End Try
        End Sub
    End Class
End Namespace
