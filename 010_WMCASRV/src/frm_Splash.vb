' Runs the startup sequence, licence checks and tray menu of a communication server from a shaped
' splash form. Load does quick checks, then a one-shot StartTimer runs the staged startup:
' registration, configuration, database files and updates, and opening a web listener on the port
' read from the database settings. After startup, HideTimer, UpdateTimer and RegistrationTimer
' take over. Background threads and workers compare the CD id and registration id with a web
' service or with cached block-list and marker files. Whenever a check fails, the code enables
' ExitTimer before showing a modal dialog, and that timer's tick ends the process. The tray menu
' opens the other forms and performs shutdown.
Imports System.IO
Imports System.Net
Imports System.Security.Cryptography
Imports System.Xml
Imports W23ACDALC
Imports WebControlCS
Imports App.Buffers

Public Class frm_Splash

    ''' <summary>
    ''' Set from the licence object in CheckRegistration, then read by CheckCDKeyThread and shown on
    ''' the blocking dialogs.
    ''' </summary>
    Public RegId As String
    ''' <summary>
    ''' CD id compared case-insensitively against block-list entries by CheckNoNetwork and
    ''' CheckNetwork, and sent to the web service by CheckCDKeyThread.
    ''' </summary>
    Public CDId As String
    ''' <summary>
    ''' Rounded outline built in the constructor and applied as the window region.
    ''' </summary>
    Dim objpath As System.Drawing.Drawing2D.GraphicsPath
    ''' <summary>
    ''' Web-service proxy, created again with the auth header before each of the two checks in
    ''' CheckCDKeyThread.
    ''' </summary>
    Dim ObjCDService As CDBlock.Service1

#Region "Thread"

    ''' <summary>
    ''' Runs CheckCDKeyThread, started from CheckRegistration only when the settings check succeeds.
    ''' </summary>
    Dim thr As System.Threading.Thread
    ''' <summary>
    ''' Runs Checknetworkavailable, started alongside thr.
    ''' </summary>
    Dim objThread As System.Threading.Thread
#End Region

    ''' <summary>
    ''' Port returned by LicenseManager.CheckSetDatabaseInfo; used to open the listener, in the tray
    ''' tooltip, and for the channel unregistered on exit.
    ''' </summary>
    Dim intPortNo As Integer
    ''' <summary>
    ''' Offline usage threshold: once the stored usage counter reaches this value, the registration
    ''' worker shows frm_RegNetAvailable and arms ExitTimer.
    ''' </summary>
    Dim RegLimit As Double = 500
    ''' <summary>
    ''' RunWorkerCompleted re-arms RegistrationTimer only while this is True; the timer tick and the
    ''' worker's normal online path both set it to False.
    ''' </summary>
    Dim flgCloseNotification As Boolean = False
    Dim strSrvPath As String = String.Empty
    ''' <summary>
    ''' Holds the client used by DownloadUpdateXml; replaced on every download.
    ''' </summary>
    Dim dwnClient As System.Net.WebClient

    ''' <summary>
    ''' Shared TripleDES provider whose Key and Mode are overwritten at the start of each Encrypt or
    ''' Decrypt call.
    ''' </summary>
    Private Shared key As New TripleDESCryptoServiceProvider
    ''' <summary>
    ''' Shared MD5 hasher that turns the password string into the cipher key.
    ''' </summary>
    Private Shared hashmd5 As New MD5CryptoServiceProvider

    ''' <summary>
    ''' The region is built after InitializeComponent because only then do Width and Height hold
    ''' their designer values.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Me.InitializeComponent()

        ' Passing the size minus 5 keeps the far edges of the path inside the form, matching the
        ' 5-pixel inset on the top and left.
        objpath = DrawRoundRect(Me.Width - 5, Me.Height - 5, 15)
        Me.Region = New System.Drawing.Region(objpath)

        Me.Refresh()
        System.Windows.Forms.Application.DoEvents()

    End Sub

    ''' <summary>
    ''' Builds one closed figure of four corner arcs joined by four straight lines; x and y are the
    ''' far corner, and the top and left edges are offset by 5 pixels.
    ''' </summary>
    Private Function DrawRoundRect(ByVal x As Integer, ByVal y As Integer, ByVal radius As Integer) As Drawing2D.GraphicsPath
        ' Shifting left by one doubles the radius to give the arc box size, e.g. radius 15 gives a
        ' 30 by 30 box for each corner arc.
        Dim DiamPattern As Integer = radius << 1
        'define a new region
        Dim objpath As New Drawing2D.GraphicsPath
        'begin construcing a round rectangle
        objpath.StartFigure()
        'top left arc
        objpath.AddArc(New Rectangle(0 + 5, 0 + 5, DiamPattern, DiamPattern), 180, 90)
        'line from top left to top right
        objpath.AddLine(radius, 0 + 5, x - radius, 0 + 5)
        'top right arc
        objpath.AddArc(New Rectangle(x - DiamPattern, 0 + 5, DiamPattern, DiamPattern), -90, 90)
        'line from top right to bottom right
        objpath.AddLine(x + 5, radius, x + 5, y - radius)
        'bottom right arc
        objpath.AddArc(New Rectangle(x - DiamPattern, y - DiamPattern, DiamPattern, DiamPattern), 0, 90)
        'line from bottom right to bottom left
        objpath.AddLine(x - radius, y + 5, radius, y + 5)
        'bottom left arc
        objpath.AddArc(New Rectangle(0 + 5, y - DiamPattern, DiamPattern, DiamPattern), 90, 90)
        'line from bottom left to top left
        objpath.AddLine(0 + 5, y - radius, 0 + 5, radius)
        ' Closing the figure joins the last line back to the first arc so the path can serve as a
        ' fill region.
        objpath.CloseFigure()
        Return objpath
    End Function

    ''' <summary>
    ''' Only quick work happens here; the long staged startup is deferred to StartTimer so the form
    ''' can display first.
    ''' </summary>
    Private Sub frm_Splash_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Application.EnableVisualStyles()

        ' These two values are shown on the title label, e.g. "Size : 16 x 367".
        AppState.TimeoutSeconds = 16
        AppState.MaxRetries = 367
        TitleLabel.Text = "Size : " & AppState.TimeoutSeconds.ToString("0") & " x " & AppState.MaxRetries.ToString("0")
        System.Windows.Forms.Application.DoEvents()
        ' DoEvents paints the label before the UI thread blocks for 3000 ms.
        System.Threading.Thread.Sleep(3000)

        ' When LicenseManager.IsOpened returns True, the form closes and End stops the whole
        ' process before any further startup.
        If (LicenseManager.IsOpened()) Then
            Me.Close()
            End
        End If
        LicenseManager.CheckVersion()

        ' Hands control to tmr_start_Tick for the rest of startup.
        StartTimer.Enabled = True
    End Sub

    ''' <summary>
    ''' Runs once: the timer is disabled first so the long blocking sequence below cannot re-enter.
    ''' Each stage updates the status text, adds one to the progress bar (range 1 to 280), pumps
    ''' messages and sleeps; at the end the bar jumps to 280.
    ''' </summary>
    Private Sub tmr_start_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles StartTimer.Tick
        StartTimer.Enabled = False
        LoadProgressBar.MaxValue = 280
        LoadProgressBar.MinValue = 1
        StatusLabel.Text = "Loading basic configuration."
        LoadProgressBar.Value = LoadProgressBar.Value + 1
        System.Windows.Forms.Application.DoEvents()
        System.Threading.Thread.Sleep(1000)
        ' May end the process when registration is missing or fails.
        CheckRegistration()

        StatusLabel.Text = "Loading database configuration."
        LoadProgressBar.Value = LoadProgressBar.Value + 1
        System.Windows.Forms.Application.DoEvents()
        System.Threading.Thread.Sleep(1000)
        ' Each LicenseManager setup call is wrapped separately, so a failure in one is ignored and
        ' the next still runs.
        Try
            LicenseManager.InitializeAppConfig()
        Catch ex As Exception

        End Try
        Try
            LicenseManager.ReadServerIP()
        Catch ex As Exception

        End Try
        StatusLabel.Text = "Loading Component property."
        LoadProgressBar.Value = LoadProgressBar.Value + 1
        System.Windows.Forms.Application.DoEvents()
        System.Threading.Thread.Sleep(1000)
        Try
            LicenseManager.FX_Properties()
        Catch ex As Exception

        End Try
        Try
            LicenseManager.FX_Prepare()
        Catch ex As Exception

        End Try
        System.Windows.Forms.Application.DoEvents()
        ' Longest pause of the sequence, 5000 ms, taken before the backup step.
        System.Threading.Thread.Sleep(5000)
        Try
            LicenseManager.FX_Backup()
        Catch ex As Exception

        End Try
        StatusLabel.Text = "DB Check /Update Config ."
        LoadProgressBar.Value = LoadProgressBar.Value + 1
        System.Windows.Forms.Application.DoEvents()
        ' The data folder and wfa23ac.xml inside it are required; if either is missing the user is
        ' told and End stops the process.
        If IO.Directory.Exists(Application.StartupPath & "\data") Then
            If Not IO.File.Exists(Application.StartupPath & "\data\wfa23ac.xml") Then
                Dim dr As DialogResult = MessageBox.Show("Database file is missing." & vbCrLf & "Please contact service provider to update your database.", AppState.DefaultLanguage, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Me.Close()
                End
            End If
        Else
            Dim dr As DialogResult = MessageBox.Show("xml database file is missing." & vbCrLf & "Please contact service provider to update your database.", AppState.DefaultLanguage, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Me.Close()
            End
        End If
        ' The database update runs only while its autorun flag is set, and the flag is cleared
        ' only after UpdateDatabase reports success, so a failed update is tried again on the next
        ' start.
        If LicenseManager.AutorunDBCheck_Update() Then
            Dim objupdatedb As New UpdateDatabase_DALC
            Dim ch As Boolean
            ch = objupdatedb.UpdateDatabase()
            If ch Then
                LicenseManager.ClearAutorunDBCheck_Update()
            End If
            objupdatedb.Dispose()
        End If
        ' Same retry-until-success pattern for the second update, with its own flag.
        If LicenseManager.AutorunDBCheck_Updateword() Then
            Dim objupdateWord As New UpdateDatabaseword_DALC
            Dim ch As Boolean
            ch = objupdateWord.UpdateDatabase()
            If ch Then
                ch = LicenseManager.ClearAutorunDBCheck_Updateword()
            End If
            objupdateWord.Dispose()
        End If

        StatusLabel.Text = "Updating database."
        LoadProgressBar.Value = LoadProgressBar.Value + 1
        System.Windows.Forms.Application.DoEvents()
        System.Threading.Thread.Sleep(1000)
        Dim Response As Boolean = LicenseManager.CheckCopyPasteDB(False, ".mdb", "wfa23ac.mdb", Application.StartupPath)
        ' The port read here is passed to OpenWebListener below and kept for exit.
        intPortNo = LicenseManager.CheckSetDatabaseInfo()
        StatusLabel.Text = "Starting WebReq Communication Server."
        LoadProgressBar.Value = LoadProgressBar.Value + 1
        System.Windows.Forms.Application.DoEvents()
        System.Threading.Thread.Sleep(1000)
        ' Starts the web request listener on the configured port.
        Dim ListenerStarted As Boolean = LicenseManager.OpenWebListener(intPortNo)
        System.Windows.Forms.Application.DoEvents()
        System.Threading.Thread.Sleep(1000)
        LoadProgressBar.Value = 280
        System.Windows.Forms.Application.DoEvents()

        Dim myMachine As String = System.Net.Dns.GetHostName()
        ' Tooltip lists the host name and the port number, and becomes visible once startup has
        ' finished.
        TrayIcon.Text = "printcount Communication Server" & vbCrLf & "Machine : " & myMachine & vbCrLf & "Server Path : " & intPortNo.ToString() & vbCrLf & "Registration No. : " & AppState.DefaultLanguage
        TrayIcon.Visible = True
        ' From here the three timers drive fading, periodic updates and periodic registration
        ' checks.
        LicenseManager.PingTimer()
        HideTimer.Enabled = True
        UpdateTimer.Enabled = True
        RegistrationTimer.Enabled = True

    End Sub

    ''' <summary>
    ''' Validates the multi-user activation. On failure the splash is hidden while the registration
    ''' UI runs, and the process ends if still unregistered. On success it stores the key, year,
    ''' user count and user list through ApplicationRegistration_DALC and starts the two check
    ''' threads. Any exception shows its text and ends the process.
    ''' </summary>
    Private Sub CheckRegistration()
        Try

            Dim UnLocke As New Brasatia.Web.WebUtil23AC.ClsMain(AppState.IsInitialized)
            ' The activation key read from the licence object is checked against its settings; the
            ' Else branch below is the registered path.
            If Not UnLocke.CheckSettingsMultiUser(UnLocke.GetActKeyMultiUser) Then

                Me.Hide()
                If Me.Visible Then

                    Me.Hide()
                End If
                System.Windows.Forms.Application.DoEvents()

                ' The registration UI runs while the splash is hidden, and the splash is shown
                ' again afterwards.
                UnLocke.ShowRegisterMultiUser()
                Me.Show()
                If Not Me.Visible Then Me.Show()
                System.Windows.Forms.Application.DoEvents()

                ' A registration that is still missing after the registration UI closes is fatal.
                If Not UnLocke.GetIsRegister Then

                    Dim dr As DialogResult = MessageBox.Show("You must regisster for using the printcount." & vbCrLf & "Contact service provider for registration.", AppState.DefaultLanguage, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    System.Windows.Forms.Application.DoEvents()
                    End
                End If
            Else

                Dim CDKey As String = ""
                Dim LocalRegId As String = ""
                Dim LocalCDId As String = ""
                Dim UserList As String = ""
                Dim objReg As New ApplicationRegistration_DALC
                ' CDKey, LocalRegId and LocalCDId are passed to the licence object, and the string
                ' it returns is stored as the CD key.
                UserList = UnLocke.GetCDKeyStrMultiUser(CDKey, LocalRegId, LocalCDId)
                objReg.SetCDKey(UserList)
                objReg.SetIsCombo(AppState.IsInitialized)
                ' The newest active year wins: the chain tests 2018 down to 2012 and records only
                ' the first match.
                If UnLocke.IsActivate2018 Then
                    objReg.SetRegistrationYear(2018)
                ElseIf UnLocke.IsActivate2017 Then
                    objReg.SetRegistrationYear(2017)
                ElseIf UnLocke.IsActivate2016 Then
                    objReg.SetRegistrationYear(2016)
                ElseIf UnLocke.IsActivate2015 Then
                    objReg.SetRegistrationYear(2015)
                ElseIf UnLocke.IsActivate2014 Then
                    objReg.SetRegistrationYear(2014)
                ElseIf UnLocke.IsActivate2013 Then
                    objReg.SetRegistrationYear(2013)
                ElseIf UnLocke.IsActivate2012 Then
                    objReg.SetRegistrationYear(2012)
                    RegisterMenuItem.Visible = True

                End If
                ' The Register menu stays visible whenever the 2018 activation is not active,
                ' independent of the chain above.
                If UnLocke.IsActivate2018 = False Then

                    RegisterMenuItem.Visible = True

                End If
                Dim strUserList As String = ""
                RegId = UnLocke.Get_RegID
                objReg.SetRegId(RegId)
                Dim _intUser As Integer = UnLocke.GetUserInfo(strUserList)
                objReg.SetNoofUser(UnLocke.NoofUsers)
                objReg.SetUserList(strUserList)
                objReg = Nothing

                ' The licensed user count becomes the shared buffer size.
                AppState.BufferSize = UnLocke.NoofUsers
                ' Both checks run on separate highest-priority threads so the splash sequence
                ' continues while they contact the network.
                thr = New System.Threading.Thread(AddressOf CheckCDKeyThread)
                thr.Priority = Threading.ThreadPriority.Highest
                thr.Start()
                objThread = New System.Threading.Thread(AddressOf Checknetworkavailable)
                objThread.Priority = Threading.ThreadPriority.Highest
                objThread.Start()
            End If
            ' These AppState flags and ids are assigned on both paths, after any registration UI
            ' has run.
            AppState.EnableLogging = UnLocke.IsActivate2012
            AppState.EnableCache = UnLocke.IsActivate2013
            AppState.EnableTracing = UnLocke.IsActivate2018
            AppState.ConfigPath = UnLocke.Get_CDKey
            RegId = UnLocke.Get_RegID
            CDId = UnLocke.Get_CDID
        Catch ex As Exception

            ' Any exception here, including from the licence object, ends the process after
            ' showing the exception text.
            Dim drescr As DialogResult = MessageBox.Show("Application has to close." & vbCrLf & "Reasone: " & ex.ToString & vbCrLf & "Contact service provider for registration.", AppState.DefaultLanguage, MessageBoxButtons.OK, MessageBoxIcon.Error)
            System.Windows.Forms.Application.DoEvents()
            End

        End Try
    End Sub

    ''' <summary>
    ''' Two independent checks run in turn: the last-registration check with CheckCD.txt markers,
    ''' then the CD-key check with CheckCDMU.txt markers. Each marker exists both in the startup
    ''' folder and in My Documents. Offline, a marker in either place shows frm_Duplicate and arms
    ''' ExitTimer. Online, old markers are removed, the service is asked, and a negative answer
    ''' recreates both markers before showing the dialog.
    ''' </summary>
    Private Sub CheckCDKeyThread()
        Dim frmDup As frm_Duplicate
        Try
            If IsInternetAvailable() = False Then
                Dim MyFile As String = Application.StartupPath & "\CheckCD.txt"
                Dim MyFileDir As String = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\CheckCD.txt"
                If (IO.File.Exists(MyFile) Or IO.File.Exists(MyFileDir)) Then
                    ' ExitTimer ends the process on its next tick, so the duplicate dialog stays
                    ' only until then.
                    ExitTimer.Enabled = True
                    frmDup = New frm_Duplicate
                    frmDup.lbl_CDKey.Text = CDId
                    frmDup.lbl_RedID.Text = RegId
                    ' Option 4 is the offline, marker-present case of the first check; options 3,
                    ' 6 and 5 are used for the other outcomes below.
                    frmDup.SendOption(4)

                    Dim drescr As DialogResult = frmDup.ShowDialog()
                    ' Leaves the first check and falls through to the second one.
                    Exit Try
                Else

                    Exit Try
                End If

            End If
            Dim authHead As New CDBlock.AuthHeader
            authHead.UserName = "<service-user>"
            authHead.Password = "<service-password>"
            Dim MyFile1 As String = Application.StartupPath & "\CheckCD.txt"
            ' Markers are deleted before asking the service, so a passing check leaves none
            ' behind; delete failures are ignored.
            If (IO.File.Exists(MyFile1)) Then

                Try
                    IO.File.Delete(Application.StartupPath & "\CheckCD.txt")
                Catch

                End Try
            End If
            Dim MyFileDir2 As String = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\CheckCD.txt"
            If (IO.File.Exists(MyFileDir2)) Then

                Try
                    IO.File.Delete(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\CheckCD.txt")
                Catch

                End Try
            End If
            ' Null ids become empty strings so the service call always receives a string.
            If CDId Is Nothing Then
                CDId = ""
            End If
            If RegId Is Nothing Then
                RegId = ""
            End If

            ObjCDService = New CDBlock.Service1
            ObjCDService.AuthHeaderValue = authHead
            If Not ObjCDService.CheckLastRegistration(CDId, RegId) Then
                Try
                    ' The marker in the startup folder is recreated so a later offline start still
                    ' detects the failure.
                    File.Create(Application.StartupPath & "\CheckCD.txt")
                Catch

                End Try
                Try
                    Dim myFSDir As FileStream = File.Create(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\CheckCD.txt")
                    GC.Collect()
                    Application.DoEvents()
                    Dim dateNumber As DateTime = New DateTime(1980, 12, 11)
                    ' Sets the My Documents marker's last-write time to a fixed past value.
                    File.SetLastWriteTime(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\CheckCD.txt", dateNumber)
                Catch ex As Exception

                End Try
                ExitTimer.Enabled = True
                frmDup = New frm_Duplicate
                frmDup.lbl_CDKey.Text = CDId
                frmDup.lbl_RedID.Text = RegId
                frmDup.SendOption(3)

                Dim drescr As DialogResult = frmDup.ShowDialog()
            End If

        Catch ex As Exception
            ' A failure in the first check is only logged; the second check still runs.
            AppLogger.ShowXMLException("Error while Checking CD Key for Duplicate Installation " & ex.Message.ToString())
        End Try

        Try
            If IsInternetAvailable() = False Then
                Dim MyFile As String = Application.StartupPath & "\CheckCDMU.txt"
                Dim MyFileDir As String = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\CheckCDMU.txt"
                ' Mirrors the first check; offline with no marker, the thread ends without
                ' contacting the service.
                If (IO.File.Exists(MyFile) Or IO.File.Exists(MyFileDir)) Then
                    ExitTimer.Enabled = True
                    frmDup = New frm_Duplicate
                    frmDup.lbl_CDKey.Text = CDId
                    frmDup.lbl_RedID.Text = RegId
                    frmDup.SendOption(6)

                    Dim drescr As DialogResult = frmDup.ShowDialog()
                    Exit Sub
                Else

                    Exit Sub
                End If

            End If
            Dim authHead As New CDBlock.AuthHeader
            authHead.UserName = "<service-user>"
            authHead.Password = "<service-password>"
            Dim MyFile1 As String = Application.StartupPath & "\CheckCDMU.txt"
            Dim MyFileDir1 As String = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\CheckCDMU.txt"
            ' Unlike the first check, both deletions are attempted when either marker exists.
            If (IO.File.Exists(MyFile1) Or IO.File.Exists(MyFileDir1)) Then

                Try
                    IO.File.Delete(Application.StartupPath & "\CheckCDMU.txt")

                Catch

                End Try
                Try
                    IO.File.Delete(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\CheckCDMU.txt")
                Catch

                End Try
            End If
            If CDId Is Nothing Then
                CDId = ""
            End If
            If RegId Is Nothing Then
                RegId = ""

            End If
            ' A CD id that is empty after trimming and removing every "$" skips the service check,
            ' e.g. "$$ " becomes "".
            If CDId.ToString.Trim.Replace("$", "") = "" Then
                Exit Sub

            End If
            ObjCDService = New CDBlock.Service1
            ObjCDService.AuthHeaderValue = authHead
            ' A valid key removes both markers; these deletes are not individually guarded, so an
            ' error lands in the silent outer catch.
            If Not ObjCDService.CheckCDKey(CDId) Then
                Try
                    File.Create(Application.StartupPath & "\CheckCDMU.txt")

                Catch

                End Try
                Try
                    Dim myFSDir As FileStream = File.Create(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\CheckCDMU.txt")
                    GC.Collect()
                    Application.DoEvents()
                    Dim dateNumber As DateTime = New DateTime(1980, 12, 11)
                    File.SetLastWriteTime(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\CheckCDMU.txt", dateNumber)
                Catch ex As Exception

                End Try
                ExitTimer.Enabled = True
                frmDup = New frm_Duplicate
                frmDup.lbl_CDKey.Text = CDId
                frmDup.lbl_RedID.Text = RegId
                frmDup.SendOption(5)

                frmDup.ShowDialog()
            Else
                If IO.File.Exists(Application.StartupPath & "\CheckCDMU.txt") Then
                    IO.File.Delete(Application.StartupPath & "\CheckCDMU.txt")
                End If
                If IO.File.Exists(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\CheckCDMU.txt") Then
                    IO.File.Delete(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\CheckCDMU.txt")
                End If

            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Offline, blocking depends only on the previously cached block list; online, CheckNetwork
    ''' refreshes the list first. A match shows frm_Block after arming ExitTimer.
    ''' </summary>
    Private Sub Checknetworkavailable()

        If IsInternetAvailable() = False Then
            If CheckNoNetwork() Then
                ExitTimer.Enabled = True
                Dim bdfrm As New frm_Block
                bdfrm.lbl_CDID.Text = CDId
                bdfrm.ShowDialog()
            End If
            Exit Sub
        Else
            If CheckNetwork() Then
                ExitTimer.Enabled = True
                Dim bdfrm As New frm_Block
                bdfrm.lbl_CDID.Text = CDId
                Dim Res As DialogResult = bdfrm.ShowDialog()
            End If

        End If

    End Sub

    ''' <summary>
    ''' Returns True when the cached App1stblockdate.xml, read through LicenseManager.DReadXML,
    ''' contains a Data entry equal to the CD id ignoring case and surrounding spaces. A missing
    ''' file gives False; a read or parse error is logged and counts as blocked.
    ''' </summary>
    Private Function CheckNoNetwork() As Boolean
        If IO.File.Exists(Application.StartupPath & "\App1stblockdate.xml") Then

            Dim doc As XmlDataDocument = New XmlDataDocument()
            doc.XmlResolver = Nothing
            ''CheckCDExistence
            Try

                doc.LoadXml(LicenseManager.DReadXML(Application.StartupPath & "\App1stblockdate.xml", "Ch1"))
                Dim nodes As XmlNodeList = doc.SelectNodes("/DATA_PACKET/RECORDSET/Data")
                For Each node As XmlNode In nodes
                    If CDId.Trim.ToUpper = node.InnerText.Trim.ToUpper Then
                        Return True
                    End If

                Next
            Catch ex As Exception
                AppLogger.ShowXMLException("Error while Checking CDKey into Local XML after Block Period " & ex.Message.ToString)
                Return True
            End Try

        End If
        Return False
    End Function

    ''' <summary>
    ''' Offline gives False. Otherwise DowDate refreshes the list, and a result of 30 or more counts
    ''' as blocked. A CD id shorter than 30 characters after trimming is never looked up. Otherwise
    ''' the same list lookup as CheckNoNetwork runs, with errors again meaning blocked.
    ''' </summary>
    Private Function CheckNetwork() As Boolean
        Dim doc As XmlDataDocument = New XmlDataDocument()
        doc.XmlResolver = Nothing
        If IsInternetAvailable() = False Then
            Return False
        End If
        Dim Lastdow As Double = DowDate()
        ' DowDate returns 100 when the download fails, so a failed download always blocks; a
        ' first-try success returns 0 and the lookup continues.
        If Lastdow >= 30 Then
            Return True
        End If
        If CDId.Trim.Length < 30 Then
            Return False
        End If

        Try

            doc.LoadXml(LicenseManager.DReadXML(Application.StartupPath & "\App1stblockdate.xml", "Ch1"))
            Dim nodes As XmlNodeList = doc.SelectNodes("/DATA_PACKET/RECORDSET/Data")
            For Each node As XmlNode In nodes
                ''CheckCDExistence
                If CDId.Trim.ToUpper = node.InnerText.Trim.ToUpper Then
                    Return True
                End If

            Next
        Catch ex As Exception
            AppLogger.ShowXMLException("Error while Checking CDKey into Local XML " & ex.Message.ToString)
            Return True
        End Try
        Return False
    End Function

    ''' <summary>
    ''' Refreshes the block list: recreates the XMLBlockDate folder, downloads the list into it,
    ''' copies it over the local copy and tests that DReadXML output parses. It returns the number
    ''' of failed parse or IO attempts, or 100 at once if the download throws. Each failure at
    ''' attempt 0 to 3 retries, and the fifth failure stops the loop with a return value of 5.
    ''' </summary>
    Private Function DowDate() As Double
        Dim MyWeb As New WebClient
        Dim head As Boolean = False
        Dim attempt As Double = 0
        Do
            Try

                ' Deleting and recreating the folder ensures the existence check below sees only a
                ' fresh download.
                If (IO.Directory.Exists(Application.StartupPath & "\XMLBlockDate")) Then
                    IO.Directory.Delete(Application.StartupPath & "\XMLBlockDate", True)
                End If
                If Not (IO.Directory.Exists(Application.StartupPath & "\XMLBlockDate")) Then

                    Dim diar1 As IO.DirectoryInfo = IO.Directory.CreateDirectory(Application.StartupPath & "\XMLBlockDate")
                End If
                Try
                    MyWeb.DownloadFile(My.Settings.BlockListUrl, Application.StartupPath + "\XMLBlockDate\App1stblockdate.xml")
                    MyWeb = Nothing

                Catch ex As Exception
                    AppLogger.ShowXMLException("Error while downloading App1stblockdate.xml file from server into \XMLBlockDate part " & ex.Message.ToString)
                    Return 100

                End Try

                If (IO.File.Exists(Application.StartupPath & "\XMLBlockDate\App1stblockdate.xml")) Then
                    ' The fresh file replaces the cached copy that CheckNoNetwork and CheckNetwork
                    ' read.
                    IO.File.Copy(Application.StartupPath & "\XMLBlockDate\App1stblockdate.xml", Application.StartupPath + "\App1stblockdate.xml", True)
                Else
                    head = True
                End If
                Dim doc As XmlDocument = New XmlDocument()
                doc.XmlResolver = Nothing
                Try
                    doc.LoadXml(LicenseManager.DReadXML(Application.StartupPath + "\App1stblockdate.xml", "Ch1"))
                    ' A successful parse ends the loop with the current attempt count.
                    head = True
                Catch ex As Exception
                    AppLogger.ShowXMLException("Error while loading App1stblockdate.xml File " & ex.Message.ToString)

                    If attempt <= 3 Then
                        head = False
                    Else
                        head = True
                    End If

                    attempt = attempt + 1
                End Try

            Catch ex As Exception
                AppLogger.ShowXMLException("Error while Checking CD Key for Registration " & ex.Message.ToString)

                If attempt <= 3 Then
                    head = False
                Else
                    head = True
                End If

                attempt = attempt + 1

            End Try
        Loop Until head

        Return attempt
    End Function

    ''' <summary>
    ''' Connectivity is judged only by whether a page from the configured URL can be downloaded into
    ''' a local file. The previous copy is deleted first so a stale file cannot make the result
    ''' True. Any error gives False.
    ''' </summary>
    Public Function IsInternetAvailable() As Boolean
        Try
            Dim MyWeb As New WebClient
            If Not (IO.Directory.Exists(Application.StartupPath & "\temp")) Then

                IO.Directory.CreateDirectory(Application.StartupPath & "\temp")
            End If

            If (IO.File.Exists(Application.StartupPath & "\Yahoo1.htm")) Then

                Try
                    IO.File.Delete(Application.StartupPath & "\Yahoo1.htm")
                Catch ex As Exception

                End Try

            End If

            Try
                MyWeb.DownloadFile(My.Settings.InternetCheckUrl, Application.StartupPath & "\Yahoo1.htm")
                MyWeb = Nothing
            Catch ex As Exception

            End Try
            GC.Collect()
            If (IO.File.Exists(Application.StartupPath & "\Yahoo1.htm")) Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Pings the Server system.
    ''' </summary>
    Public Function PingServerSystem() As Boolean
        ' True only when the echo reply status is Success; a failed send or any exception gives
        ' False.
        Dim objPing As System.Net.NetworkInformation.Ping = New System.Net.NetworkInformation.Ping()
        Try

            Dim reply As System.Net.NetworkInformation.PingReply = objPing.Send("google.com")
            If (reply.Status = System.Net.NetworkInformation.IPStatus.Success) Then
                Return True
            End If
            Return False
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Other code enables this timer just before showing a blocking modal dialog, so the process
    ''' terminates on the next tick.
    ''' </summary>
    Private Sub tmr_Exit_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitTimer.Tick
        End
    End Sub

#Region "Tools use en/decrypt"

    ''' <summary>
    ''' The MD5 digest of the ASCII password is 16 bytes, a valid TripleDES key length.
    ''' </summary>
    Private Shared Function md5Key(ByVal strPassword As String) As Byte()
        Return hashmd5.ComputeHash(System.Text.Encoding.ASCII.GetBytes(strPassword))
    End Function

    ''' <summary>
    ''' Encrypts the ASCII bytes in ECB mode and returns Base64; Decrypt reverses it with the same
    ''' password.
    ''' </summary>
    Private Shared Function Encrypt(ByVal strData As String, ByVal strPassword As String) As String
        key.Key = md5Key(strPassword)
        key.Mode = CipherMode.ECB
        Dim buff As Byte() = System.Text.Encoding.ASCII.GetBytes(strData)
        Return Convert.ToBase64String(key.CreateEncryptor().TransformFinalBlock(buff, 0, buff.Length))
    End Function

    Private Shared Function Decrypt(ByVal strData As String, ByVal strPassword As String) As String
        Try
            key.Key = md5Key(strPassword)
            key.Mode = CipherMode.ECB
            Dim buff As Byte() = Convert.FromBase64String(strData)
            Return System.Text.Encoding.ASCII.GetString(key.CreateDecryptor().TransformFinalBlock(buff, 0, buff.Length))
        Catch
            ' Bad Base64 or a wrong key yields an empty string, which Val in the caller turns into
            ' 0.
            Return ""
        End Try
    End Function
#End Region

    ''' <summary>
    ''' Offline, it increments the stored usage counter and blocks once the counter reaches
    ''' RegLimit. Online, it asks the service for the licence period of the encrypted CD id. The
    ''' decrypted number selects a case: 60 shows the duplicate dialog, an expired five-year span
    ''' flags AdminEx markers, 5001 falls back to the offline counting, and other values clear the
    ''' markers and reset the counter.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles RegistrationWorker.DoWork
        Dim regInfo As New Brasatia.Web.WebUtil23AC.ClsMain(AppState.IsInitialized)
        regInfo.GetActKeyMultiUser()
        Dim _regId As String = regInfo.Get_RegID
        Dim _cdId As String = regInfo.Get_CDID
        Try

            If IsInternetAvailable() = False Then
' Jump target used when the service answers 5001, so that answer is counted like an offline start.
OfflineCheck:
                AppLogger.SaveMsgLog("Started to update registration information")
                Dim dt As System.Data.DataSet
                Dim UsersCount As Integer
                Dim serverusagescount As Double
                Dim dtCompanyMaster As New CompanyMaster
                dt = dtCompanyMaster.GetRegistrationInformation
                If dt IsNot Nothing Then
                    If dt.Tables("RegistrationInformation") IsNot Nothing Then
                        If dt.Tables("RegistrationInformation").Rows.Count > 0 Then
                            ' The cell value passes through AppLogger.SaveMsgLog, and its return
                            ' is converted to the user count.
                            UsersCount = CInt(AppLogger.SaveMsgLog(dt.Tables("RegistrationInformation").Rows(0).Item("UsersCount"), "UsersCount"))
                            'here we get no of user
                            serverusagescount = CDbl(AppLogger.SaveMsgLog(dt.Tables("RegistrationInformation").Rows(0).Item("UsageCount"), "serverusagescount"))
                            'here we get old updatecount
                        End If
                    Else
                        ' A missing RegistrationInformation table means no licence data has been
                        ' saved yet, so the user is told to go online and the process ends.
                        Dim dg3 As DialogResult = MessageBox.Show("Software license has to verify through a connection to the license authentication system." & vbCrLf & "Please connect with internet at least one times and then start software.", AppState.DefaultLanguage, MessageBoxButtons.OK, MessageBoxIcon.Error)

                        End
                    End If
                End If
                ' Each offline run adds one, e.g. a stored 499 becomes 500, which reaches RegLimit
                ' and triggers the dialog below.
                serverusagescount += 1
                AppLogger.SaveMsgLog("Server newCount Value is add:" & serverusagescount.ToString)
                dtCompanyMaster = New CompanyMaster
                Dim str As String = ""
                If UsersCount > 1 Then

                    ' The update statement is built by string concatenation; when more than one
                    ' user is licensed it also writes the user count into a second column.
                    str = "Update RegistrationInformation set UsersCount='" & serverusagescount & "',UsageCount=" & UsersCount
                Else
                    str = "Update RegistrationInformation set UsersCount='" & serverusagescount & "'"
                End If

                Dim res As Boolean = dtCompanyMaster.InsertRegistrationInfo(str)
                dtCompanyMaster = Nothing
                If serverusagescount >= RegLimit Then
                    ExitTimer.Enabled = True
                    Dim netfrm As New frm_RegNetAvailable
                    netfrm.lbl_CDKey.Text = _cdId
                    netfrm.lbl_RedID.Text = _regId

                    Dim drDateRem As DialogResult = netfrm.ShowDialog()
                    Exit Sub
                End If

            Else
                AppLogger.SaveMsgLog("wwwStarted to update registration information")

                Dim dotw As Double

                Dim ChkCDkey As New CDBlock.AuthHeader
                ChkCDkey.UserName = "<service-user>"
                ChkCDkey.Password = "<service-password>"
                Dim CheckCDSer As New CDBlock.Service1
                CheckCDSer.AuthHeaderValue = ChkCDkey
                Dim clm As ApplicationRegistration_DALC
                Dim date1 As Date
                ' The CD id is encrypted before sending and the reply decrypted; Val keeps the
                ' leading number, and an undecryptable reply becomes 0.
                Dim _CheckLicPeriodNDays As String = CheckCDSer.CheckLicPeriod(Encrypt(_cdId, "<license-key>"))
                dotw = Val(Decrypt(_CheckLicPeriodNDays, "<license-key>"))

                clm = New ApplicationRegistration_DALC

                clm.SetRegistrationDate(dotw)

                ' The server's date number becomes LastStamp, and the licence period value becomes
                ' FirstStamp.
                AppState.LastStamp = CLng(CheckCDSer.GetSrvDate)

                clm.SetSrvCurrentDate(AppState.LastStamp)

                AppState.FirstStamp = CType(dotw, Long)

                ' The licence start plus five years is compared with the server date in the ElseIf
                ' below.
                date1 = UtilHelper.NumberToDate(AppState.FirstStamp)
                date1 = date1.AddYears(5)

                ' A value of 0 or 1, including an undecryptable reply, exposes the Register menu.
                If dotw <= 1 Then

                    RegisterMenuItem.Visible = True

                End If
                AppLogger.SaveMsgLog("Renew Date Value baad check " & dotw.ToString)

                ' 60 creates any missing CheckCDMU.txt markers and shows the duplicate dialog with
                ' option 2 before the exit timer fires.
                If dotw = 60 Then

                    Try
                        If IO.File.Exists(Application.StartupPath & "\CheckCDMU.txt") = False Then
                            Try

                                Dim myFS As FileStream = File.Create(Application.StartupPath & "\CheckCDMU.txt")

                            Catch

                            End Try

                        End If
                        If IO.File.Exists(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\CheckCDMU.txt") = False Then
                            Try

                                Dim myFS As FileStream = File.Create(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\CheckCDMU.txt")

                            Catch

                            End Try

                        End If

                    Catch

                    End Try
                    ExitTimer.Enabled = True
                    Dim frmDup As New frm_Duplicate
                    frmDup.lbl_CDKey.Text = _cdId
                    frmDup.lbl_RedID.Text = _regId
                    frmDup.SendOption(2)

                    frmDup.ShowDialog()

                ElseIf UtilHelper.DateToNumber(date1) < AppState.LastStamp Then

                    ' Reached when start plus five years falls before the server date; AdminEx.txt
                    ' markers are created in both places and the Register menu is shown.
                    Try
                        If IO.File.Exists(Application.StartupPath & "\AdminEx.txt") = False Then
                            Try

                                Dim myFS As FileStream = File.Create(Application.StartupPath & "\AdminEx.txt")

                            Catch

                            End Try

                        End If
                        If IO.File.Exists(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\AdminEx.txt") = False Then
                            Try

                                File.Create(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\AdminEx.txt")

                            Catch

                            End Try
                        End If
                    Catch

                    End Try
                    RegisterMenuItem.Visible = True

                ElseIf dotw = 5001 Then
                    ' Jumps back into the offline branch to increment the usage counter.
                    GoTo OfflineCheck
                Else
                    ' Normal case: AdminEx.txt markers are removed and the usage counter is reset
                    ' below.
                    If IO.File.Exists(Application.StartupPath & "\AdminEx.txt") Then
                        Try

                            IO.File.Delete(Application.StartupPath & "\AdminEx.txt")

                        Catch

                        End Try
                    End If
                    If IO.File.Exists(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\AdminEx.txt") Then
                        Try

                            IO.File.Delete(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\AdminEx.txt")

                        Catch

                        End Try
                    End If

                    Dim dt As System.Data.DataSet
                    Dim UsersCount As Integer
                    Dim str As String
                    Dim dtCompanyMaster As New CompanyMaster
                    dt = dtCompanyMaster.GetRegistrationInformation
                    If dt IsNot Nothing Then
                        If dt.Tables("RegistrationInformation") IsNot Nothing Then
                            If dt.Tables("RegistrationInformation").Rows.Count > 0 Then

                                ' The cell passes through AppLogger.LogValue, Val and CInt, so a
                                ' non-numeric value becomes 0.
                                UsersCount = CInt(Val(AppLogger.LogValue(dt.Tables("RegistrationInformation").Rows(0).Item("UsersCount"))))
                            End If

                        Else
                            MessageBox.Show("Software license has to verify through a connection to the license authentication system." & vbCrLf & "Please connect with internet at least one times and then start software.", AppState.DefaultLanguage, MessageBoxButtons.OK, MessageBoxIcon.Error)

                            End

                        End If
                    End If
                    dtCompanyMaster = New CompanyMaster
                    str = ""
                    ' With more than one user the counter is set from the user count column,
                    ' otherwise to zero.
                    If UsersCount > 1 Then
                        str = "Update RegistrationInformation set UsageCount=UsersCount"
                    Else
                        str = "Update RegistrationInformation set UsageCount='0'"
                    End If

                    Dim res As Boolean = dtCompanyMaster.InsertRegistrationInfo(str)
                    dtCompanyMaster = Nothing

                    flgCloseNotification = False
                End If
            End If

        Catch ex As Exception
            AppLogger.SaveMsgLog("Error Checking Registration " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Re-arms RegistrationTimer with a 20000 ms interval only when flgCloseNotification is set.
    ''' </summary>
    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles RegistrationWorker.RunWorkerCompleted

        If flgCloseNotification Then
            RegistrationTimer.Interval = 20000
            RegistrationTimer.Enabled = True

        End If
    End Sub

    ''' <summary>
    ''' Disables itself before starting the worker, so a new run can begin only after
    ''' RunWorkerCompleted re-arms the timer.
    ''' </summary>
    Private Sub tmr_netAvailable_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RegistrationTimer.Tick
        AppLogger.SaveMsgLog("Internet not available now.")
        RegistrationTimer.Enabled = False
        flgCloseNotification = False
        Me.RegistrationWorker.RunWorkerAsync()
    End Sub

    ''' <summary>
    ''' Sets the opacity from i/1000, starting at 500/1000 = 0.5, then calls Hide until the form
    ''' reports itself invisible.
    ''' </summary>
    Private Sub tmr_Hide_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HideTimer.Tick
        HideTimer.Enabled = False
        Dim i As Integer
        i = 500

        Do
            Me.Opacity = i / 1000

            System.Windows.Forms.Application.DoEvents()
            System.Threading.Thread.Sleep(1000)
            System.Windows.Forms.Application.DoEvents()
            i = i + 50
        Loop Until i < 50000

        Do
            Me.Hide()

        Loop Until Me.Visible = False

    End Sub

    ''' <summary>
    ''' Disables itself so only one live-update run is active; the worker's completion handler
    ''' re-enables it.
    ''' </summary>
    Private Sub tmr_update_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UpdateTimer.Tick
        UpdateTimer.Enabled = False
        LiveUpdateWorker.RunWorkerAsync()

    End Sub

    ''' <summary>
    ''' Downloads the server's update description, then compares it with the local one.
    ''' </summary>
    Private Sub BackgroundWorker2_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles LiveUpdateWorker.DoWork
        DownloadUpdateXml()
        Dim object1 As Boolean = AutoUpdateFile()
    End Sub

#Region "Autoupdate"

    ''' <summary>
    ''' The download goes into a hidden softwareweb folder; any failure is ignored and leaves the
    ''' previous file in place.
    ''' </summary>
    Private Sub DownloadUpdateXml()
        Try
            Dim strSaveAs As String
            Dim strUrl As String = ""
            strSaveAs = ""
            strUrl = My.Settings.UpdateXmlUrl
            Try
                If Not IO.Directory.Exists(Application.StartupPath + "\softwareweb") Then
                    IO.Directory.CreateDirectory(Application.StartupPath + "\softwareweb")
                    IO.File.SetAttributes(Application.StartupPath + "\softwareweb", FileAttributes.Hidden)
                End If
            Catch ex As Exception

            End Try
            strSaveAs = Application.StartupPath + "\softwareweb\update.xml"
            dwnClient = New System.Net.WebClient
            dwnClient.DownloadFile(strUrl, strSaveAs)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Compares BuildNo and RevisionNumber from the downloaded update.xml with the local
    ''' update.xml, using the first element of each name. If the server build is higher, or the
    ''' builds match and the server revision is higher, it runs myUpdate.exe and waits. It returns
    ''' False on every path, including when either file fails to load.
    ''' </summary>
    Private Function AutoUpdateFile() As Boolean
        Dim Doc1 As XmlDocument
        Dim Doc As XmlDocument
        Dim fnodes As XmlNodeList
        Dim nodes As XmlNodeList
        Dim strLocalXML As String = Application.StartupPath & "\update.xml"
        Dim valueNoxml As Integer
        Dim valueNoServer As Integer
        Dim strSrvXML As String = Application.StartupPath & "\softwareweb\update.xml"
        Doc = New XmlDocument()
        Doc.XmlResolver = Nothing
        Doc1 = New XmlDocument()
        Doc1.XmlResolver = Nothing
        Dim valueRevisionXML As Integer
        Dim valueRevisionServer As Integer

        Try
            Doc.Load(strSrvXML)
        Catch ex As Exception
            Return False
        End Try

        Try
            Doc1.Load(strLocalXML) 'read the xml file in document.
        Catch ex As Exception
            Return False
        End Try

        nodes = Doc.GetElementsByTagName("BuildNo")
        valueNoServer = Integer.Parse(nodes(0).InnerText)
        nodes = Doc.GetElementsByTagName("RevisionNumber")
        valueRevisionServer = Integer.Parse(nodes(0).InnerText)

        fnodes = Doc1.GetElementsByTagName("BuildNo")
        valueNoxml = Integer.Parse(fnodes(0).InnerText)

        fnodes = Doc1.GetElementsByTagName("RevisionNumber")
        valueRevisionXML = Integer.Parse(fnodes(0).InnerText)

        ' E.g. local build 12 revision 3 against server 12 revision 4 launches the updater, while
        ' local 13 against server 12 does not.
        If valueNoxml < valueNoServer Or (valueNoxml = valueNoServer And valueRevisionXML < valueRevisionServer) Then
            Try
                Dim MyObj As New System.Diagnostics.Process
                MyObj = New System.Diagnostics.Process
                MyObj.StartInfo.FileName = Application.StartupPath & "\myUpdate.exe"
                MyObj.StartInfo.WindowStyle = ProcessWindowStyle.Normal

                MyObj.Start()
                ' Waiting blocks only the worker thread, so the update timer stays off until the
                ' updater exits.
                MyObj.WaitForExit()

            Catch ex As Exception

            End Try
        End If
        Return False
    End Function
#End Region

    ''' <summary>
    ''' Opens the customer list with its associated program, or shows a message when the file is
    ''' absent.
    ''' </summary>
    Private Sub RemoteSupportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoteSupportMenuItem.Click
        If IO.File.Exists(Application.StartupPath + "\CustomerList.txt") Then
            Process.Start(Application.StartupPath + "\CustomerList.txt")
        Else
            Dim drescr As DialogResult = MessageBox.Show("No client registered yet." & vbCrLf & "Contact service provider for registration.", AppState.DefaultLanguage, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub

    ''' <summary>
    ''' Runs the backup program and waits up to 60000 ms, removes the tray icon and the HTTP channel
    ''' on the listener port, then closes or kills any remaining DataBackUP processes before End.
    ''' Each step's errors are ignored so shutdown always reaches End.
    ''' </summary>
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitMenuItem.Click
        Try
            Dim tempBacPrg As Integer = Shell(Application.StartupPath & "\DataBackUP.exe", AppWinStyle.NormalFocus, True, 60000)
        Catch ex As Exception

        End Try
        Try
            TrayIcon.Dispose()
            System.Runtime.Remoting.Channels.ChannelServices.UnregisterChannel(New System.Runtime.Remoting.Channels.Http.HttpChannel(intPortNo))
        Catch ex As Exception

        End Try
        Try

            Dim proceArry() As System.Diagnostics.Process = System.Diagnostics.Process.GetProcessesByName("DataBackUP")
            For Each Proce As System.Diagnostics.Process In proceArry
                ' Asks each process to close, then kills it if it has not already exited;
                ' HasExited is checked right away, without waiting.
                Dim closed As Boolean = Proce.CloseMainWindow()
                If Not Proce.HasExited Then
                    Proce.Kill()
                End If
            Next
        Catch ex As Exception

        End Try
        End
    End Sub

    Private Sub Form1_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

    End Sub

    Private Sub AboutUsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutUsMenuItem.Click

        ' Shown modally; the tray menu is unavailable until it closes.
        Dim frmabout As New frm_About
        Dim dr As DialogResult = frmabout.ShowDialog

    End Sub

    Private Sub ClientListToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClientListMenuItem.Click
        ' Opened modeless, so several instances can be open at once.
        Dim Frmrem As New frm_Server
        Frmrem.SendOption()
        Frmrem.Show()
    End Sub

    Private Sub BackupDataToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BackupDataMenuItem.Click
        Dim FrmBac As New frm_Backuprestore
        FrmBac.SendOption()
        FrmBac.Show()
    End Sub

    Private Sub RestoreDataToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RestoreDataMenuItem.Click

        Dim FrmRes As New frm_restoredataBase
        FrmRes.SendOption()
        FrmRes.Show()

    End Sub

    Private Sub RegisterToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RegisterMenuItem.Click

        ' Opens the licence object's registration UI from the menu that the registration checks
        ' make visible.
        Dim uuu As New Brasatia.Web.WebUtil23AC.ClsMain(AppState.IsInitialized)

        uuu.ShowRegisterMultiUserMnu()
        uuu = Nothing

    End Sub

    Private Sub BackupCertificateToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BackupCertificateMenuItem.Click

        ' The admin password form is kept in AppState and configured through SendOption before it
        ' is shown modally.
        AppState.AdminPasswordForm = New frm_AdminPwd
        AppState.AdminPasswordForm.SendOption(0, 0, "ADM001")
        Dim dr As DialogResult = AppState.AdminPasswordForm.ShowDialog()

    End Sub

    Private Sub RestoreCertificateToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RestoreCertificateMenuItem.Click
        ' Keeps at most one live backup form: a new one is created when none exists or the last
        ' was disposed, otherwise the open one gets focus.
        If AppState.DatabaseBackupForm Is Nothing Then
            AppState.DatabaseBackupForm = New frm_DBBackup
            AppState.DatabaseBackupForm.Sendoption()
            AppState.DatabaseBackupForm.Show()
        ElseIf AppState.DatabaseBackupForm.IsDisposed Then
            AppState.DatabaseBackupForm = New frm_DBBackup
            AppState.DatabaseBackupForm.Sendoption()
            AppState.DatabaseBackupForm.Show()
        Else
            Dim brt As Boolean = AppState.DatabaseBackupForm.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Handles the live-update worker's completion, re-enabling UpdateTimer for the next update
    ''' round.
    ''' </summary>
    Private Sub RestoreBackup_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles LiveUpdateWorker.RunWorkerCompleted
        UpdateTimer.Enabled = True
    End Sub

End Class
