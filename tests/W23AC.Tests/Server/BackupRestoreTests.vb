' Round-trips companies through the tray server's backup and restore. Each test points the DALC at
' a fresh database built from the shipped schema script, inserts companies with Insert, and writes
' a .cda file with BackupFinancialYear. It then switches DBPath to a second empty database and
' restores into it. The first test calls the restore screen's private list loader by reflection
' and re-inserts the listed row itself. The second shows the screen and clicks its button, while a
' timer answers the file dialog and closes modal messages. DatabaseSetup.DBPath is process-wide,
' so each test saves it first and puts it back in Finally.
Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports Xunit

Namespace Server
    ' The tray server's Backup Data and Restore Data (010): a company backed up to a .cda file is read
    ' back by the restore screen and added again to an empty database.
    Public Class BackupRestoreTests

        ''' <summary>
        ''' Finds a non-public instance field by its exact name. An unknown name gives Nothing, so
        ''' the caller's GetValue or SetValue fails with a NullReferenceException.
        ''' </summary>
        Private Shared Function Member(form As Object, name As String) As FieldInfo
            Return form.GetType().GetField(name, BindingFlags.Instance Or BindingFlags.NonPublic)
        End Function

        ''' <summary>
        ''' Invokes a non-public instance method by name. An exception thrown inside it reaches the
        ''' test wrapped in a TargetInvocationException.
        ''' </summary>
        Private Shared Function CallPrivate(form As Object, name As String, ParamArray args() As Object) As Object
            Return form.GetType().GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(form, args)
        End Function

        ' Points the DALC at a new database in the folder, made from the schema script that ships beside the DALC.
        Private Shared Sub UseNewDatabase(folder As String)
            Directory.CreateDirectory(folder)
            ' The script's name comes from the current DBPath's file name with .sql, so X.mdb
            ' gives X.sql. That script must exist under BaseDirectory\DataBase, or File.Copy
            ' throws.
            Dim schema As String = Path.ChangeExtension(Path.GetFileName(W23ACDALC.DatabaseSetup.DBPath), ".sql")
            File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "DataBase", schema), Path.Combine(folder, schema))
            ' A second call reads the DBPath set by the first, but only the file name is used, so
            ' both folders get the same script name.
            W23ACDALC.DatabaseSetup.DBPath = Path.Combine(folder, Path.ChangeExtension(schema, ".mdb"))
        End Sub

        ' The company, its login and the link between them, inserted the way the restore screen does it.
        Private Shared Function Insert(displayName As String, companyName As String, login As String, password As String) As Integer
            ' The three entities go in this order: company list, login, then an empty
            ' AsseesseeLogin.
            Dim list As New ArrayList From {
                New W23ACEntity.CompanyList With {.DisplayName = displayName, .CompanyName = companyName},
                New W23ACEntity.Login With {.LoginName = login, .LoginPassword = password},
                New W23ACEntity.AsseesseeLogin()}
            ' The DALC is disposed by Using. The id returned is what both tests require to be
            ' above zero.
            Using dalc As New W23ACDALC.BackupRestore_DALC()
                Return dalc.Insertassese(list, BrasatiaException.BrasatiaException.getNewObject())
            End Using
        End Function

        <Fact>
        Public Sub BackupThenRestoreRoundTripsOneCompany()
            ' A unique temp folder per test run. It holds the live database, the restored database
            ' and the backup file.
            Dim work As String = Path.Combine(Path.GetTempPath(), "wmcasrv-test-" & Guid.NewGuid().ToString("N"))
            ' Kept so Finally can put back the path that other tests expect.
            Dim oldDb As String = W23ACDALC.DatabaseSetup.DBPath
            Try
                UseNewDatabase(Path.Combine(work, "live"))
                Dim id As Integer = Insert("Acme", "Acme Traders Private Limited", "acme", "s3cret")
                Assert.True(id > 0)
                Dim backup As New List(Of WMCASRV.ClientBackup) From {New WMCASRV.ClientBackup With {.CompId = id, .DisplayName = "Acme"}}
                ' The target is passed without an extension, yet the restore below reads the same
                ' path with .cda added. So the backup call appends the extension.
                Assert.True(App.Buffers.AppSession.BackupFinancialYear(Path.Combine(work, "Acme"), backup))

                ' Restore into an empty database: the restore screen lists what the backup holds.
                UseNewDatabase(Path.Combine(work, "restored"))
                ' Declared outside the Using so the row can still be read after the form is
                ' disposed.
                Dim row As ListViewItem
                Using form As New WMCASRV.frm_restoredataBase()
                    ' Sets the file path field directly instead of going through the file dialog.
                    ' LoadListView then fills the list without the form ever being shown.
                    Member(form, "str_ConpressFile").SetValue(form, Path.Combine(work, "Acme.cda"))
                    CallPrivate(form, "LoadListView")
                    Dim rows = CType(Member(form, "_LvwFileToRestore").GetValue(form), ListView).Items
                    ' One company backed up must give exactly one row.
                    Assert.Equal(1, rows.Count)
                    row = rows(0)
                End Using
                ' Sub-item order is id, display name, company name, login, password. Insert below
                ' takes indexes 1 to 4 in that order.
                Assert.Equal({id.ToString(), "Acme", "Acme Traders Private Limited", "acme", "s3cret"},
                             row.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text).ToArray())

                ' Re-adds the listed values into the empty database the way the restore screen
                ' inserts them.
                Dim restoredId As Integer = Insert(row.SubItems(1).Text, row.SubItems(2).Text, row.SubItems(3).Text, row.SubItems(4).Text)
                Assert.True(restoredId > 0)
                Using dalc As New W23ACDALC.BackupRestore_DALC()
                    Dim companies As DataTable = dalc.GetDataCompanyList().Tables(0)
                    ' Single fails if the restore added no company or more than one.
                    Assert.Equal("Acme", companies.Rows.Cast(Of DataRow).Single()("display_name"))
                End Using
            Finally
                ' The path is restored before any deletion, so it is back even if cleanup throws.
                W23ACDALC.DatabaseSetup.DBPath = oldDb
                Try
                    ' Deletion failures, such as a file still held open, are swallowed so cleanup
                    ' never replaces the test's own outcome.
                    Directory.Delete(work, True)
                    ' What the restore screen unpacked beside the program.
                    Directory.Delete(Path.Combine(Application.StartupPath, "backup"), True)
                    ' The restore screen unpacks to a fixed name beside the program, so it is
                    ' removed by that name.
                    File.Delete(Path.Combine(Application.StartupPath, "Backup.cda"))
                Catch
                End Try
            End Try
        End Sub
        <Fact>
        Public Sub RestoringTwoCheckedCompaniesAddsEachOnce()
            Dim work As String = Path.Combine(Path.GetTempPath(), "wmcasrv-test-" & Guid.NewGuid().ToString("N"))
            Dim oldDb As String = W23ACDALC.DatabaseSetup.DBPath
            ' Both the backup target and the file the dialog is answered with.
            Dim cda As String = Path.Combine(work, "Two.cda")
            Dim names As New List(Of String)
            ' The restore screen's file dialog is answered with the backup; its messages are closed.
            Dim closer As New Timer With {.Interval = 200}
            ' Runs on the UI thread while the restore screen waits. A modal common file dialog is
            ' given the backup path; any other modal form, such as a message box, is closed.
            AddHandler closer.Tick, Sub()
                                        ' ToList takes a snapshot, because closing forms changes
                                        ' OpenForms during the loop.
                                        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                            If f.Modal AndAlso f.GetType().FullName.Contains("CommonDialog") Then
                                                XmlImport.XmlJobsTests.AnswerFileDialog(f, cda)
                                            ElseIf f.Modal Then
                                                f.Close()
                                            End If
                                        Next
                                    End Sub
            Try
                UseNewDatabase(Path.Combine(work, "live"))
                Dim acme As Integer = Insert("Acme", "Acme Traders Private Limited", "acme", "s3cret")
                Dim bolt As Integer = Insert("Bolt", "Bolt Engineering Private Limited", "bolt", "b0lt")
                Dim backup As New List(Of WMCASRV.ClientBackup) From {
                    New WMCASRV.ClientBackup With {.CompId = acme, .DisplayName = "Acme"},
                    New WMCASRV.ClientBackup With {.CompId = bolt, .DisplayName = "Bolt"}}
                ' Both companies go into one backup file.
                Assert.True(App.Buffers.AppSession.BackupFinancialYear(cda, backup))

                ' Restore into an empty database as the tray menu's Restore Data opens it: both rows
                ' ticked, then the restore button.
                UseNewDatabase(Path.Combine(work, "restored"))
                ' Started before SendOption and Show, since the file dialog can appear during them
                ' and would block the test.
                closer.Start()
                Using form As New WMCASRV.frm_restoredataBase()
                    form.SendOption()
                    form.Show()
                    Dim rows = CType(Member(form, "_LvwFileToRestore").GetValue(form), ListView).Items
                    Dim stopAt As Date = Date.Now.AddSeconds(15)
                    ' The list fills only after the dialog is answered. Messages are pumped until
                    ' two rows appear or 15 seconds pass.
                    Do While rows.Count < 2 AndAlso Date.Now < stopAt
                        Application.DoEvents()
                        Threading.Thread.Sleep(20)
                    Loop
                    ' Exactly two rows means each backed-up company is listed once.
                    Assert.Equal(2, rows.Count)
                    For Each row As ListViewItem In rows
                        row.Checked = True
                    Next
                    ' On the restore screen this button runs the restore of the checked rows.
                    CType(Member(form, "_BtnBackup").GetValue(form), Button).PerformClick()
                End Using
                Using dalc As New W23ACDALC.BackupRestore_DALC()
                    ' Read from the restored database, since DBPath still points there.
                    names = dalc.GetDataCompanyList().Tables(0).Rows.Cast(Of DataRow).Select(Function(r) CStr(r("display_name"))).ToList()
                End Using
                ' Sorted because the order of restoring is not part of the check.
                names.Sort()
                ' Exactly two names, so a company added twice would fail here.
                Assert.Equal({"Acme", "Bolt"}, names.ToArray())
            Finally
                ' Stopped first so the timer does not touch forms while cleanup runs.
                closer.Stop()
                W23ACDALC.DatabaseSetup.DBPath = oldDb
                Try
                    Directory.Delete(work, True)
                    ' What the restore copied and unpacked beside the program.
                    For i As Integer = 1 To 3
                        ' Removes the numbered .mdb files the restore leaves beside the program, 1
                        ' to 3.
                        File.Delete(Path.Combine(Application.StartupPath, i & ".mdb"))
                    Next
                    Directory.Delete(Path.Combine(Application.StartupPath, "backup"), True)
                    File.Delete(Path.Combine(Application.StartupPath, "Backup.cda"))
                Catch
                End Try
            End Try
        End Sub
    End Class
End Namespace
