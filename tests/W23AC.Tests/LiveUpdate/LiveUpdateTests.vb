' Tests the update checks of Payroll.Form1 and MCAVU.Form1 by calling their private methods
' through reflection, with real list files placed where the forms read them. WithLists copies the
' shipped installed list into 23ACConfig, optionally writes a downloaded list built by UpdateList
' into 23ACTemp, runs the given work and then deletes both files and any folder it made. Compare
' runs compareXML inside WithLists and reads the List_status ListView before the form is disposed.
' The rollback test depends on calling CreateBackup, movefile and RollBack in that order. The
' video and unpack tests stage their own files in the same way.
Imports System.IO
Imports System.IO.Compression
Imports System.Reflection
Imports System.Windows.Forms
Imports Xunit

Namespace LiveUpdate
    ' The live update (006, Payroll.Form1): comparing the installed update list (23ACConfig, shipped with 006)
    ' with the one downloaded into 23ACTemp, and unpacking a downloaded component zip.
    Public Class LiveUpdateTests

        ''' <summary>
        ''' This folder sits beside the running process's executable (the test runner), which is
        ''' where the form looks, and not in the test assembly's output folder.
        ''' </summary>
        Private Shared ReadOnly ConfigDir As String = Path.Combine(Application.StartupPath, "23ACConfig")
        Private Shared ReadOnly TempDir As String = Path.Combine(Application.StartupPath, "23ACTemp")
        ''' <summary>
        ''' The source copy sits in the test assembly's output folder. It is copied into ConfigDir
        ''' for each test, so when movefile overwrites the installed list, the change does not carry
        ''' over to the next test.
        ''' </summary>
        Private Shared ReadOnly Shipped As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "23ACConfig", "23Acliveupdate.xml")

        ''' <summary>
        ''' Looks up a non-public instance method by name alone. A missing name makes GetMethod
        ''' return Nothing, and Invoke on it then throws NullReferenceException. An overloaded name
        ''' throws AmbiguousMatchException. Exceptions raised inside the method arrive wrapped in
        ''' TargetInvocationException.
        ''' </summary>
        Private Shared Function CallPrivate(form As Payroll.Form1, name As String, ParamArray args() As Object) As Object
            Return GetType(Payroll.Form1).GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(form, args)
        End Function

        ' A downloaded list: the other parts at the shipped versions (0.0).
        Private Shared Function UpdateList(revision As Integer, token As Integer, client As String, dalc As String) As String
            ' The revision goes into maxrevisionno and the token into minrevisionno. Only client
            ' and dalc vary. For example, UpdateList(0, 1, "0.1", "0.0") gives maxrevisionno 0,
            ' minrevisionno 1, client 0.1 and every other part 0.0.
            Return "<liveupdate><maxrevisionno>" & revision & "</maxrevisionno><minrevisionno>" & token & "</minrevisionno>" &
                   "<client>" & client & "</client><server>0.0</server><dalc>" & dalc & "</dalc><bll>0.0</bll><entity>0.0</entity>" &
                   "<otherutil>0.0</otherutil><exceltemplet>0.0</exceltemplet><webcontrolcs>0.0</webcontrolcs>" &
                   "<webcontrol>0.0</webcontrol><CAXBRLliveupdate>0.0</CAXBRLliveupdate></liveupdate>"
        End Function

        ' Puts the shipped installed list where the form reads it (beside the runner) and the downloaded list
        ' (if any) into 23ACTemp as the download would, runs work and clears both.
        Private Shared Sub WithLists(downloaded As String, work As Action)
            ' Records which folders already existed, so the Finally block removes only the ones
            ' created here. A non-recursive Directory.Delete would throw if other files were still
            ' inside.
            Dim madeConfig As Boolean = Not Directory.Exists(ConfigDir), madeTemp As Boolean = Not Directory.Exists(TempDir)
            Directory.CreateDirectory(ConfigDir)
            Directory.CreateDirectory(TempDir)
            Try
                ' Overwrite is on, so a list left behind by an earlier run is replaced by the
                ' shipped copy.
                File.Copy(Shipped, Path.Combine(ConfigDir, "23Acliveupdate.xml"), True)
                ' Passing Nothing leaves no downloaded file, which is the situation
                ' MissingDownloadedListMeansNoUpdate checks.
                If downloaded IsNot Nothing Then File.WriteAllText(Path.Combine(TempDir, "23Acliveupdate.xml"), downloaded)
                work()
            Finally
                ' File.Delete does not throw for a missing file, so this cleanup also works when
                ' no downloaded list was written.
                File.Delete(Path.Combine(ConfigDir, "23Acliveupdate.xml"))
                File.Delete(Path.Combine(TempDir, "23Acliveupdate.xml"))
                If madeConfig Then Directory.Delete(ConfigDir)
                If madeTemp Then Directory.Delete(TempDir)
            End Try
        End Sub

        ' Runs compareXML against the shipped list and gives its result and the listed updates.
        Private Shared Function Compare(downloaded As String, ByRef listed As List(Of String)) As Boolean
            ' The lambda captures these locals. They are assigned inside work and read only after
            ' WithLists returns.
            Dim result As Boolean, found As List(Of String) = Nothing
            WithLists(downloaded, Sub()
                                      Using form As New Payroll.Form1()
                                          result = CBool(CallPrivate(form, "compareXML"))
                                          ' The item texts are copied into a list while the form
                                          ' still exists, because the Using block disposes it
                                          ' right after.
                                          found = CType(form.Controls("List_status"), ListView).Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToList()
                                      End Using
                                  End Sub)
            ' The ByRef result is assigned only after WithLists has removed the files.
            listed = found
            Return result
        End Function

        <Fact>
        Public Sub NewerTokenOfSameRevisionListsOnlyTheNewerComponent()
            Dim listed As List(Of String) = Nothing
            ' Only the client differs from the shipped 0.0 (0.1, with token 1), so exactly one
            ' entry, the client's, is expected.
            Assert.True(Compare(UpdateList(0, 1, "0.1", "0.0"), listed))
            Assert.Equal({"Web-MCA-'e' Filing Update"}, listed)
        End Sub

        <Fact>
        Public Sub NewerRevisionListsOnlyTheNewerComponent()
            Dim listed As List(Of String) = Nothing
            ' Revision 1 with dalc 1.0 and client left at 0.0 must list only the data access
            ' component.
            Assert.True(Compare(UpdateList(1, 0, "0.0", "1.0"), listed))
            Assert.Equal({"Web-MCA-'e' Filing Data Access Component Update"}, listed)
        End Sub

        <Fact>
        Public Sub MissingDownloadedListMeansNoUpdate()
            Dim listed As List(Of String) = Nothing
            ' With no downloaded file, compareXML must return False and add nothing to the list.
            Assert.False(Compare(Nothing, listed))
            Assert.Empty(listed)
        End Sub

        <Fact>
        Public Sub RollBackPutsTheBackedUpUpdateListBackIntoConfig()
            ' The backup folder is deleted recursively in the Finally block below, so it must
            ' exist by then. Directory.Delete throws on a missing folder.
            Dim backupDir As String = Path.Combine(Application.StartupPath, "23ACBackup")
            WithLists(UpdateList(0, 1, "0.1", "0.0"),
                      Sub()
                          Try
                              Using form As New Payroll.Form1()
                                  ' The call order matters: the backup is taken first, movefile
                                  ' then puts the downloaded list into ConfigDir (checked just
                                  ' below), and RollBack restores the backed-up list.
                                  CallPrivate(form, "CreateBackup")
                                  CallPrivate(form, "movefile")
                                  Assert.Equal(UpdateList(0, 1, "0.1", "0.0"), File.ReadAllText(Path.Combine(ConfigDir, "23Acliveupdate.xml")))
                                  CallPrivate(form, "RollBack")
                              End Using
                              ' This read happens after the form is disposed, so it checks the
                              ' file RollBack left on disk.
                              Assert.Equal(File.ReadAllText(Shipped), File.ReadAllText(Path.Combine(ConfigDir, "23Acliveupdate.xml")))
                              Assert.False(File.Exists(Path.Combine(Application.StartupPath, "23Acliveupdate.xml")))
                          Finally
                              ' This runs inside WithLists' work, so WithLists' own cleanup still
                              ' runs afterwards.
                              Directory.Delete(backupDir, True)
                          End Try
                      End Sub)
        End Sub

        ' The video update (008, MCAVU.Form1) compares the shipped installed video list with the downloaded one.
        <Fact>
        Public Sub VideoUpdateFindsANewerVideoAgainstTheShippedList()
            ' This uses the same staging pattern as WithLists, but with the video list file and
            ' the 23ACTempVideo folder.
            Dim tempVideo As String = Path.Combine(Application.StartupPath, "23ACTempVideo")
            Dim madeConfig As Boolean = Not Directory.Exists(ConfigDir), madeTemp As Boolean = Not Directory.Exists(tempVideo)
            Directory.CreateDirectory(ConfigDir)
            Directory.CreateDirectory(tempVideo)
            Try
                File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "23ACConfig", "23AcVideoUpdate.xml"), Path.Combine(ConfigDir, "23AcVideoUpdate.xml"), True)
                ' Only video1 is newer (1.0 against 0.0), so compareXML must report an update.
                File.WriteAllText(Path.Combine(tempVideo, "23AcVideoUpdate.xml"), "<Setting><video1>1.0</video1><video2>0.0</video2><video3>0.0</video3><video4>0.0</video4>" &
                                  "<video5>0.0</video5><video6>0.0</video6><video7>0.0</video7><video8>0.0</video8></Setting>")
                Using form As New MCAVU.Form1()
                    ' The reflection call is written out here because CallPrivate accepts only a
                    ' Payroll.Form1.
                    Assert.True(CBool(GetType(MCAVU.Form1).GetMethod("compareXML", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(form, Nothing)))
                End Using
            Finally
                File.Delete(Path.Combine(ConfigDir, "23AcVideoUpdate.xml"))
                File.Delete(Path.Combine(tempVideo, "23AcVideoUpdate.xml"))
                If madeConfig Then Directory.Delete(ConfigDir)
                If madeTemp Then Directory.Delete(tempVideo)
            End Try
        End Sub

        <Fact>
        Public Sub UnpackReplacesTheInstalledFileWithTheZippedOne()
            ' A GUID in "N" format (32 hex digits) gives each run its own folder under the system
            ' temp path.
            Dim dir As String = Path.Combine(Path.GetTempPath(), "lu-" & Guid.NewGuid().ToString("N"))
            Directory.CreateDirectory(dir)
            Try
                Dim installed As String = Path.Combine(dir, "W23ACDALC.dll")
                ' The old content is deliberately longer. If the new bytes were written over it
                ' without truncating, trailing old text would remain, and the equality check below
                ' would fail.
                File.WriteAllText(installed, "old version, longer than the new one")
                Dim zipPath As String = Path.Combine(dir, "W23ACDALC.zip")
                ' Disposing the entry's writer before the archive closes the entry stream before
                ' the archive's directory is written on dispose.
                Using zip As ZipArchive = ZipFile.Open(zipPath, ZipArchiveMode.Create)
                    Using w As New StreamWriter(zip.CreateEntry("W23ACDALC.dll").Open())
                        w.Write("new version")
                    End Using
                End Using
                Using form As New Payroll.Form1()
                    ' The arguments are the zip path and the folder to unpack into. The installed
                    ' DLL is expected to be overwritten in place.
                    CallPrivate(form, "unpack", zipPath, dir)
                End Using
                Assert.Equal("new version", File.ReadAllText(installed))
            Finally
                Directory.Delete(dir, True)
            End Try
        End Sub

    End Class
End Namespace
