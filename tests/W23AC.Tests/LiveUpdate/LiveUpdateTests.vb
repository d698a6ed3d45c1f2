Imports System.IO
Imports System.IO.Compression
Imports System.Reflection
Imports System.Windows.Forms
Imports Xunit

Namespace LiveUpdate
    ' The live update (006, Payroll.Form1): comparing the installed update list (23ACConfig) with the one
    ' downloaded into 23ACTemp, and unpacking a downloaded component zip.
    Public Class LiveUpdateTests

        Private Shared ReadOnly ConfigDir As String = Path.Combine(Application.StartupPath, "23ACConfig")
        Private Shared ReadOnly TempDir As String = Path.Combine(Application.StartupPath, "23ACTemp")

        Private Shared Function CallPrivate(form As Payroll.Form1, name As String, ParamArray args() As Object) As Object
            Return GetType(Payroll.Form1).GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(form, args)
        End Function

        Private Shared Function UpdateList(revision As Integer, token As Integer, client As String, dalc As String) As String
            Return "<liveupdate><maxrevisionno>" & revision & "</maxrevisionno><minrevisionno>" & token & "</minrevisionno>" &
                   "<client>" & client & "</client><server>1.0</server><dalc>" & dalc & "</dalc><bll>1.0</bll><entity>1.0</entity>" &
                   "<otherutil>1.0</otherutil><exceltemplet>1.0</exceltemplet><webcontrolcs>1.0</webcontrolcs>" &
                   "<webcontrol>1.0</webcontrol><CAXBRLliveupdate>1.0</CAXBRLliveupdate></liveupdate>"
        End Function

        ' Writes the installed and the downloaded list, runs compareXML and gives its result and the listed updates.
        Private Shared Function Compare(installed As String, downloaded As String, ByRef listed As List(Of String)) As Boolean
            Dim madeConfig As Boolean = Not Directory.Exists(ConfigDir), madeTemp As Boolean = Not Directory.Exists(TempDir)
            Directory.CreateDirectory(ConfigDir)
            Directory.CreateDirectory(TempDir)
            File.WriteAllText(Path.Combine(ConfigDir, "23Acliveupdate.xml"), installed)
            If downloaded IsNot Nothing Then File.WriteAllText(Path.Combine(TempDir, "23Acliveupdate.xml"), downloaded)
            Try
                Using form As New Payroll.Form1()
                    Dim result As Boolean = CBool(CallPrivate(form, "compareXML"))
                    listed = CType(form.Controls("List_status"), ListView).Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToList()
                    Return result
                End Using
            Finally
                File.Delete(Path.Combine(ConfigDir, "23Acliveupdate.xml"))
                File.Delete(Path.Combine(TempDir, "23Acliveupdate.xml"))
                If madeConfig Then Directory.Delete(ConfigDir)
                If madeTemp Then Directory.Delete(TempDir)
            End Try
        End Function

        <Fact>
        Public Sub NewerTokenOfSameRevisionListsOnlyTheNewerComponent()
            Dim listed As List(Of String) = Nothing
            Assert.True(Compare(UpdateList(1, 0, "1.0", "1.0"), UpdateList(1, 1, "1.1", "1.0"), listed))
            Assert.Equal({"Web-MCA-'e' Filing Update"}, listed)
        End Sub

        <Fact>
        Public Sub NewerRevisionCountsEvenWithLowerToken()
            Dim listed As List(Of String) = Nothing
            Assert.True(Compare(UpdateList(1, 5, "1.0", "1.0"), UpdateList(2, 0, "1.0", "2.0"), listed))
            Assert.Equal({"Web-MCA-'e' Filing Data Access Component Update"}, listed)
        End Sub

        <Fact>
        Public Sub MissingDownloadedListMeansNoUpdate()
            Dim listed As List(Of String) = Nothing
            Assert.False(Compare(UpdateList(1, 0, "1.0", "1.0"), Nothing, listed))
            Assert.Empty(listed)
        End Sub

        <Fact>
        Public Sub RollBackPutsTheBackedUpUpdateListBackIntoConfig()
            Dim backupDir As String = Path.Combine(Application.StartupPath, "23ACBackup")
            Dim madeConfig As Boolean = Not Directory.Exists(ConfigDir)
            Directory.CreateDirectory(backupDir)
            Directory.CreateDirectory(ConfigDir)
            File.WriteAllText(Path.Combine(backupDir, "23Acliveupdate.xml"), UpdateList(1, 0, "1.0", "1.0"))
            File.WriteAllText(Path.Combine(ConfigDir, "23Acliveupdate.xml"), UpdateList(1, 1, "1.1", "1.0"))
            Try
                Using form As New Payroll.Form1()
                    CallPrivate(form, "RollBack")
                End Using
                Assert.Equal(UpdateList(1, 0, "1.0", "1.0"), File.ReadAllText(Path.Combine(ConfigDir, "23Acliveupdate.xml")))
                Assert.False(File.Exists(Path.Combine(Application.StartupPath, "23Acliveupdate.xml")))
            Finally
                Directory.Delete(backupDir, True)
                File.Delete(Path.Combine(ConfigDir, "23Acliveupdate.xml"))
                If madeConfig Then Directory.Delete(ConfigDir)
            End Try
        End Sub

        <Fact>
        Public Sub UnpackReplacesTheInstalledFileWithTheZippedOne()
            Dim dir As String = Path.Combine(Path.GetTempPath(), "lu-" & Guid.NewGuid().ToString("N"))
            Directory.CreateDirectory(dir)
            Try
                Dim installed As String = Path.Combine(dir, "W23ACDALC.dll")
                File.WriteAllText(installed, "old version, longer than the new one")
                Dim zipPath As String = Path.Combine(dir, "W23ACDALC.zip")
                Using zip As ZipArchive = ZipFile.Open(zipPath, ZipArchiveMode.Create)
                    Using w As New StreamWriter(zip.CreateEntry("W23ACDALC.dll").Open())
                        w.Write("new version")
                    End Using
                End Using
                Using form As New Payroll.Form1()
                    CallPrivate(form, "unpack", zipPath, dir)
                End Using
                Assert.Equal("new version", File.ReadAllText(installed))
            Finally
                Directory.Delete(dir, True)
            End Try
        End Sub

    End Class
End Namespace
