' Runs a self-update at program start. A background worker fetches a remote update manifest into
' the 23ACTemp folder, and compareXML checks it against the installed copy in 23ACConfig. Each
' component whose number rose gets a flag, and loadData later downloads a zip for each flagged
' component. loadData then copies the current binaries to 23ACBackup, stops the host program named
' in runtype.xml, extracts every temp zip over the startup folder, installs the new manifest and
' relaunches the host. Calls run in this order: Form1_Load, bkwstart_DoWork,
' bkwstart_RunWorkerCompleted, Timer1_Tick, loadData. State is shared through class fields: the
' component flags, the revision numbers and CurentDLFPath. On failure, files are restored from the
' backup and the marker Err.txt replaces Succ.txt.
Imports System.IO
Imports System.Threading
Imports System.Net
Imports System.Xml
Imports Web.Ziper.Zip
Imports System.Diagnostics
Imports System.ComponentModel
Imports BrasatiaDownload.Core
Imports BrasatiaDownload.Core.Extensions
Imports BrasatiaDownload.Extension
Imports BrasatiaDownload
Imports BrasatiaDownload.Downloader
Imports BrasatiaDownload.DownloadManager
''' <summary>
''' Holds both the UI (labels, status list, progress bar) and all update state. Every method here
''' runs on the UI thread except DownloadUpdatexml, which runs inside the background worker, and
''' AsynDownload, which runs on an I/O callback thread.
''' </summary>
Public Class Form1
    ''' <summary>
    ''' Shared loop index. The list-view scans in loadData use this field rather than a local
    ''' variable, so its value after loadData is the last index scanned.
    ''' </summary>
    Private i As Integer = 0
    Private taketime As Integer
    ''' <summary>
    ''' The stream, file, client and buffer below serve the chained reads in AsynDownload. The
    ''' buffer has 8192 elements (0 to 8191), which matches the length AsynDownload passes to
    ''' BeginRead.
    ''' </summary>
    Private _oStream As Stream
    Private _oFile As FileStream
    ''' <summary>
    ''' Set False by loadData before each package download. Set True when AsynDownload reaches end
    ''' of stream or fails, and when addErrorExit runs.
    ''' </summary>
    Private recived As Boolean = True
    ''' <summary>
    ''' Running count of bytes written by AsynDownload. It is passed to DisplayBar and reset to zero
    ''' before every package download.
    ''' </summary>
    Private _iTotalBytes As Integer
    Private _oWebClient As WebClient
    Private _DataBuffer(8191) As Byte
    ''' <summary>
    ''' Copies of the installed manifest's numbers, assigned in compareXML after both manifests are
    ''' parsed.
    ''' </summary>
    Private glb_RevisionNo As Integer = 0
    Private glb_TokenNo As Integer = 0
    ''' <summary>
    ''' The S pair comes from the downloaded manifest and the C pair from the installed one.
    ''' Timer1_Tick repeats compareXML's test on these fields before calling loadData.
    ''' </summary>
    Private RevisionS As Integer = 0
    Private TokenS As Integer = 0
    Private RevisionC As Integer = 0
    Private TokenC As Integer = 0
    ''' <summary>
    ''' One flag per component package. compareXML sets a flag when the downloaded number for that
    ''' component is strictly greater than the installed one. loadData clears the flag once that
    ''' package has been tried, whether it succeeded or not.
    ''' </summary>
    Private boolclient As Boolean = False
    Private boolControlar As Boolean = False
    Private boolbll As Boolean = False
    Private booldalc As Boolean = False
    Private boolentity As Boolean = False
    Private boolWebControlCS As Boolean = False
    Private boolWebControlVB As Boolean = False
    Private boolServer As Boolean = False
    Private boolupdatedatabase As Boolean = False
    Private boolLiveUpdate As Boolean = False
    Private boolOtherUtil As Boolean = False
    Private boolDbSript As Boolean = False
    Private boolExcelTemplet As Boolean = False
    Private IsClosed As Boolean = False
    ''' <summary>
    ''' True from the moment movefile starts overwriting installed files until loadData finishes the
    ''' install step. While it is True, closing the form triggers RollBack.
    ''' </summary>
    Private IsMove As Boolean = False
    ''' <summary>
    ''' URL prefix from settings. File names are appended with no separator, so the setting must end
    ''' with one: a prefix ending in "/" plus "W23ACBLL.zip" gives a valid URL.
    ''' </summary>
    Private DownLoadPath As String = My.Settings.DownLoadPath
    ''' <summary>
    ''' Ends with a backslash so the package names can be appended directly. This is the same folder
    ''' that DownloadUpdatexml empties and recreates.
    ''' </summary>
    Private DestiPath As String = Application.StartupPath + "\23ACTemp\"
    Private TopItem As ListViewItem
    Private _iContentLength As Long = 0
    ''' <summary>
    ''' Set by each downlode function to the local zip path. loadData reads it right after the
    ''' download to confirm the file arrived.
    ''' </summary>
    Private CurentDLFPath As String = ""

    ''' <summary>
    ''' Delegate used by AsynDownload to marshal DisplayBar onto the UI thread with Me.Invoke, since
    ''' the read callback runs off the UI thread.
    ''' </summary>
    Private Delegate Sub BarInvoker(ByVal KbCount As Integer)
    ''' <summary>
    ''' Filled in Form1_Load with the HTTP/FTP protocol extension.
    ''' </summary>
    Dim extensions As List(Of IExtension)
    Public Sub New()
        InitializeComponent()

    End Sub
    ''' <summary>
    ''' Shows the downloaded manifest's numbers as major.minor. For example, RevisionS 4 and TokenS
    ''' 12 display "( Download version 4.12 )". DoEvents paints the label at once.
    ''' </summary>
    Private Sub VersionInfo()
        lbl_Update.Visible = True
        lbl_Update.Text = "( Download version " & RevisionS.ToString() & "." & TokenS.ToString() & " )"
        System.Windows.Forms.Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Downloads one URL to a local file through the download manager. It blocks the calling UI
    ''' thread, pumping messages so the bar and title keep repainting. Proxy settings are applied
    ''' first; any error while reading or applying them is ignored and the download goes ahead.
    ''' </summary>
    Private Sub Download(ByVal sUrl As String, ByVal sFilePath As String)
        Dim proxy As String = ""
        Dim port As Integer = 0
        Dim userName As String = ""
        Dim pwd As String = ""
        Try
            WriteLog("Fetching Proxy Sttings")
            ' getproxySetting fills the ByRef values. An empty host or a port of 0 means no proxy
            ' is configured.
            getproxySetting(Application.StartupPath, proxy, port, userName, pwd)
            Dim ilan As New BrasatiaDownload.Ext.Protocols.ProxyLAN()
            ' A proxy is applied only when both a host and a positive port were read. Otherwise
            ' ResetProxy clears any proxy left from an earlier call.
            If proxy.Length > 0 And port > 0 Then
                ' The password is masked in the log; host, port and user name are written as read.
                WriteLog("proxy = " & proxy.ToString() & vbCrLf & "port = " & port.ToString() & vbCrLf & "Uid = " & userName & vbCrLf & "Pwd = ****")
                ilan.setProxy(proxy, port, userName, pwd)
            Else
                ilan.ResetProxy()
            End If
        Catch ex As Exception
        End Try
        ' Turns off the HTTP 100-Continue handshake for requests made later in this process
        ' through ServicePointManager.
        System.Net.ServicePointManager.Expect100Continue = False
        Try
            Dim Resource As ResourceLocation = New ResourceLocation()
            Resource.URL = sUrl
            ' Queues the transfer in the background. The returned Downloader exposes State,
            ' RemoteFileInfo and Transfered, which the loops below poll.
            Dim sr As Downloader = DownloadManager.Instance.Add_BackGround(Resource, Nothing, sFilePath, 25, True)
            Threading.Thread.Sleep(1000)
            ' Polls once a second until the remote file information arrives, so the size is known,
            ' or until the transfer has already reached a final state.
            Do While True
                Threading.Thread.Sleep(1000)

                If (sr.State = DownloaderState.Ended Or sr.State = DownloaderState.EndedWithError) Then
                    Exit Do
                End If
                If (sr.RemoteFileInfo IsNot Nothing) Then
                    Exit Do
                End If
            Loop
            'initialize the progressbar
            ProgressBar1.Maximum = CInt(sr.RemoteFileInfo.FileSize) \ 1024
            ' This loop has no sleep. It spins with DoEvents until the state is Ended or
            ' EndedWithError.
            Do While True
                Try
                    ' update the ProgressBar with the downloaded bytes
                    ProgressBar1.Value = CInt(sr.Transfered) \ 1024
                    System.Windows.Forms.Application.DoEvents()
                    Me.Text = "LiveUpdate ( " & ProgressBar1.Value & " Of " & ProgressBar1.Maximum & " KB Downloaded)"
                    If (sr.State = DownloaderState.Ended Or sr.State = DownloaderState.EndedWithError) Then
                        Exit Do
                    End If
                Catch
                    ' Setting Value above Maximum throws ArgumentOutOfRangeException. The Catch
                    ' raises Maximum to the transferred kilobytes so the next pass can set Value.
                    ProgressBar1.Maximum = CInt(sr.Transfered) \ 1024
                End Try
            Loop
            ' Logs only the name after the last slash: a URL ending in "/W23ACBLL.zip" logs
            ' "W23ACBLL.zip Download Complete". The same message is written after EndedWithError.
            WriteLog(sUrl.ToString().Substring(sUrl.LastIndexOf("/") + 1).ToString() + " Download Complete")
        Catch ex As Exception
            WriteLog(ex.Message + ":Download")
        End Try
    End Sub
    ''' <summary>
    ''' Callback for a chain of BeginRead calls. Each completed read is written to _oFile and added
    ''' to the total, the bar is updated on the UI thread, and the next read is started with this
    ''' same callback. A read of zero bytes marks end of stream.
    ''' </summary>
    Private Sub AsynDownload(ByVal ar As IAsyncResult)
        Try
            Dim Count As Integer = _oStream.EndRead(ar)
            ' A count below 1 means end of stream. The stream, file and client are closed and the
            ' transfer is marked received.
            If Count < 1 Then
                _oStream.Close()
                _oFile.Close()
                _oWebClient.Dispose()
                recived = True
            Else
                _iTotalBytes = _iTotalBytes + Count
                _oFile.Write(_DataBuffer, 0, Count)

                Dim Params(0) As Object
                Params(0) = _iTotalBytes
                ' Invoke blocks this callback thread until DisplayBar has run on the UI thread, so
                ' bar updates stay in read order.
                Me.Invoke(New BarInvoker(AddressOf DisplayBar), Params)
                ' Reuses the same buffer. This is only sound because the write above completes
                ' before the next read is started.
                _oStream.BeginRead(_DataBuffer, 0, 8192, AddressOf AsynDownload, Nothing)
            End If
        Catch ex As Exception
            ' Any exception ends the chain and marks the transfer received, leaving the stream and
            ' file as they are.
            recived = True
        End Try
    End Sub
    ''' <summary>
    ''' Updates only while the kilobyte count stays below Maximum, so Value can never exceed it.
    ''' With Maximum 500 and byteCount 512000, 512000 \ 1024 = 500 is not below 500, so the call
    ''' does nothing.
    ''' </summary>
    Private Sub DisplayBar(ByVal byteCount As Integer)
        If ProgressBar1.Maximum > (byteCount \ 1024) Then
            ProgressBar1.Value = byteCount \ 1024
            Me.Refresh()
            Me.Text = "Web-MCA-'e' Filing LiveUpdate 1.0" & " ( " & ProgressBar1.Value & " Of " & ProgressBar1.Maximum & " KB Downloaded)"
        End If
    End Sub
    ''' <summary>
    ''' Extracts every entry of the zip at tempFile into InstallDir, writing each to InstallDir
    ''' &amp; "\" &amp; the entry's Name and overwriting existing files.
    ''' </summary>
    Private Sub unpack(ByVal tempFile As String, ByVal InstallDir As String)
        ' On Error Resume Next skips any failing statement and carries on with the next one. A
        ' locked target or a bad entry therefore does not stop the remaining entries from being
        ' written.
        On Error Resume Next
        Dim BUFFERSIZE As Integer = 2048
        Dim buffer(BUFFERSIZE) As Byte
        Dim WebFile As New WebZipFile(tempFile)
        Dim ent As WebZipEntry
        For Each ent In WebFile

            Dim S As Stream = WebFile.GetInputStream(ent)
            Dim F As FileStream = File.Create(InstallDir & "\" & ent.Name)

            Dim rc As Integer
            ' Copies in chunks of up to BUFFERSIZE bytes until Read returns 0 at the end of the
            ' entry.
            Do
                rc = S.Read(buffer, 0, BUFFERSIZE)

                If rc > 0 Then
                    F.Write(buffer, 0, rc)
                Else
                    Exit Do
                End If
            Loop
            F.Close()
        Next
        WebFile.Close()
        WebFile = Nothing
    End Sub
    ''' <summary>
    ''' Runs on the background worker. It fetches the remote manifest into 23ACTemp and blocks until
    ''' the transfer reaches a final state. Any exception ends the update through CloseAndRumApp.
    ''' </summary>
    Private Sub DownloadUpdatexml()
        Try
            Dim dwn As Downloader
            Dim FilePath As String = ""
            Dim chPath As String = ""
            FilePath = DownLoadPath & "23Acliveupdate.xml"
            Try
                ' The temp folder is recreated empty on every run. movefile later extracts every
                ' file in it, so zips left from an earlier run would otherwise be installed again.
                ' Errors while deleting or creating it are ignored.
                If System.IO.Directory.Exists(Application.StartupPath + "\23ACTemp") = False Then
                    System.IO.Directory.CreateDirectory(Application.StartupPath + "\23ACTemp")
                    File.SetAttributes(Application.StartupPath + "\23ACTemp", FileAttributes.Normal)
                Else
                    Try
                        System.IO.Directory.Delete(Application.StartupPath + "\23ACTemp", True)
                        System.IO.Directory.CreateDirectory(Application.StartupPath + "\23ACTemp")
                        File.SetAttributes(Application.StartupPath + "\23ACTemp", FileAttributes.Normal)
                    Catch ex1 As Exception
                    End Try
                End If

            Catch ex As Exception
            End Try
            ' Fixed local path that compareXML loads as the downloaded manifest.
            chPath = Application.StartupPath + "\23ACTemp\23Acliveupdate.xml"


            Dim proxy As String = ""
            Dim port As Integer = 0
            Dim userName As String = ""
            Dim pwd As String = ""
            Try
                WriteLog("Fetching Proxy Settings...")
                getproxySetting(Application.StartupPath, proxy, port, userName, pwd)
                Dim ilan As New BrasatiaDownload.Ext.Protocols.ProxyLAN()
                If proxy.Length > 0 And port > 0 Then
                    WriteLog("proxy = " & proxy.ToString() & vbCrLf & "port = " & port.ToString() & vbCrLf & "Uid = " & userName & vbCrLf & "Pwd = ****")
                    ilan.setProxy(proxy, port, userName, pwd)
                Else
                    ilan.ResetProxy()
                End If
            Catch ex As Exception
            End Try
            ' Same proxy handling as Download. A proxy error is ignored and the manifest download
            ' still starts.
            Dim Resource As ResourceLocation = New ResourceLocation()
            Resource.URL = FilePath
            dwn = DownloadManager.Instance.Add_BackGround(Resource, Nothing, chPath, 25, True)
            Threading.Thread.Sleep(1000)
            ' Polls once a second, logging the state, until file information arrives or the
            ' transfer ends.
            Do While True
                Threading.Thread.Sleep(1000)
                WriteLog("DownloadState: " & dwn.State.ToString())
                If (dwn.State = DownloaderState.Ended Or dwn.State = DownloaderState.EndedWithError) Then
                    Exit Do
                End If
                If (dwn.RemoteFileInfo IsNot Nothing) Then
                    Exit Do
                End If
            Loop

            ' Spins without sleeping until the download reaches a final state. RunWorkerCompleted
            ' fires only after DoWork returns, so compareXML always runs after the transfer has
            ' stopped.
            Do While True
                If (dwn.State = DownloaderState.Ended Or dwn.State = DownloaderState.EndedWithError) Then
                    Exit Do
                End If
            Loop
            WriteLog("xml Download Complete")

        Catch ex As Exception
            CloseAndRumApp()
        End Try
    End Sub
    ''' <summary>
    ''' Fetches the client package. Every downlode function follows this pattern: build the remote
    ''' URL and the temp path, record the temp path in CurentDLFPath, show the bar and block in
    ''' Download. The return value is set to True before Download and not changed afterwards.
    ''' </summary>
    Function downlodeClient() As Boolean
        Dim FilePath As String = ""
        Dim Chfilep As String = ""
        downlodeClient = True
        FilePath = DownLoadPath & "NORROTIA.zip"
        Chfilep = DestiPath & "NORROTIA.zip"
        CurentDLFPath = Chfilep
        ProgressBar1.Visible = True
        ' Download catches its own exceptions. If the file is missing afterwards, loadData's
        ' ReadAllBytes on CurentDLFPath throws and its Catch takes the error path.
        Download(FilePath, Chfilep)
    End Function
    ''' <summary>
    ''' Server package. It is flagged by the "server" manifest entry and extracted by movefile like
    ''' any other zip.
    ''' </summary>
    Function downlodeServer() As Boolean
        Dim Chfilep As String = ""
        downlodeServer = True
        Dim FilePath As String = DownLoadPath & "WMCASRV.zip"
        Chfilep = DestiPath & "WMCASRV.zip"
        CurentDLFPath = Chfilep
        ProgressBar1.Visible = True
        Download(FilePath, Chfilep)
    End Function
    ''' <summary>
    ''' Data access package, flagged by the "dalc" manifest entry.
    ''' </summary>
    Function downlodeDALC() As Boolean
        Dim Chfilep As String = ""
        downlodeDALC = True
        Dim FilePath As String = DownLoadPath & "W23ACDALC.zip"
        Chfilep = DestiPath & "W23ACDALC.zip"
        CurentDLFPath = Chfilep
        ProgressBar1.Visible = True
        Download(FilePath, Chfilep)
    End Function
    ''' <summary>
    ''' Package flagged by the "webcontrolcs" manifest entry.
    ''' </summary>
    Function downlodeWebControlCS() As Boolean
        Dim Chfilep As String = ""
        downlodeWebControlCS = True
        Dim FilePath As String = DownLoadPath & "WebControlCS.zip"
        Chfilep = DestiPath & "WebControlCS.zip"
        CurentDLFPath = Chfilep
        ProgressBar1.Visible = True
        Download(FilePath, Chfilep)
    End Function
    ''' <summary>
    ''' Package flagged by the "webcontrol" manifest entry and driven by boolWebControlVB.
    ''' </summary>
    Function downlodeWebControl() As Boolean
        Dim Chfilep As String = ""
        downlodeWebControl = True
        Dim FilePath As String = DownLoadPath & "WebControl.zip"
        Chfilep = DestiPath & "WebControl.zip"
        CurentDLFPath = Chfilep
        ProgressBar1.Visible = True
        Download(FilePath, Chfilep)
    End Function
    ''' <summary>
    ''' Package flagged by the "entity" manifest entry.
    ''' </summary>
    Function downlodeEntity() As Boolean
        Dim Chfilep As String = ""
        downlodeEntity = True
        Dim FilePath As String = DownLoadPath & "W23ACEntity.zip"
        Chfilep = DestiPath & "W23ACEntity.zip"
        CurentDLFPath = Chfilep
        ProgressBar1.Visible = True
        Download(FilePath, Chfilep)
    End Function
    ''' <summary>
    ''' Package flagged by the "CAXBRLliveupdate" manifest entry and driven by boolLiveUpdate.
    ''' </summary>
    Function downlodeLiveUpdate() As Boolean
        Dim Chfilep As String = ""
        downlodeLiveUpdate = True
        Dim FilePath As String = DownLoadPath & "McaOnlineLU.zip"
        Chfilep = DestiPath & "McaOnlineLU.zip"
        CurentDLFPath = Chfilep
        ProgressBar1.Visible = True
        Download(FilePath, Chfilep)
    End Function
    ''' <summary>
    ''' Package flagged by the "otherutil" manifest entry.
    ''' </summary>
    Function downlodeOtherUtil() As Boolean
        Dim Chfilep As String = ""
        downlodeOtherUtil = True
        Dim FilePath As String = DownLoadPath & "OtherUtil23AC.zip"
        Chfilep = DestiPath & "OtherUtil23AC.zip"
        CurentDLFPath = Chfilep
        ProgressBar1.Visible = True
        Download(FilePath, Chfilep)
    End Function
    ''' <summary>
    ''' Package flagged by the "bll" manifest entry.
    ''' </summary>
    Function downlodeBLL() As Boolean
        Dim Chfilep As String = ""
        downlodeBLL = True
        Dim FilePath As String = DownLoadPath & "W23ACBLL.zip"
        Chfilep = DestiPath & "W23ACBLL.zip"
        CurentDLFPath = Chfilep
        ProgressBar1.Visible = True
        Download(FilePath, Chfilep)
    End Function
    ''' <summary>
    ''' Package flagged by the "exceltemplet" manifest entry.
    ''' </summary>
    Function downlodeExcelTemplet() As Boolean
        Dim Chfilep As String = ""
        downlodeExcelTemplet = True
        Dim FilePath As String = DownLoadPath & "exceltemplet23AC.zip"
        Chfilep = DestiPath & "exceltemplet23AC.zip"
        CurentDLFPath = Chfilep
        ProgressBar1.Visible = True
        Download(FilePath, Chfilep)
    End Function
    ''' <summary>
    ''' Asks for confirmation on every close. This includes btn_cancel and the Application.Exit
    ''' calls in loadData and CloseAndRumApp, because Application.Exit also raises FormClosing. On
    ''' Yes, it restores the backup if an install was interrupted, relaunches the host and ends the
    ''' MCALU processes.
    ''' </summary>
    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim result As DialogResult = MessageBox.Show("Do you want to Exit ?", "Web-MCA-'e' Filing LiveUpdate", MessageBoxButtons.YesNo, MessageBoxIcon.Information)
        If result = DialogResult.Yes Then
            ' IsMove is still True only if the form closes between movefile starting and loadData
            ' resetting the flag, so this restores the files copied by CreateBackup.
            If IsMove = True Then
                RollBack()
            End If

            Dim doc As XmlDocument
            ' The CAXBRL element of runtype.xml chooses the host program. The comparison ignores
            ' case, and any value other than client or server relaunches nothing.
            Dim filename As String = Application.StartupPath + "\23ACConfig\runtype.xml"
            doc = New XmlDocument
            doc.Load(filename)
            Dim tpath As String = ""
            Dim nodelist As XmlNodeList
            nodelist = doc.GetElementsByTagName("CAXBRL")
            tpath = nodelist(0).InnerText.Trim()
            If tpath.ToLower() = "Client".ToLower() Then
                ' Shell with Wait set to False returns at once, leaving the host running
                ' independently.
                Shell(IO.Path.Combine(Application.StartupPath, "NORROTIA.exe"), AppWinStyle.MinimizedFocus, False)
            ElseIf tpath.ToLower() = "Server".ToLower() Then
                Shell(IO.Path.Combine(Application.StartupPath, "WMCASRV.exe"), AppWinStyle.MinimizedFocus, False)
            End If
            e.Cancel = False
            Try
                My.Resources.ResourceManager.ReleaseAllResources()

                Dim thisProcess As Process
                Dim workingProcessList As Process()

                ' Asks each process with this name to close its main window, then kills it if it
                ' has not already exited at the moment HasExited is checked.
                workingProcessList = Process.GetProcessesByName("MCALU")
                For Each thisProcess In workingProcessList

                    thisProcess.CloseMainWindow()
                    If Not thisProcess.HasExited Then
                        thisProcess.Kill()
                    End If
                Next
            Catch ex As Exception

            End Try

        Else
            ' Answering No cancels the close, and the update keeps running.
            e.Cancel = True
        End If
    End Sub
    ''' <summary>
    ''' Decides whether an update is due and which components it covers. Both manifests must load,
    ''' or it returns False with no message. Versions compare by maxrevisionno first, then
    ''' minrevisionno. Installed 3.9 against downloaded 4.0 is an update because 3 &lt; 4. Installed
    ''' 4.2 against downloaded 4.5 is an update because the revisions tie and 2 &lt; 5. Installed
    ''' 4.5 against downloaded 4.5 is not.
    ''' </summary>
    Private Function compareXML() As Boolean

        Dim liveupdatexmlpath As String = Application.StartupPath + "\23ACConfig\23Acliveupdate.xml"
        ' docs is the downloaded manifest and doc is the installed one; the S and C fields follow
        ' the same split.
        Dim liveupdatexmlpathS As String = Application.StartupPath + "\23ACTemp\23Acliveupdate.xml"


        Dim doc As XmlDocument
        Dim docs As XmlDocument
        Dim nodelist As XmlNodeList
        Dim FirstNo As Double
        Dim SecondNo As Double
        docs = New XmlDocument
        doc = New XmlDocument
        Try
            docs.Load(liveupdatexmlpathS)
        Catch ex As Exception
            Return False
        End Try
        Try
            doc.Load(liveupdatexmlpath)
        Catch ex As Exception
            Return False
        End Try


        nodelist = docs.GetElementsByTagName("maxrevisionno")
        ' Integer.Parse throws on a missing element or non-numeric text. That exception reaches
        ' RunWorkerCompleted's Catch, which shows it and ends the update.
        RevisionS = Integer.Parse(nodelist(0).InnerText)
        nodelist = docs.GetElementsByTagName("minrevisionno")
        TokenS = Integer.Parse(nodelist(0).InnerText)
        nodelist = doc.GetElementsByTagName("maxrevisionno")
        RevisionC = Integer.Parse(nodelist(0).InnerText)
        nodelist = doc.GetElementsByTagName("minrevisionno")
        TokenC = Integer.Parse(nodelist(0).InnerText)
        ' Keeps the installed numbers.
        glb_RevisionNo = RevisionC
        glb_TokenNo = TokenC
        ' Timer1_Tick applies this same test before calling loadData, so the two must stay in
        ' step.
        If RevisionC < RevisionS Or (RevisionC = RevisionS And TokenC < TokenS) Then


            ' Each component number is compared as a Double with a strict greater-than, using the
            ' current culture's decimal separator. "1.10" against "1.9" parses as 1.1 against 1.9,
            ' so the component is not flagged.
            nodelist = docs.GetElementsByTagName("client")
            FirstNo = Double.Parse(nodelist(0).InnerText)
            nodelist = doc.GetElementsByTagName("client")
            SecondNo = Double.Parse(nodelist(0).InnerText)
            If FirstNo > SecondNo Then
                boolclient = True

                ' The text added here must equal the text loadData searches for when it ticks
                ' finished items.
                Dim ll As ListViewItem = List_status.Items.Add("Web-MCA-'e' Filing Update")
                Me.Refresh()

                System.Windows.Forms.Application.DoEvents()
                List_status.Refresh()
                System.Windows.Forms.Application.DoEvents()

            End If

            ' Server component, using the same strict comparison. loadData matches its list text
            ' without Trim.
            nodelist = docs.GetElementsByTagName("server")
            FirstNo = Double.Parse(nodelist(0).InnerText)
            nodelist = doc.GetElementsByTagName("server")
            SecondNo = Double.Parse(nodelist(0).InnerText)
            If FirstNo > SecondNo Then
                boolServer = True

                Dim ll As ListViewItem = List_status.Items.Add("Web-MCA-'e' Filing Server Update")
                Me.Refresh()

                System.Windows.Forms.Application.DoEvents()
                List_status.Refresh()
                System.Windows.Forms.Application.DoEvents()

            End If

            ' Data access component. Its list text is matched in loadData after Trim.
            nodelist = docs.GetElementsByTagName("dalc")
            FirstNo = Double.Parse(nodelist(0).InnerText)
            nodelist = doc.GetElementsByTagName("dalc")
            SecondNo = Double.Parse(nodelist(0).InnerText)
            If FirstNo > SecondNo Then
                booldalc = True

                Dim ll As ListViewItem = List_status.Items.Add("Web-MCA-'e' Filing Data Access Component Update")
                Me.Refresh()

                System.Windows.Forms.Application.DoEvents()
                List_status.Refresh()
                System.Windows.Forms.Application.DoEvents()

            End If
            ' BLL component; same comparison and list-text pairing as the others.
            nodelist = docs.GetElementsByTagName("bll")
            FirstNo = Double.Parse(nodelist(0).InnerText)
            nodelist = doc.GetElementsByTagName("bll")
            SecondNo = Double.Parse(nodelist(0).InnerText)
            If FirstNo > SecondNo Then
                boolbll = True

                Dim ll As ListViewItem = List_status.Items.Add("Web-MCA-'e' Filing BLL Update")
                Me.Refresh()
                System.Windows.Forms.Application.DoEvents()
                List_status.Refresh()
                System.Windows.Forms.Application.DoEvents()
            End If
            ' Entity component.
            nodelist = docs.GetElementsByTagName("entity")
            FirstNo = Double.Parse(nodelist(0).InnerText)
            nodelist = doc.GetElementsByTagName("entity")
            SecondNo = Double.Parse(nodelist(0).InnerText)
            If FirstNo > SecondNo Then
                boolentity = True

                Dim ll As ListViewItem = List_status.Items.Add("Web-MCA-'e' Filing Entity Update")
                Me.Refresh()

                System.Windows.Forms.Application.DoEvents()
                List_status.Refresh()
                System.Windows.Forms.Application.DoEvents()

            End If
            ' OtherUtil component. loadData matches its list text without Trim.
            nodelist = docs.GetElementsByTagName("otherutil")
            FirstNo = Double.Parse(nodelist(0).InnerText)
            nodelist = doc.GetElementsByTagName("otherutil")
            SecondNo = Double.Parse(nodelist(0).InnerText)
            If FirstNo > SecondNo Then
                boolOtherUtil = True

                Dim ll As ListViewItem = List_status.Items.Add("Web-MCA-'e' Filing OtherUtil Update")
                Me.Refresh()

                System.Windows.Forms.Application.DoEvents()
                List_status.Refresh()
                System.Windows.Forms.Application.DoEvents()

            End If
            ' Excel template component; its list text is also matched without Trim.
            nodelist = docs.GetElementsByTagName("exceltemplet")
            FirstNo = Double.Parse(nodelist(0).InnerText)
            nodelist = doc.GetElementsByTagName("exceltemplet")
            SecondNo = Double.Parse(nodelist(0).InnerText)
            If FirstNo > SecondNo Then
                boolExcelTemplet = True

                Dim ll As ListViewItem = List_status.Items.Add("Web-MCA-'e' Filing Excel Template Update")
                Me.Refresh()

                System.Windows.Forms.Application.DoEvents()
                List_status.Refresh()
                System.Windows.Forms.Application.DoEvents()

            End If

            ' WebControlCS component; this is a separate manifest entry from "webcontrol" below.
            nodelist = docs.GetElementsByTagName("webcontrolcs")
            FirstNo = Double.Parse(nodelist(0).InnerText)
            nodelist = doc.GetElementsByTagName("webcontrolcs")
            SecondNo = Double.Parse(nodelist(0).InnerText)
            If FirstNo > SecondNo Then
                boolWebControlCS = True

                Dim ll As ListViewItem = List_status.Items.Add("Web-MCA-'e' Filing WebControlCS Update")
                Me.Refresh()

                System.Windows.Forms.Application.DoEvents()
                List_status.Refresh()
                System.Windows.Forms.Application.DoEvents()

            End If
            ' Sets boolWebControlVB, which drives downlodeWebControl.
            nodelist = docs.GetElementsByTagName("webcontrol")
            FirstNo = Double.Parse(nodelist(0).InnerText)
            nodelist = doc.GetElementsByTagName("webcontrol")
            SecondNo = Double.Parse(nodelist(0).InnerText)
            If FirstNo > SecondNo Then
                boolWebControlVB = True

                Dim ll As ListViewItem = List_status.Items.Add("Web-MCA-'e' Filing WebControl Update")
                Me.Refresh()

                System.Windows.Forms.Application.DoEvents()
                List_status.Refresh()
                System.Windows.Forms.Application.DoEvents()

            End If

            ' Controls the package fetched by downlodeLiveUpdate.
            nodelist = docs.GetElementsByTagName("CAXBRLliveupdate")
            FirstNo = Double.Parse(nodelist(0).InnerText)
            nodelist = doc.GetElementsByTagName("CAXBRLliveupdate")
            SecondNo = Double.Parse(nodelist(0).InnerText)
            If FirstNo > SecondNo Then
                boolLiveUpdate = True

                Dim ll As ListViewItem = List_status.Items.Add("Web-MCA-'e' Filing LiveUpdate")
                Me.Refresh()

                System.Windows.Forms.Application.DoEvents()
                List_status.Refresh()
                System.Windows.Forms.Application.DoEvents()

            End If

            ' Returns True whenever the overall version is newer, even if no component number
            ' rose. In that case loadData downloads nothing but still backs up, stops the host and
            ' installs the new manifest from the temp folder.
            Return True
        Else

            ' Shown when the overall version is not newer. The form then stays open with no
            ' further automatic step.
            MessageBox.Show("Updates are not available at this time !", "Web-MCA-'e' Filing LiveUpdate", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return False
        End If

    End Function
    ''' <summary>
    ''' Error exit for a single package: it resets the bar and hands over to CloseAndRumApp, which
    ''' writes Err.txt, relaunches the host and calls Application.Exit.
    ''' </summary>
    Private Sub addErrorExit()
        recived = True
        List_status.Refresh()
        ProgressBar1.Value = 0
        ProgressBar1.Minimum = 0
        ProgressBar1.Maximum = 0
        ProgressBar1.Visible = False
        CloseAndRumApp()
    End Sub
    ''' <summary>
    ''' Resets the per-package counters and the bar between packages, so each download starts from
    ''' zero.
    ''' </summary>
    Private Sub DwnNext()

        _iTotalBytes = 0
        _iContentLength = 0
        CurentDLFPath = ""
        List_status.Refresh()
        ProgressBar1.Value = 0
        ProgressBar1.Minimum = 0
        ProgressBar1.Maximum = 0
        ProgressBar1.Visible = False
    End Sub
    ''' <summary>
    ''' Installs the update on the UI thread. Flagged packages are downloaded in a fixed order:
    ''' client, server, data access, BLL, entity, OtherUtil, Excel template, WebControlCS,
    ''' WebControl, then the live-update package. Next it backs up, stops the host, extracts the
    ''' temp folder, writes the marker files, relaunches the host and exits.
    ''' </summary>
    Public Sub loadData()
        Dim ary As New ArrayList
        Dim sizeinbyte As Long

        If boolclient = True Then
            Try
                lblInfo.Refresh()
                lblInfo.Text = "Downloading the List Of Updates..(Web-MCA-'e' Filing)"
                System.Windows.Forms.Application.DoEvents()
                ' Counters and CurentDLFPath are cleared before the downlode call sets the new
                ' path.
                recived = False
                _iTotalBytes = 0
                _iContentLength = 0
                CurentDLFPath = ""
                If downlodeClient() = True Then
                    boolclient = False
                    ' Reading the file back confirms it exists; the size itself is not used
                    ' afterwards. A missing file throws here and sends this package to the Catch.
                    sizeinbyte = IO.File.ReadAllBytes(CurentDLFPath).Length

                    List_status.Refresh()
                    ' Ticks and scrolls to every list item with this exact text, as added by
                    ' compareXML. Here the text is compared after Trim.
                    For i = 0 To List_status.Items.Count - 1
                        If List_status.Items(i).Text.Trim() = "Web-MCA-'e' Filing Update" Then
                            TopItem = List_status.Items(i)
                            List_status.TopItem = TopItem
                            List_status.Items(i).Checked = True
                        End If
                    Next
                Else
                    ary.Add("Client")
                    boolclient = False
                    addErrorExit()
                End If
                ' Runs after both the success branch and the Else branch, but not after the Catch.
                DwnNext()
            Catch ex As Exception
                ary.Add("Client")
                boolclient = False
                addErrorExit()
            End Try
        End If

        ' Same steps for the server package. Its list text is compared without Trim, so it must
        ' match compareXML exactly.
        If boolServer = True Then
            Try
                lblInfo.Refresh()
                lblInfo.Text = "Downloading the List Of Updates..(Web-MCA-'e' Filing Server)"
                System.Windows.Forms.Application.DoEvents()
                _iTotalBytes = 0
                _iContentLength = 0
                CurentDLFPath = ""
                recived = False
                If downlodeServer() = True Then
                    boolServer = False
                    sizeinbyte = IO.File.ReadAllBytes(CurentDLFPath).Length

                    List_status.Refresh()
                    For i = 0 To List_status.Items.Count - 1
                        If List_status.Items(i).Text = "Web-MCA-'e' Filing Server Update" Then
                            TopItem = List_status.Items(i)
                            List_status.TopItem = TopItem
                            List_status.Items(i).Checked = True
                        End If
                    Next
                Else
                    ary.Add("Server")
                    boolServer = False
                    addErrorExit()
                End If
                DwnNext()
            Catch ex As Exception
                ary.Add("Server")
                boolServer = False
                addErrorExit()
            End Try
        End If

        ' Same steps for the data access package.
        If booldalc = True Then
            Try
                lblInfo.Refresh()
                lblInfo.Text = "Downloading the List Of Updates..(Web-MCA-'e' Filing DALC)"
                System.Windows.Forms.Application.DoEvents()
                recived = False
                _iTotalBytes = 0
                _iContentLength = 0
                CurentDLFPath = ""
                If downlodeDALC() = True Then
                    booldalc = False
                    sizeinbyte = IO.File.ReadAllBytes(CurentDLFPath).Length

                    List_status.Refresh()
                    For i = 0 To List_status.Items.Count - 1
                        If List_status.Items(i).Text.Trim() = "Web-MCA-'e' Filing Data Access Component Update" Then
                            TopItem = List_status.Items(i)
                            List_status.TopItem = TopItem
                            List_status.Items(i).Checked = True
                        End If
                    Next
                Else
                    ary.Add("W23ACDALC")
                    booldalc = False
                    addErrorExit()
                End If
                DwnNext()
            Catch ex As Exception
                ary.Add("W23ACDALC")
                booldalc = False
                addErrorExit()
            End Try
        End If

        ' Same steps for the BLL package.
        If boolbll = True Then
            Try
                lblInfo.Refresh()
                lblInfo.Text = "Downloading the List Of Updates..(Web-MCA-'e' Filing BLL)"
                System.Windows.Forms.Application.DoEvents()
                _iTotalBytes = 0
                _iContentLength = 0
                CurentDLFPath = ""
                recived = False
                If downlodeBLL() = True Then
                    boolbll = False
                    sizeinbyte = IO.File.ReadAllBytes(CurentDLFPath).Length

                    List_status.Refresh()
                    For i = 0 To List_status.Items.Count - 1
                        If List_status.Items(i).Text.Trim() = "Web-MCA-'e' Filing BLL Update" Then
                            TopItem = List_status.Items(i)
                            List_status.TopItem = TopItem
                            List_status.Items(i).Checked = True
                        End If
                    Next
                Else
                    ary.Add("W23ACBLL")
                    boolbll = False
                    addErrorExit()
                End If
                DwnNext()
            Catch ex As Exception
                ary.Add("W23ACBLL")
                boolbll = False
                addErrorExit()
            End Try
        End If

        ' Same steps for the entity package.
        If boolentity = True Then
            Try
                lblInfo.Refresh()
                lblInfo.Text = "Downloading the List Of Updates..(Web-MCA-'e' Filing Entity)"
                System.Windows.Forms.Application.DoEvents()
                _iTotalBytes = 0
                _iContentLength = 0
                CurentDLFPath = ""
                recived = False
                If downlodeEntity() = True Then
                    boolentity = False
                    sizeinbyte = IO.File.ReadAllBytes(CurentDLFPath).Length

                    List_status.Refresh()
                    For i = 0 To List_status.Items.Count - 1
                        If List_status.Items(i).Text.Trim() = "Web-MCA-'e' Filing Entity Update" Then
                            TopItem = List_status.Items(i)
                            List_status.TopItem = TopItem
                            List_status.Items(i).Checked = True
                        End If
                    Next
                Else
                    ary.Add("W23ACEntity")
                    boolentity = False
                    addErrorExit()
                End If
                DwnNext()
            Catch ex As Exception
                ary.Add("W23ACEntity")
                boolentity = False
                addErrorExit()
            End Try
        End If

        ' Same steps for the OtherUtil package.
        If boolOtherUtil = True Then
            Try
                lblInfo.Refresh()
                lblInfo.Text = "Downloading the List Of Updates..(Web-MCA-'e' Filing OtherUtil)"
                System.Windows.Forms.Application.DoEvents()
                _iTotalBytes = 0
                _iContentLength = 0
                CurentDLFPath = ""
                recived = False
                If downlodeOtherUtil() = True Then
                    boolOtherUtil = False
                    sizeinbyte = IO.File.ReadAllBytes(CurentDLFPath).Length

                    List_status.Refresh()
                    For i = 0 To List_status.Items.Count - 1
                        If List_status.Items(i).Text = "Web-MCA-'e' Filing OtherUtil Update" Then
                            TopItem = List_status.Items(i)
                            List_status.TopItem = TopItem
                            List_status.Items(i).Checked = True
                        End If
                    Next
                Else
                    ary.Add("OtherUtil23AC")
                    boolOtherUtil = False
                    addErrorExit()
                End If
                DwnNext()
            Catch ex As Exception
                ary.Add("OtherUtil23AC")
                boolOtherUtil = False
                addErrorExit()
            End Try
        End If

        ' Same steps for the Excel template package.
        If boolExcelTemplet = True Then
            Try
                lblInfo.Refresh()
                lblInfo.Text = "Downloading the List Of Updates..(Web-MCA-'e' Filing Excel Template)"
                System.Windows.Forms.Application.DoEvents()
                _iTotalBytes = 0
                _iContentLength = 0
                CurentDLFPath = ""
                recived = False
                If downlodeExcelTemplet() = True Then
                    boolExcelTemplet = False
                    sizeinbyte = IO.File.ReadAllBytes(CurentDLFPath).Length

                    List_status.Refresh()
                    For i = 0 To List_status.Items.Count - 1
                        If List_status.Items(i).Text = "Web-MCA-'e' Filing Excel Template Update" Then
                            TopItem = List_status.Items(i)
                            List_status.TopItem = TopItem
                            List_status.Items(i).Checked = True
                        End If
                    Next
                Else
                    ary.Add("ExcelTemplet23AC")
                    boolExcelTemplet = False
                    addErrorExit()
                End If
                DwnNext()

            Catch ex As Exception
                ary.Add("ExcelTemplet23AC")
                boolExcelTemplet = False
                addErrorExit()
            End Try
        End If

        ' Same steps for the WebControlCS package.
        If boolWebControlCS = True Then
            Try
                lblInfo.Refresh()
                lblInfo.Text = "Downloading the List Of Updates..(Web-MCA-'e' Filing WebControlCS)"
                System.Windows.Forms.Application.DoEvents()
                recived = False
                _iTotalBytes = 0
                _iContentLength = 0
                CurentDLFPath = ""
                If downlodeWebControlCS() = True Then
                    boolWebControlCS = False
                    sizeinbyte = IO.File.ReadAllBytes(CurentDLFPath).Length

                    List_status.Refresh()
                    For i = 0 To List_status.Items.Count - 1
                        If List_status.Items(i).Text.Trim() = "Web-MCA-'e' Filing WebControlCS Update" Then
                            TopItem = List_status.Items(i)
                            List_status.TopItem = TopItem
                            List_status.Items(i).Checked = True
                        End If
                    Next
                Else
                    ary.Add("WebcontrolCS")
                    boolWebControlCS = False
                    addErrorExit()
                End If
                DwnNext()
            Catch ex As Exception
                ary.Add("WebcontrolCS")
                boolWebControlCS = False
                addErrorExit()
            End Try
        End If

        ' Same steps for the WebControl package, driven by boolWebControlVB.
        If boolWebControlVB = True Then
            Try
                lblInfo.Refresh()
                lblInfo.Text = "Downloading the List Of Updates..(Web-MCA-'e' Filing WebControl)"
                System.Windows.Forms.Application.DoEvents()
                recived = False
                _iTotalBytes = 0
                _iContentLength = 0
                CurentDLFPath = ""
                If downlodeWebControl() = True Then
                    boolWebControlVB = False
                    sizeinbyte = IO.File.ReadAllBytes(CurentDLFPath).Length

                    List_status.Refresh()
                    For i = 0 To List_status.Items.Count - 1
                        If List_status.Items(i).Text.Trim() = "Web-MCA-'e' Filing WebControl Update" Then
                            TopItem = List_status.Items(i)
                            List_status.TopItem = TopItem
                            List_status.Items(i).Checked = True
                        End If
                    Next
                Else
                    ary.Add("WebcontrolVB")
                    boolWebControlVB = False
                    addErrorExit()
                End If
                DwnNext()
            Catch ex As Exception
                ary.Add("WebcontrolVB")
                boolWebControlVB = False
                addErrorExit()
            End Try
        End If

        ' Same steps for the live-update package. Its list item text has no "Update" suffix,
        ' matching what compareXML added.
        If boolLiveUpdate = True Then
            Try
                lblInfo.Refresh()
                lblInfo.Text = "Downloading the List Of Updates..(Web-MCA-'e' Filing LiveUpdate)"
                System.Windows.Forms.Application.DoEvents()
                _iTotalBytes = 0
                _iContentLength = 0
                CurentDLFPath = ""
                recived = False
                If downlodeLiveUpdate() = True Then
                    boolLiveUpdate = False
                    sizeinbyte = IO.File.ReadAllBytes(CurentDLFPath).Length

                    List_status.Refresh()
                    For i = 0 To List_status.Items.Count - 1
                        If List_status.Items(i).Text = "Web-MCA-'e' Filing LiveUpdate" Then
                            TopItem = List_status.Items(i)
                            List_status.TopItem = TopItem
                            List_status.Items(i).Checked = True
                        End If
                    Next
                Else
                    ary.Add("23Acliveupdate")
                    boolLiveUpdate = False
                    addErrorExit()
                End If
                DwnNext()
            Catch ex As Exception
                ary.Add("23Acliveupdate")
                boolLiveUpdate = False
                addErrorExit()
            End Try
        End If

        ' The backup is taken before any installed file is touched. A failure here is ignored, and
        ' the install goes ahead with whatever was copied.
        Try
            CreateBackup()
        Catch ex As Exception
        End Try
        Try
            Me.Refresh()
            Dim liveupdatexmlpath As String = Application.StartupPath + "\23ACConfig\runtype.xml"
            Dim doc As XmlDocument
            doc = New XmlDocument
            doc.Load(liveupdatexmlpath)
            Dim typ As String = ""
            Dim nodelist As XmlNodeList

            ' runtype.xml decides which host processes must be stopped before their files are
            ' overwritten.
            nodelist = doc.GetElementsByTagName("CAXBRL")
            typ = nodelist(0).InnerText.Trim()


            If typ.ToLower() = "Client".ToLower() Then
                Try
                    Dim thisProcess As System.Diagnostics.Process
                    Dim workingProcessList As System.Diagnostics.Process()

                    ' The client host is stopped so its executable and libraries are not locked
                    ' during extraction.
                    workingProcessList = System.Diagnostics.Process.GetProcessesByName("NORROTIA")
                    For Each thisProcess In workingProcessList

                        thisProcess.CloseMainWindow()
                        If Not thisProcess.HasExited Then
                            thisProcess.Kill()
                        End If
                    Next
                Catch ex As Exception

                End Try
            ElseIf typ.ToLower() = "Server".ToLower() Then
                Try
                    Dim thisProcess As System.Diagnostics.Process
                    Dim workingProcessList As System.Diagnostics.Process()

                    workingProcessList = System.Diagnostics.Process.GetProcessesByName("WMCASRV")
                    For Each thisProcess In workingProcessList

                        thisProcess.CloseMainWindow()
                        If Not thisProcess.HasExited Then
                            thisProcess.Kill()
                        End If
                    Next
                Catch ex As Exception

                End Try
                Try
                    Dim thisProcess As System.Diagnostics.Process
                    Dim workingProcessList As System.Diagnostics.Process()

                    ' In server mode, processes named MCACSRVService are stopped as well.
                    workingProcessList = System.Diagnostics.Process.GetProcessesByName("MCACSRVService")
                    For Each thisProcess In workingProcessList

                        thisProcess.CloseMainWindow()
                        If Not thisProcess.HasExited Then
                            thisProcess.Kill()
                        End If
                    Next
                Catch ex As Exception

                End Try
            End If


            lblInfo.Refresh()
            lblInfo.Text = "Please wait........"
            Me.Refresh()
            System.Windows.Forms.Application.DoEvents()
            lblInfo.Refresh()
            ' Extracts every temp file over the startup folder. movefile sets IsMove first, so an
            ' interrupted install can be rolled back on close.
            movefile()
            ' The NUpAv.txt marker is created on success and deleted on failure.
            If System.IO.File.Exists(Application.StartupPath + "\NUpAv.txt") = False Then
                System.IO.File.Create(Application.StartupPath + "\NUpAv.txt")
            End If
            ' Leaves Succ.txt, and not Err.txt, in the temp folder.
            createSuccfile()
            ' Cleared so that closing the form afterwards does not roll back a finished install.
            IsMove = False
        Catch ex As Exception
            ' Any error in stopping the host or installing restores the backup, swaps the markers
            ' and takes the failure exit.
            IsMove = False
            RollBack()
            If System.IO.File.Exists(Application.StartupPath + "\NUpAv.txt") Then
                IO.File.Delete(Application.StartupPath + "\NUpAv.txt")
            End If
            createErrfile()

            lblInfo.Refresh()
            lblInfo.Text = "LiveUpdate Failed"
            CloseAndRumApp()
        End Try
        Me.Refresh()
        lblInfo.Refresh()
        lblInfo.Text = "Live Update Complete !"
        Try
            ' runtype.xml is read a third time to choose which host executable to relaunch.
            Dim liveupdatexmlpath1 As String = Application.StartupPath + "\23ACConfig\runtype.xml"
            Dim doc1 As XmlDocument
            doc1 = New XmlDocument
            doc1.Load(liveupdatexmlpath1)
            Dim typ1 As String = ""
            Dim nodelist1 As XmlNodeList
            nodelist1 = doc1.GetElementsByTagName("CAXBRL")
            typ1 = nodelist1(0).InnerText.Trim()
            If typ1.ToLower() = "Client".ToLower() Then
                Shell(IO.Path.Combine(Application.StartupPath, "NORROTIA.exe"), AppWinStyle.MinimizedFocus, False)
            ElseIf typ1.ToLower() = "Server".ToLower() Then
                Shell(IO.Path.Combine(Application.StartupPath, "WMCASRV.exe"), AppWinStyle.MinimizedFocus, False)
            End If
        Catch ex As Exception
        End Try

        Try
            My.Resources.ResourceManager.ReleaseAllResources()

            Dim thisProcess As Process
            Dim workingProcessList As Process()

            ' Ends the MCALU processes the same way FormClosing does, then exits the application.
            workingProcessList = Process.GetProcessesByName("MCALU")
            For Each thisProcess In workingProcessList

                thisProcess.CloseMainWindow()
                If Not thisProcess.HasExited Then
                    thisProcess.Kill()
                End If
            Next

            Application.Exit()

            ' Runs after Application.Exit returns; a forced collection and finalizer wait.
            GC.Collect()
            GC.WaitForPendingFinalizers()
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Ensures that exactly one marker, Succ.txt, remains in the temp folder.
    ''' </summary>
    Private Sub createSuccfile()
        If System.IO.File.Exists(Application.StartupPath + "\23ACTemp\Succ.txt") = False Then
            System.IO.File.Create(Application.StartupPath + "\23ACTemp\Succ.txt")

        End If
        If System.IO.File.Exists(Application.StartupPath + "\23ACTemp\Err.txt") Then
            IO.File.Delete(Application.StartupPath + "\23ACTemp\Err.txt")
        End If


    End Sub
    ''' <summary>
    ''' The mirror of createSuccfile: it leaves Err.txt and removes Succ.txt.
    ''' </summary>
    Private Sub createErrfile()
        If System.IO.File.Exists(Application.StartupPath + "\23ACTemp\Err.txt") = False Then
            System.IO.File.Create(Application.StartupPath + "\23ACTemp\Err.txt")

        End If

        If System.IO.File.Exists(Application.StartupPath + "\23ACTemp\Succ.txt") Then
            IO.File.Delete(Application.StartupPath + "\23ACTemp\Succ.txt")
        End If

    End Sub
    ''' <summary>
    ''' Copies every file in 23ACBackup back over the installed copy, overwriting it. The manifest
    ''' goes to 23ACConfig and everything else to the startup folder. A file that fails to copy is
    ''' skipped and the rest continue. Only files CreateBackup copied can be restored.
    ''' </summary>
    Private Sub RollBack()
        Dim di As New System.IO.DirectoryInfo(Application.StartupPath + "\23ACBackup")
        Dim fi As System.IO.FileInfo
        For Each fi In di.GetFiles()
            Try
                If fi.Name.Trim().ToLower() = "23Acliveupdate.xml".Trim().ToLower() Then
                    IO.File.Copy(fi.FullName, Application.StartupPath + "\23ACConfig\" + fi.Name, True)
                Else
                    IO.File.Copy(fi.FullName, Application.StartupPath + "\" + fi.Name, True)
                End If
            Catch ex As Exception

            End Try
        Next
    End Sub
    ''' <summary>
    ''' Goes through FormClosing, so the user is asked to confirm and an interrupted install is
    ''' rolled back.
    ''' </summary>
    Private Sub btn_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_cancel.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Installs the contents of the temp folder. The manifest is copied into 23ACConfig,
    ''' overwriting the old one. Every other file is treated as a zip and extracted into the startup
    ''' folder. A failure on one file is skipped, and the loop moves on.
    ''' </summary>
    Private Sub movefile()
        IsMove = True
        Dim di As New System.IO.DirectoryInfo(Application.StartupPath + "\23ACTemp")
        Dim fi As System.IO.FileInfo
        For Each fi In di.GetFiles()
            Try
                If fi.Name.Trim().ToLower() = "23Acliveupdate.xml".ToLower() Then
                    IO.File.Copy(fi.FullName, Application.StartupPath + "\23ACConfig\" + fi.Name, True)
                Else
                    unpack(fi.FullName, Application.StartupPath)
                End If
            Catch ex As Exception

            End Try
        Next
    End Sub
    ''' <summary>
    ''' One-shot start of the install. The timer disables itself first because loadData pumps
    ''' messages through DoEvents for a long time, and an enabled timer could fire and re-enter
    ''' loadData.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
        System.Windows.Forms.Application.DoEvents()
        ' Repeats compareXML's version test, so loadData runs only when the downloaded version is
        ' newer.
        If RevisionC < RevisionS Or (RevisionC = RevisionS And TokenC < TokenS) Then

            loadData()

        End If
    End Sub
    ''' <summary>
    ''' Rebuilds 23ACBackup empty and copies in whichever of the eight listed files exist. The
    ''' folder is cleared first because File.Copy without an overwrite flag throws when the target
    ''' exists. A failed copy throws out of the method and skips the remaining copies.
    ''' </summary>
    Private Sub CreateBackup()
        If System.IO.Directory.Exists(Application.StartupPath + "\23ACBackup") Then
            System.IO.Directory.Delete(Application.StartupPath + "\23ACBackup", True)
            System.IO.Directory.CreateDirectory(Application.StartupPath + "\23ACBackup")
            File.SetAttributes(Application.StartupPath + "\23ACBackup", FileAttributes.Normal)
        Else
            System.IO.Directory.CreateDirectory(Application.StartupPath + "\23ACBackup")
            File.SetAttributes(Application.StartupPath + "\23ACBackup", FileAttributes.Normal)
        End If

        If IO.File.Exists(Application.StartupPath + "\NORROTIA.exe") = True Then
            IO.File.Copy(Application.StartupPath + "\NORROTIA.exe", Application.StartupPath + "\23ACBackup\NORROTIA.exe")
        End If
        If IO.File.Exists(Application.StartupPath + "\WMCASRV.exe") = True Then
            IO.File.Copy(Application.StartupPath + "\WMCASRV.exe", Application.StartupPath + "\23ACBackup\WMCASRV.exe")
        End If
        If IO.File.Exists(Application.StartupPath + "\W23ACDALC.dll") = True Then
            IO.File.Copy(Application.StartupPath + "\W23ACDALC.dll", Application.StartupPath + "\23ACBackup\W23ACDALC.dll")
        End If
        If IO.File.Exists(Application.StartupPath + "\W23ACEntity.dll") = True Then
            IO.File.Copy(Application.StartupPath + "\W23ACEntity.dll", Application.StartupPath + "\23ACBackup\W23ACEntity.dll")
        End If
        If IO.File.Exists(Application.StartupPath + "\WebControl.dll") = True Then
            IO.File.Copy(Application.StartupPath + "\WebControl.dll", Application.StartupPath + "\23ACBackup\WebControl.dll")
        End If
        If IO.File.Exists(Application.StartupPath + "\WebControlCS.dll") = True Then
            IO.File.Copy(Application.StartupPath + "\WebControlCS.dll", Application.StartupPath + "\23ACBackup\WebControlCS.dll")
        End If
        If IO.File.Exists(Application.StartupPath + "\W23ACBLL.dll") = True Then
            IO.File.Copy(Application.StartupPath + "\W23ACBLL.dll", Application.StartupPath + "\23ACBackup\W23ACBLL.dll")
        End If
        ' The installed manifest is backed up too, so RollBack can restore the old version numbers
        ' along with the binaries.
        If IO.File.Exists(Application.StartupPath + "\23ACConfig\23Acliveupdate.xml") = True Then
            IO.File.Copy(Application.StartupPath + "\23ACConfig\23Acliveupdate.xml", Application.StartupPath + "\23ACBackup\23Acliveupdate.xml")
        End If

    End Sub
    ''' <summary>
    ''' Reads proxy host, port, user name and password from 23ACSettings\proxySetting.xml under the
    ''' root element. A missing node makes SelectSingleNode return Nothing, so that value falls back
    ''' to an empty string or 0. If the file is absent, all four are reset. If the XML fails to
    ''' load, the values stay as the caller passed them.
    ''' </summary>
    Public Sub getproxySetting(ByVal path As String, ByRef name As String, ByRef port As Integer, ByRef uname As String, ByRef pwd As String)
        Dim FilePath As String = path + "\23ACSettings\proxySetting.xml"
        Try
            If File.Exists(FilePath) = True Then
                Dim xmlDoc As New Xml.XmlDocument()
                xmlDoc.Load(FilePath)
                Try
                    name = xmlDoc.SelectSingleNode("root/name").InnerXml
                Catch ex As Exception
                    name = ""
                End Try
                Try
                    ' Val reads the leading number and stops at the first invalid character:
                    ' "8080abc" gives 8080, and text with no leading number gives 0.
                    port = CInt(Val(xmlDoc.SelectSingleNode("root/port").InnerXml))
                Catch ex As Exception
                    port = 0
                End Try
                Try
                    uname = xmlDoc.SelectSingleNode("root/username").InnerXml
                Catch ex As Exception
                    uname = ""
                End Try
                Try
                    pwd = xmlDoc.SelectSingleNode("root/password").InnerXml
                Catch ex As Exception
                    pwd = ""
                End Try
            Else
                name = ""
                port = 0
                uname = ""
                pwd = ""
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Appends one timestamped line to LiveUpdate.log, opening and closing the file on each call.
    ''' Write errors are ignored. It is called from both the worker thread and the UI thread.
    ''' </summary>
    Public Sub WriteLog(ByVal MSG As String)
        Try
            Dim fw As New StreamWriter(Application.StartupPath + "\LiveUpdate.log", True)
            fw.WriteLine(DateTime.Now.ToString & " : " & MSG)
            fw.Close()
            fw.Dispose()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Deletes LiveUpdate.log so each run's log starts empty.
    ''' </summary>
    Private Sub ClearLog()
        Try
            If System.IO.File.Exists(Application.StartupPath + "\LiveUpdate.log") = True Then
                File.Delete(Application.StartupPath + "\LiveUpdate.log")
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Clears the log, registers the HTTP/FTP extension and starts the worker. Load returns at
    ''' once, so the window shows while the manifest downloads.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ClearLog()
            extensions = New List(Of IExtension)
            extensions.Add(New BrasatiaDownload.Extension.Protocols.HttpFtpProtocolExtension())

        Catch ex As Exception
        End Try
        ' Starts DownloadUpdatexml on a pool thread; bkwstart_RunWorkerCompleted continues the
        ' flow.
        bkwstart.RunWorkerAsync()
        System.Windows.Forms.Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Worker body. DownloadUpdatexml already handles its own errors; this Catch covers anything
    ''' that still escapes.
    ''' </summary>
    Private Sub bkwstart_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bkwstart.DoWork
        Try
            DownloadUpdatexml()
        Catch ex As Exception

            CloseAndRumApp()
        End Try
    End Sub
    ''' <summary>
    ''' Raised once the manifest download stops. If compareXML reports an update, it shows the
    ''' version and enables Timer1, whose first tick starts loadData. Since the worker was started
    ''' from the UI thread, this handler normally runs there, so the BeginInvoke branch queues
    ''' VersionInfo.
    ''' </summary>
    Private Sub bkwstart_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bkwstart.RunWorkerCompleted
        Try
            If compareXML() = True Then
                If Me.InvokeRequired Then
                    Dim d As New dPayrollUpdate(AddressOf VersionInfo)
                    Me.Invoke(d)
                Else
                    Dim d As New dPayrollUpdate(AddressOf VersionInfo)
                    Me.BeginInvoke(d)
                End If
                Timer1.Enabled = True
            End If

        Catch ex As Exception
            ' Any exception, including a manifest parse error from compareXML, is shown to the
            ' user before the failure exit.
            MsgBox(ex.Message)
            CloseAndRumApp()
        End Try
    End Sub
    ''' <summary>
    ''' Parameterless delegate used to queue VersionInfo through Invoke or BeginInvoke.
    ''' </summary>
    Private Delegate Sub dPayrollUpdate()
    ''' <summary>
    ''' Shared failure exit. It marks Err.txt, stops the host named in runtype.xml, relaunches it
    ''' without the update, ends the MCALU processes and exits. Loading runtype.xml is outside any
    ''' Try, so an error there propagates to the caller.
    ''' </summary>
    Private Sub CloseAndRumApp()
        lblInfo.Refresh()
        lblInfo.Text = "LiveUpdate Failed."
        createErrfile()
        Dim doc As XmlDocument
        Dim filename As String = Application.StartupPath + "\23ACConfig\runtype.xml"
        doc = New XmlDocument
        doc.Load(filename)
        Dim tpath As String = ""
        Dim nodelist As XmlNodeList
        nodelist = doc.GetElementsByTagName("CAXBRL")
        tpath = nodelist(0).InnerText.Trim()
        ' Host shutdown mirrors loadData: client mode stops the client executable, and server mode
        ' stops the server executable and the service process.
        If tpath.ToLower() = "Client".ToLower() Then
            Try
                Dim thisProcess As System.Diagnostics.Process
                Dim workingProcessList As System.Diagnostics.Process()

                workingProcessList = System.Diagnostics.Process.GetProcessesByName("NORROTIA")
                For Each thisProcess In workingProcessList

                    thisProcess.CloseMainWindow()
                    If Not thisProcess.HasExited Then
                        thisProcess.Kill()
                    End If
                Next
            Catch ex As Exception

            End Try
        ElseIf tpath.ToLower() = "Server".ToLower() Then
            Try
                Dim thisProcess As System.Diagnostics.Process
                Dim workingProcessList As System.Diagnostics.Process()

                workingProcessList = System.Diagnostics.Process.GetProcessesByName("WMCASRV")
                For Each thisProcess In workingProcessList

                    thisProcess.CloseMainWindow()
                    If Not thisProcess.HasExited Then
                        thisProcess.Kill()
                    End If
                Next
            Catch ex As Exception

            End Try
            Try
                Dim thisProcess As System.Diagnostics.Process
                Dim workingProcessList As System.Diagnostics.Process()

                workingProcessList = System.Diagnostics.Process.GetProcessesByName("MCACSRVService")
                For Each thisProcess In workingProcessList

                    thisProcess.CloseMainWindow()
                    If Not thisProcess.HasExited Then
                        thisProcess.Kill()
                    End If
                Next
            Catch ex As Exception

            End Try
        End If
        Try

            ' The host is relaunched right after being stopped, still on its existing files.
            If tpath.ToLower() = "Client".ToLower() Then
                Shell(IO.Path.Combine(Application.StartupPath, "NORROTIA.exe"), AppWinStyle.MinimizedFocus, False)

            ElseIf tpath.ToLower() = "Server".ToLower() Then
                Shell(IO.Path.Combine(Application.StartupPath, "WMCASRV.exe"), AppWinStyle.MinimizedFocus, False)
            End If


            My.Resources.ResourceManager.ReleaseAllResources()

            Dim thisProcess As Process
            Dim workingProcessList As Process()

            workingProcessList = Process.GetProcessesByName("MCALU")
            For Each thisProcess In workingProcessList

                thisProcess.CloseMainWindow()
                If Not thisProcess.HasExited Then
                    thisProcess.Kill()
                End If
            Next
            ' Application.Exit raises FormClosing, so the exit still goes through its confirmation
            ' prompt.
            Application.Exit()

            GC.Collect()
            GC.WaitForPendingFinalizers()

        Catch ex As Exception

        End Try
    End Sub

End Class
