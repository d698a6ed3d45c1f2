' Checks a server for newer versions of eight numbered video packages and installs the changed
' ones. On load, a background worker downloads the server's 23AcVideoUpdate.xml into a temp
' folder. When it finishes, compareXML reads eight numbers from that copy and eight from the local
' config copy. If no server number is higher, the process ends; otherwise Timer1 starts. The
' timer's single tick runs loadData, which downloads and unzips each package whose number rose,
' then rewrites the local xml and ends the process. The VideoNtemp/VideoNold fields and IsSuccN
' flags are the state shared along this path, so compareXML must run before loadData.
Imports System.Threading
Imports BrasatiaDownload
Imports BrasatiaDownload.Core
Imports BrasatiaDownload.Core.IO
Imports BrasatiaDownload.Core.Services
Imports BrasatiaDownload.Core.Extensions
Imports BrasatiaDownload.Core.Plugins
Imports System.IO
Imports System.Text

Public Class Form1
    ''' <summary>
    ''' Values read by compareXML from the downloaded server xml in the temp folder, e.g. Video3temp
    ''' = 1.5 from &lt;video3&gt;1.5&lt;/video3&gt;.
    ''' </summary>
    Dim Video1temp, Video2temp, Video3temp, Video4temp, Video5temp, Video6temp, Video7temp, Video8temp As Double
    ''' <summary>
    ''' Values read by compareXML from the local 23ACConfig copy; package N is updated only when
    ''' VideoNold &lt; VideoNtemp.
    ''' </summary>
    Dim Video1old, Video2old, Video3old, Video4old, Video5old, Video6old, Video7old, Video8old As Double
    ''' <summary>
    ''' Set by downloadvideoN after its download and unpack return; CloseandUpdatexml writes the
    ''' server value for N only when its flag is True, otherwise it keeps the local value.
    ''' </summary>
    Dim IsSucc1 As Boolean = False
    Dim IsSucc2 As Boolean = False
    Dim IsSucc3 As Boolean = False
    Dim IsSucc4 As Boolean = False
    Dim IsSucc5 As Boolean = False
    Dim IsSucc6 As Boolean = False
    Dim IsSucc7 As Boolean = False
    Dim IsSucc8 As Boolean = False
    ''' <summary>
    ''' Filled in Form1_Load with the HTTP/FTP protocol extension.
    ''' </summary>
    Dim extensions As List(Of IExtension)
    ''' <summary>
    ''' Base location from settings; file names are appended with no separator, so the setting must
    ''' end with one.
    ''' </summary>
    Dim DownLoadPath As String = My.Settings.DownLoadPath
    ''' <summary>
    ''' Ends with a backslash because zip file names are appended directly to it.
    ''' </summary>
    Dim DestiPath As String = Application.StartupPath & "\23ACTempVideo\"
    ''' <summary>
    ''' Runs after bkwstart_RunWorkerCompleted enables the timer when compareXML finds a newer
    ''' value.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Disabled first so the tick fires only once; loadData ends the process anyway.
        Timer1.Enabled = False
        Application.DoEvents()
        ' Same test as compareXML: true when any of the eight server values exceeds its local
        ' value.
        If (((((((Video1old < Video1temp) Or (Video2old < Video2temp)) Or (Video3old < Video3temp)) Or (Video4old < Video4temp)) Or (Video5old < Video5temp)) Or (Video6old < Video6temp)) Or (Video7old < Video7temp)) Or (Video8old < Video8temp) Then
            loadData()


        End If
    End Sub
    ''' <summary>
    ''' Checks each package in turn on the UI thread. Each downloadvideoN returns at once if its
    ''' value did not rise.
    ''' </summary>
    Public Sub loadData()
        Dim arraylist1 As New ArrayList()
        ' An exception in one package skips every package after it. Their flags stay False, so the
        ' config keeps their old values and a later run tries them again.
        Try
            downloadvideo1()
            downloadvideo2()
            downloadvideo3()
            downloadvideo4()
            downloadvideo5()
            downloadvideo6()
            downloadvideo7()
            downloadvideo8()
        Catch ex As Exception

        End Try
        ' Runs whether or not the downloads threw, so the packages already installed are recorded.
        CloseandUpdatexml()
    End Sub
    ''' <summary>
    ''' Rebuilds the whole local xml from the fields. Example: with Video3old = 1.0, Video3temp =
    ''' 1.5 and IsSucc3 True, it writes &lt;video3&gt;1.5&lt;/video3&gt;. The "#0.0" format keeps
    ''' one decimal, so 2 becomes "2.0" and 1.26 becomes "1.3".
    ''' </summary>
    Private Sub CloseandUpdatexml()
        Dim xmlstring As New StringBuilder
        xmlstring.Append("<Setting>" + vbCrLf)
        ' Same choice repeated for each of the eight packages: the server value if that package
        ' was installed, otherwise the unchanged local value.
        If IsSucc1 Then
            xmlstring.Append("<video1>" + Video1temp.ToString("#0.0") + "</video1>" + vbCrLf)
        Else
            xmlstring.Append("<video1>" + Video1old.ToString("#0.0") + "</video1>" + vbCrLf)
        End If
        If IsSucc2 Then
            xmlstring.Append("<video2>" + Video2temp.ToString("#0.0") + "</video2>" + vbCrLf)
        Else
            xmlstring.Append("<video2>" + Video2old.ToString("#0.0") + "</video2>" + vbCrLf)
        End If
        If IsSucc3 Then
            xmlstring.Append("<video3>" + Video3temp.ToString("#0.0") + "</video3>" + vbCrLf)
        Else
            xmlstring.Append("<video3>" + Video3old.ToString("#0.0") + "</video3>" + vbCrLf)
        End If
        If IsSucc4 Then
            xmlstring.Append("<video4>" + Video4temp.ToString("#0.0") + "</video4>" + vbCrLf)
        Else
            xmlstring.Append("<video4>" + Video4old.ToString("#0.0") + "</video4>" + vbCrLf)
        End If
        If IsSucc5 Then
            xmlstring.Append("<video5>" + Video5temp.ToString("#0.0") + "</video5>" + vbCrLf)
        Else
            xmlstring.Append("<video5>" + Video5old.ToString("#0.0") + "</video5>" + vbCrLf)
        End If
        If IsSucc6 Then
            xmlstring.Append("<video6>" + Video6temp.ToString("#0.0") + "</video6>" + vbCrLf)
        Else
            xmlstring.Append("<video6>" + Video6old.ToString("#0.0") + "</video6>" + vbCrLf)
        End If
        If IsSucc7 Then
            xmlstring.Append("<video7>" + Video7temp.ToString("#0.0") + "</video7>" + vbCrLf)
        Else
            xmlstring.Append("<video7>" + Video7old.ToString("#0.0") + "</video7>" + vbCrLf)
        End If
        If IsSucc8 Then
            xmlstring.Append("<video8>" + Video8temp.ToString("#0.0") + "</video8>" + vbCrLf)
        Else
            xmlstring.Append("<video8>" + Video8old.ToString("#0.0") + "</video8>" + vbCrLf)
        End If
        ' The root tag matches nothing in compareXML, which looks values up by tag name only.
        xmlstring.Append("</Setting>")
        Dim srcFilename As String = Application.StartupPath & "\23ACConfig\23AcVideoUpdate.xml"
        ' A failed delete is ignored; WriteAllText below overwrites the file anyway.
        If File.Exists(srcFilename) Then
            Try
                File.Delete(srcFilename)
            Catch ex As Exception

            End Try
        End If
        ' The bare End after this write terminates the whole application at once, so nothing runs
        ' after CloseandUpdatexml.
        File.WriteAllText(srcFilename, xmlstring.ToString())
        End
    End Sub
    ''' <summary>
    ''' Downloads one file to sFilePath and blocks the calling thread until the download library
    ''' reports the download Finished or Errored.
    ''' </summary>
    Private Function Downloadfile(ByVal sUrl As String, ByVal sFilePath As String) As Boolean
        Dim proxy As String = ""
        Dim uname As String = ""
        Dim port As Integer = 0
        Dim pwd As String = ""
        Dim isSucess As Boolean = True
        'Get the proxyInformations from the proxy file.
        Try
            WriteLog("Fetching Proxy Sttings")
            ' Fills proxy, port, uname and pwd through ByRef; all four come back empty or 0 when
            ' the settings file is missing.
            getproxySetting(Application.StartupPath, proxy, port, uname, pwd)
            ' A proxy is applied only when both a host name and a positive port were read;
            ' otherwise the library is reset to a direct connection.
            Dim plan As BrasatiaDownload.Ext.Protocols.ProxyLAN = New BrasatiaDownload.Ext.Protocols.ProxyLAN
            'Set The proxy setting.
            If proxy.Length > 0 And port > 0 Then
                WriteLog("proxy = " + proxy.ToString + vbNewLine + "port = " + port.ToString + vbNewLine + "Uid = " + uname + vbNewLine + "Pwd = ****")
                plan.setProxy(proxy, port, uname, pwd)
            Else
                'Reset the proxy settings if something wrong with the file(Connect Direct).
                plan.ResetProxy()
            End If
        Catch ex As Exception
            isSucess = False
        End Try
        ' Turns off the HTTP 100-Continue handshake for all later requests in the process.
        System.Net.ServicePointManager.Expect100Continue = False
        Try
            'Download the files
            Dim location As ResourceLocation = New ResourceLocation
            location.URL = sUrl
            ' Queues the download in the library's background manager, so the loops below must
            ' poll its state.
            Dim downloader = DownloadManager.Instance.Add_BackGround(location, Nothing, sFilePath, 25, True)
            System.Threading.Thread.Sleep(1000)
            'Get the Current State of the fileDownload.
            Do
                System.Threading.Thread.Sleep(1000)
                If downloader.State = DownloaderState.Finished Or downloader.State = DownloaderState.Errored Then
                    Exit Do
                End If
            Loop While downloader.RemoteFileInfo Is Nothing

            'Wait untill FileCbmplete Download.
            While True
                Try
                    If downloader.State = DownloaderState.Finished Or downloader.State = DownloaderState.Errored Then
                        Exit While
                    End If
                Catch

                End Try
            End While
            ' Logs the part after the last "/"; for a URL ending in /23AC1.zip this logs
            ' "23AC1.zip Download Complete".
            WriteLog(sUrl.ToString.Substring(sUrl.LastIndexOf("/") + 1).ToString + " Download Complete")
        Catch ex As Exception
            WriteLog(ex.Message + ":" + "Download")
            isSucess = False
        End Try
    End Function
    ''' <summary>
    ''' Extracts every entry of a zip into InstallDir, overwriting files that already exist there.
    ''' </summary>
    Private Sub unpack(ByVal tempFile As String, ByVal InstallDir As String)
        ' With On Error Resume Next, an error on one statement moves on to the next one, so a
        ' failing entry does not stop the rest.
        On Error Resume Next
        Dim bufferSize As Integer = 2048

        ' VB array bounds are inclusive, so this holds bufferSize + 1 bytes; reads use only
        ' bufferSize of them.
        Dim buffer(bufferSize) As Byte
        Dim inputStream As System.IO.Stream
        Dim outputStream As System.IO.FileStream
        Dim readSize As Integer

        ' Full path with exactly one trailing separator, so the prefix test below cannot match a
        ' sibling such as C:\AppOther when the base is C:\App\.
        Dim baseDir As String = Path.GetFullPath(InstallDir).TrimEnd(Path.DirectorySeparatorChar) & Path.DirectorySeparatorChar
        Dim zipFile As New Web.Ziper.Zip.WebZipFile(tempFile)
        For Each item As Web.Ziper.Zip.WebZipEntry In zipFile

            Dim isInside As Boolean = False
            Dim targetPath As String = Nothing
            targetPath = Path.GetFullPath(Path.Combine(baseDir, item.Name))
            ' Keeps only entries that resolve inside baseDir. Example: with base C:\App\, entry
            ' "..\x.txt" resolves to C:\x.txt and is skipped.
            isInside = targetPath IsNot Nothing AndAlso targetPath.StartsWith(baseDir, StringComparison.OrdinalIgnoreCase)

            If isInside Then

                inputStream = zipFile.GetInputStream(item)

                outputStream = File.Create(targetPath)
                Do

                    ' Copies in 2048-byte blocks until Read returns 0 at the end of the entry.
                    readSize = inputStream.Read(buffer, 0, bufferSize)

                    If readSize > 0 Then

                        outputStream.Write(buffer, 0, readSize)

                    Else

                        Exit Do

                    End If

                Loop

                ' Only the output stream is closed here; the zip itself is closed after the loop.
                outputStream.Close()

            End If

        Next

        ' Releases the archive file after all entries are processed.
        zipFile.Close()
        zipFile = Nothing
    End Sub
    ''' <summary>
    ''' Installs package 1 only when its server value is higher. It downloads 23AC1.zip into the
    ''' temp folder, unpacks it over the application folder and sets IsSucc1 so the new value is
    ''' saved.
    ''' </summary>
    Public Function downloadvideo1() As Boolean
        If (Video1old < Video1temp) Then
            Dim Downloadurl As String = ""
            Dim path, dtpath As String
            path = ""
            dtpath = ""
            Downloadurl = DownLoadPath & "23AC1.zip"
            path = DestiPath & "23AC1.zip"
            dtpath = path
            ' Blocks until the library reports the download Finished or Errored.
            Downloadfile(Downloadurl, path)
            unpack(path, Application.StartupPath)
            ' Set after Downloadfile and unpack return; those return normally even when the
            ' download errored or entries failed to extract.
            IsSucc1 = True
        End If
    End Function
    ''' <summary>
    ''' Same steps as downloadvideo1 for 23AC2.zip and IsSucc2.
    ''' </summary>
    Public Function downloadvideo2() As Boolean
        If (Video2old < Video2temp) Then
            Dim Downloadurl As String = ""
            Dim path, dtpath As String
            path = ""
            dtpath = ""
            Downloadurl = DownLoadPath & "23AC2.zip"
            path = DestiPath & "23AC2.zip"
            dtpath = path
            Downloadfile(Downloadurl, path)
            unpack(path, Application.StartupPath)
            IsSucc2 = True
        End If
    End Function
    ''' <summary>
    ''' Same steps as downloadvideo1 for 23AC3.zip and IsSucc3.
    ''' </summary>
    Public Function downloadvideo3() As Boolean
        If (Video3old < Video3temp) Then
            Dim Downloadurl As String = ""
            Dim path, dtpath As String
            path = ""
            dtpath = ""
            Downloadurl = DownLoadPath & "23AC3.zip"
            path = DestiPath & "23AC3.zip"
            dtpath = path
            Downloadfile(Downloadurl, path)
            unpack(path, Application.StartupPath)
            IsSucc3 = True
        End If

    End Function
    ''' <summary>
    ''' Same steps as downloadvideo1 for 23AC4.zip and IsSucc4.
    ''' </summary>
    Public Function downloadvideo4() As Boolean
        If (Video4old < Video4temp) Then
            Dim Downloadurl As String = ""
            Dim path, dtpath As String
            path = ""
            dtpath = ""
            Downloadurl = DownLoadPath & "23AC4.zip"
            path = DestiPath & "23AC4.zip"
            dtpath = path
            Downloadfile(Downloadurl, path)
            unpack(path, Application.StartupPath)
            IsSucc4 = True
        End If

    End Function
    ''' <summary>
    ''' Same steps as downloadvideo1 for 23AC5.zip and IsSucc5.
    ''' </summary>
    Public Function downloadvideo5() As Boolean
        If (Video5old < Video5temp) Then
            Dim Downloadurl As String = ""
            Dim path, dtpath As String
            path = ""
            dtpath = ""
            Downloadurl = DownLoadPath & "23AC5.zip"
            path = DestiPath & "23AC5.zip"
            dtpath = path
            Downloadfile(Downloadurl, path)
            unpack(path, Application.StartupPath)
            IsSucc5 = True
        End If

    End Function
    ''' <summary>
    ''' Same steps as downloadvideo1 for 23AC6.zip and IsSucc6.
    ''' </summary>
    Public Function downloadvideo6() As Boolean
        If (Video6old < Video6temp) Then
            Dim Downloadurl As String = ""
            Dim path, dtpath As String
            path = ""
            dtpath = ""
            Downloadurl = DownLoadPath & "23AC6.zip"
            path = DestiPath & "23AC6.zip"
            dtpath = path
            Downloadfile(Downloadurl, path)
            unpack(path, Application.StartupPath)
            IsSucc6 = True
        End If

    End Function
    ''' <summary>
    ''' Same steps as downloadvideo1 for 23AC7.zip and IsSucc7.
    ''' </summary>
    Public Function downloadvideo7() As Boolean
        If (Video7old < Video7temp) Then
            Dim Downloadurl As String = ""
            Dim path, dtpath As String
            path = ""
            dtpath = ""
            Downloadurl = DownLoadPath & "23AC7.zip"
            path = DestiPath & "23AC7.zip"
            dtpath = path
            Downloadfile(Downloadurl, path)
            unpack(path, Application.StartupPath)
            IsSucc7 = True
        End If

    End Function
    ''' <summary>
    ''' Same steps as downloadvideo1 for 23AC8.zip and IsSucc8.
    ''' </summary>
    Public Function downloadvideo8() As Boolean
        If (Video8old < Video8temp) Then
            Dim Downloadurl As String = ""
            Dim path, dtpath As String
            path = ""
            dtpath = ""
            Downloadurl = DownLoadPath & "23AC8.zip"
            path = DestiPath & "23AC8.zip"
            dtpath = path
            Downloadfile(Downloadurl, path)
            unpack(path, Application.StartupPath)
            IsSucc8 = True
        End If

    End Function
    ''' <summary>
    ''' The log is cleared first, so VideoUpdate.log only covers the current run.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ClearLog()
            extensions = New List(Of IExtension)
            extensions.Add(New Extension.Protocols.HttpFtpProtocolExtension())
        Catch ex As Exception

        End Try

        ' DownloadUpdatexml runs on a worker thread; RunWorkerCompleted then runs on the UI
        ' thread.
        bkwstart.RunWorkerAsync()

    End Sub
    ''' <summary>
    ''' A failed delete is ignored, and WriteLog then appends to the old log.
    ''' </summary>
    Private Sub ClearLog()
        Try
            If File.Exists(Application.StartupPath & "\VideoUpdate.log") Then
                File.Delete(Application.StartupPath & "\VideoUpdate.log")
            End If
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Fetches the server's update xml into 23ACTempVideo. If this fails, compareXML cannot load
    ''' the temp copy and returns False, so the timer is not started.
    ''' </summary>
    Private Sub DownloadUpdatexml()
        Try
            Dim downloadurl As String = ""
            Dim Destpath As String = ""
            downloadurl = DownLoadPath & "23AcVideoUpdate.xml"
            Try
                ' Creates the temp folder, or empties it so a stale xml or zip from an earlier run
                ' is not mistaken for a new one; each delete failure is skipped.
                If Not IO.Directory.Exists(Application.StartupPath & "\23ACTempVideo") Then
                    IO.Directory.CreateDirectory(Application.StartupPath & "\23ACTempVideo")
                    IO.File.SetAttributes(Application.StartupPath & "\23ACTempVideo", FileAttributes.Normal)
                Else
                    Try
                        ' The file list is copied to an array before any file is deleted.
                        For Each File As String In IO.Directory.EnumerateFiles(Application.StartupPath & "\23ACTempVideo").ToArray
                            Try
                                IO.File.Delete(File.Trim)
                            Catch ex As Exception

                            End Try
                        Next
                    Catch ex As Exception

                    End Try
                End If
            Catch ex As Exception

            End Try
            ' The path compareXML reads as the server copy.
            Destpath = Application.StartupPath & "\23ACTempVideo\" & "23AcVideoUpdate.xml"

            Dim proxy As String = ""
            Dim uname As String = ""
            Dim port As Integer = 0
            Dim pwd As String = ""
            'Get the proxyInformations from the proxy file.
            Try
                WriteLog("Fetching Proxy Settings...")
                ' Proxy setup here works the same way as in Downloadfile.
                getproxySetting(Application.StartupPath, proxy, port, uname, pwd)
                Dim plan As BrasatiaDownload.Ext.Protocols.ProxyLAN = New BrasatiaDownload.Ext.Protocols.ProxyLAN
                'Set The proxy setting.
                If proxy.Length > 0 And port > 0 Then
                    If uname <> "" And pwd <> "" Then
                    End If
                    WriteLog("proxy = " + proxy.ToString + vbNewLine + "port = " + port.ToString + vbNewLine + "Uid = " + uname + vbNewLine + "Pwd = ****")
                    plan.setProxy(proxy, port, uname, pwd)
                Else
                    'Reset the proxy settings if something wrong with the file(Connect Direct).
                    plan.ResetProxy()
                End If
            Catch
            End Try
            Dim downloader As Downloader
            Dim location As ResourceLocation = New ResourceLocation
            location.URL = downloadurl
            ' Same background download and polling as in Downloadfile, with each state also
            ' written to the log.
            downloader = DownloadManager.Instance.Add_BackGround(location, Nothing, Destpath, 25, True)
            System.Threading.Thread.Sleep(1000)
            ' Polls once per second until the remote file information is known, or stops early on
            ' Finished or Errored.
            Do
                System.Threading.Thread.Sleep(1000)
                WriteLog("DownloadState: " + downloader.State.ToString)
                If downloader.State = DownloaderState.Finished Or downloader.State = DownloaderState.Errored Then
                    Exit Do
                End If
            Loop While downloader.RemoteFileInfo Is Nothing
            ' Then polls with no delay until the download is Finished or Errored.
            While True
                If downloader.State = DownloaderState.Finished Or downloader.State = DownloaderState.Errored Then
                    Exit While
                End If
            End While
            WriteLog("xml Download Complete")
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Opens the log in append mode for each message and prefixes the current time; any write
    ''' failure is ignored.
    ''' </summary>
    Public Sub WriteLog(ByVal MSG As String)
        Try
            Dim writer As New StreamWriter(Application.StartupPath & "\VideoUpdate.log", True)
            writer.WriteLine(DateTime.Now.ToString + " : " + MSG)
            writer.Close()
            writer.Dispose()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Reads proxy settings from path\23ACSettings\proxySetting.xml into the ByRef arguments.
    ''' </summary>
    Public Sub getproxySetting(ByVal path As String, ByRef name As String, ByRef port As Integer, ByRef uname As String, ByRef pwd As String)
        Dim filesrc As String = path & "\23ACSettings\proxySetting.xml"
        Try
            If IO.File.Exists(filesrc) Then
                Dim doc As New Xml.XmlDocument
                ' With no resolver, external entities and DTDs referenced by the file are not
                ' fetched.
                doc.XmlResolver = Nothing
                doc.Load(filesrc)
                Try
                    ' Each node is read in its own Try: a missing node makes SelectSingleNode
                    ' return Nothing, and the exception resets only that value.
                    name = doc.SelectSingleNode("root/name").InnerXml
                Catch ex As Exception
                    name = ""
                End Try
                Try
                    ' Val reads leading digits only, so "8080x" gives 8080 and an empty or
                    ' non-numeric value gives 0.
                    port = CInt(Val(doc.SelectSingleNode("root/port").InnerXml))
                Catch ex As Exception
                    port = 0
                End Try

                Try
                    uname = doc.SelectSingleNode("root/username").InnerXml
                Catch ex As Exception
                    uname = ""
                End Try

                Try
                    pwd = doc.SelectSingleNode("root/password").InnerXml
                Catch ex As Exception
                    pwd = ""
                End Try
            Else
                ' With no settings file, all four values are cleared, so the download goes out
                ' directly.
                name = ""
                port = 0
                uname = ""
                pwd = ""
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Any exception from the xml download is dropped here; RunWorkerCompleted runs regardless.
    ''' </summary>
    Private Sub bkwstart_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bkwstart.DoWork
        Try

            DownloadUpdatexml()

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Loads both xml copies and fills all sixteen VideoN fields. Returns False if either file
    ''' fails to load, True if any server value is higher, and otherwise ends the process.
    ''' </summary>
    Private Function compareXML() As Boolean
        Dim srcFilename As String = Application.StartupPath & "\23ACConfig\23AcVideoUpdate.xml"
        Dim srctempFilename As String = Application.StartupPath & "\23ACTempVideo\23AcVideoUpdate.xml"
        Dim xmloldserver As Xml.XmlDocument = New Xml.XmlDocument()
        Dim xmlnewserver As Xml.XmlDocument = New Xml.XmlDocument()
        xmloldserver.XmlResolver = Nothing
        xmlnewserver.XmlResolver = Nothing
        Try
            ' Note the naming: xmloldserver holds the downloaded server copy and fills the *temp
            ' fields, while xmlnewserver holds the local config and fills the *old fields.
            xmloldserver.Load(srctempFilename)
        Catch
            Return False
        End Try
        Try
            xmlnewserver.Load(srcFilename)
        Catch
            Return False
        End Try
        ' A missing tag makes node2(0) throw; the exception reaches the Try in
        ' bkwstart_RunWorkerCompleted, which logs it.
        Dim node2 As Xml.XmlNodeList = xmloldserver.GetElementsByTagName("video1")
        Video1temp = Double.Parse(node2(0).InnerText)
        Dim node1 As Xml.XmlNodeList = xmlnewserver.GetElementsByTagName("video1")
        Video1old = Double.Parse(node1(0).InnerText)
        node2 = xmloldserver.GetElementsByTagName("video2")
        Video2temp = Double.Parse(node2(0).InnerText)
        node1 = xmlnewserver.GetElementsByTagName("video2")
        Video2old = Double.Parse(node1(0).InnerText)
        node2 = xmloldserver.GetElementsByTagName("video3")
        Video3temp = Double.Parse(node2(0).InnerText)
        node1 = xmlnewserver.GetElementsByTagName("video3")
        Video3old = Double.Parse(node1(0).InnerText)
        node2 = xmloldserver.GetElementsByTagName("video4")
        Video4temp = Double.Parse(node2(0).InnerText)
        node1 = xmlnewserver.GetElementsByTagName("video4")
        Video4old = Double.Parse(node1(0).InnerText)
        node2 = xmloldserver.GetElementsByTagName("video5")
        Video5temp = Double.Parse(node2(0).InnerText)
        node1 = xmlnewserver.GetElementsByTagName("video5")
        Video5old = Double.Parse(node1(0).InnerText)
        node2 = xmloldserver.GetElementsByTagName("video6")
        Video6temp = Double.Parse(node2(0).InnerText)
        node1 = xmlnewserver.GetElementsByTagName("video6")
        Video6old = Double.Parse(node1(0).InnerText)
        node2 = xmloldserver.GetElementsByTagName("video7")
        Video7temp = Double.Parse(node2(0).InnerText)
        node1 = xmlnewserver.GetElementsByTagName("video7")
        Video7old = Double.Parse(node1(0).InnerText)
        node2 = xmloldserver.GetElementsByTagName("video8")
        Video8temp = Double.Parse(node2(0).InnerText)
        node1 = xmlnewserver.GetElementsByTagName("video8")
        Video8old = Double.Parse(node1(0).InnerText)
        ' Example: local video3 1.0 and server 1.5 return True. When all eight are equal or lower,
        ' the bare End below closes the application without any download.
        If (((((((Video1old < Video1temp) Or (Video2old < Video2temp)) Or (Video3old < Video3temp)) Or (Video4old < Video4temp)) Or (Video5old < Video5temp)) Or (Video6old < Video6temp)) Or (Video7old < Video7temp)) Or (Video8old < Video8temp) Then
            Return True
        Else
            End
        End If
    End Function

    ''' <summary>
    ''' Runs on the UI thread after the xml download attempt, so the timer can be started here.
    ''' </summary>
    Private Sub bkwstart_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bkwstart.RunWorkerCompleted
        Try
            ' compareXML must fill the VideoN fields before the timer's loadData uses them; its
            ' exceptions are written to the log.
            If compareXML() Then
                Timer1.Enabled = True
            End If
        Catch ex As Exception
            WriteLog(ex.ToString)
        End Try
    End Sub
End Class
