' Runs the application's startup sequence behind a splash screen, then hands over to the login
' form and the main window. After Load, tmr_Start starts WorkbegingSilver on the UI thread. That
' method prepares lookup data and the local database, reads licence and registration state into
' shared gg_ globals, synchronises and updates the database, and makes sure a company record
' exists. CheckRegExpiration has to fill gg_CDKey and gg_RegID before the CheckCDKey and
' CheckRgdyear threads start, because both read those values. The year check then runs through
' tmr_Fyear and a BackgroundWorker. The splash form is hidden rather than closed, and it stays
' alive until the main window closes.
Imports W23ACBLL
Imports W23ACEntity
Imports System.Text
Imports System.Security.Cryptography
Imports System.IO
Imports System.Net
Imports NORROTIA.CDBlock

Public Class frm_Splash
    ''' <summary>
    ''' Web service client used by CheckCDKey; each of its two checks creates a new instance here.
    ''' </summary>
    Dim wscdval As CDBlock.Service1
    ''' <summary>
    ''' Thread for CheckCDKey, started in WorkbegingSilver and never joined, so dialogs it opens can
    ''' appear while startup carries on.
    ''' </summary>
    Dim tdr As Threading.Thread
    ''' <summary>
    ''' Thread for CheckRgdyear, started alongside tdr and likewise never joined.
    ''' </summary>
    Dim tdr_fyear As Threading.Thread
    ''' <summary>
    ''' Path built once in the constructor and turned into the form's Region to give it rounded
    ''' corners.
    ''' </summary>
    Dim _formShape As Drawing2D.GraphicsPath
    ''' <summary>
    ''' Created on the single tmr_Fyear tick; its DoWork handler passes CheckRegYear to the UI
    ''' thread.
    ''' </summary>
    Friend WithEvents bkg_RegYear As System.ComponentModel.BackgroundWorker
    ''' <summary>
    ''' Shared by EncryptTDES and DecryptTDES; each call sets Key and Mode first, so no call depends
    ''' on settings left by an earlier one.
    ''' </summary>
    Private Shared TripleDes As New TripleDESCryptoServiceProvider
    ''' <summary>
    ''' Hashes the text key into the 16 bytes given to TripleDes.Key.
    ''' </summary>
    Private Shared HashMD5 As New MD5CryptoServiceProvider
    Sub New()

        ' This call is required by the designer.
        InitializeComponent()
        ' The shape is 26 px narrower and 20 px shorter than the designer size, with a corner
        ' radius of 10. For a 500x300 form the call is (474, 280, 10), so the straight right and
        ' bottom edges sit at x=476 and y=282.
        _formShape = DrawRoundedRectange(Width - 26, Height - 20, 10)
        Me.Region = New Region(_formShape)
        Me.Refresh()
        ' Lets the new region repaint before Load runs.
        Application.DoEvents()
        ' Add any initialization after the InitializeComponent() call.

    End Sub

#Region "  Creating rounded corners for winform  "
    Private Function DrawRoundedRectange(ByVal Width As Integer, ByVal Height As Integer, ByVal iCornerRadius As Integer) As Drawing2D.GraphicsPath
        ' Shifting left by one doubles the radius, so the arc's bounding box equals its diameter:
        ' a radius of 10 gives 20x20 boxes.
        Dim Angle As Integer = iCornerRadius << 1
        Dim _formShape As New Drawing2D.GraphicsPath
        _formShape.StartFigure()
        ' The arcs go clockwise from the top-left corner, starting at 180 degrees and sweeping 90
        ' each. Within one open figure, GraphicsPath joins each segment to the next, so the small
        ' offsets between arc boxes (starting at 2) and edges (at 1 and at Width+2/Height+2)
        ' become short connecting segments.
        _formShape.AddArc(New Rectangle(2, 2, Angle, Angle), 180, 90)
        _formShape.AddLine(iCornerRadius, 1, Width - iCornerRadius, 1)
        _formShape.AddArc(New Rectangle(Width - Angle, 2, Angle, Angle), -90, 90)
        _formShape.AddLine(Width + 2, iCornerRadius, Width + 2, Height - iCornerRadius)
        _formShape.AddArc(New Rectangle(Width - Angle, Height - Angle, Angle, Angle), 0, 90)
        _formShape.AddLine(Width - iCornerRadius, Height + 2, iCornerRadius, Height + 2)
        _formShape.AddArc(New Rectangle(2, Height - Angle, Angle, Angle), 90, 90)
        _formShape.AddLine(1, Height - iCornerRadius, 1, iCornerRadius)
        ' Closing the figure joins the left edge back to the first arc, which makes the region a
        ' single closed shape.
        _formShape.CloseFigure()
        Return _formShape

    End Function

#End Region

    ''' <summary>
    ''' Reads activation state through ClsMain and copies the key, registration ID, combo flag and
    ''' per-year activation flags into the globals. In release builds a failed settings check hides
    ''' the splash and shows the registration UI. After that, the app either switches to demo mode
    ''' or ends the process if it is still unregistered. Any exception shows the full exception text
    ''' and ends the process.
    ''' </summary>
    Private Sub CheckRegExpiration()
        Try
            Dim clscr As New Brasatia.Web.WebUtil23AC.ClsMain
            If clscr.CheckSettings(clscr.GetActKey()) = False Then
#If DEBUG Then
#Else
                ' The second Hide only runs if the window is still visible after the first.
                ' DoEvents then lets the window disappear before the modal registration UI opens.
                ' The same pattern appears before every dialog in this form.
                Me.Hide()
                If Me.Visible Then
                    Me.Hide()
                End If
                Application.DoEvents()

                clscr.ShowRegister()
                Me.Show()
                If Not Me.Visible Then Me.Show()
                Application.DoEvents()

                ' Demo mode sets gg_AppDemo and returns before any key or year globals are filled;
                ' WorkbegingSilver then skips both key-check threads.
                If clscr.ChkIfDemo = True Then
                    gg_AppDemo = True
                    Exit Sub
                Else
                    If clscr.GetIsRegister = False Then
                        ' After the message, End stops the process at once, without any form
                        ' closing events.
                        MessageBox.Show("User is not register, application can not running.", M_APP_NAME, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Application.DoEvents()
                        End
                    End If
                End If

#End If

            End If

            Dim _actKey As String = clscr.GetActKey()
            ' gg_CDKeyOld comes from Get_CDKey, while gg_CDKey and gg_CDKeyNew both come from
            ' Get_CDID.
            gg_CDKeyOld = clscr.Get_CDKey
            gg_CDKey = clscr.Get_CDID
            gg_CDKeyNew = clscr.Get_CDID

            ' Must follow the gg_CDKey assignment, because CheckRegDate encrypts gg_CDKey and
            ' sends it to the web service.
            CheckRegDate()

            gg_IsCombo = clscr.IsCombo

            ' Here the year flags come straight from ClsMain; in the gg_IsDemo branch of
            ' WorkbegingSilver they are derived from the registration year instead.
            gg_Is2012 = clscr.IsActivate2012
            gg_Is2013 = clscr.IsActivate2013
            gg_Is2014 = clscr.IsActivate2014
            gg_Is2015 = clscr.IsActivate2015
            gg_Is2016 = clscr.IsActivate2016
            gg_Is2017 = clscr.IsActivate2017
            gg_Is2018 = clscr.IsActivate2018
            gg_Is2019 = clscr.IsActivate2019
            gg_RegID = clscr.Get_RegID
        Catch ex As Exception
            ' ex.ToString includes the exception type and stack trace, not just the message.
            Dim dres As DialogResult = MessageBox.Show("Application can not initialize, " + ex.ToString + vbNewLine + " Please report to developer.", "Initialize Error", MessageBoxButtons.OK, MessageBoxIcon.Stop)
            Application.DoEvents()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Sets gg_RgdDate, only in release builds and only when gg_IsDemo is False. Without the
    ''' connection file, it reads the locally stored date, first warning and opening the year
    ''' registration if CenDataSP.xml is present. With the connection file, it asks the web service,
    ''' saves the answer locally and uses it. If the service yields nothing it falls back to the
    ''' stored date. All exceptions are swallowed.
    ''' </summary>
    Private Sub CheckRegDate()
        Try
            If gg_IsDemo = False Then
#If DEBUG Then
#Else
                If GENRSA_SingleDB.IsConFileExist = False Then
                    GENRSA_SingleDB.WriteToELG("File : CenDataSP.xml and SiteConfig.xml")
                    Dim clslcv As Brasatia.Web.WebUtil23AC.ClsMain
                    ' A CenDataSP.xml in either the startup folder or the Programs subfolder
                    ' triggers the warning.
                    If System.IO.File.Exists(Application.StartupPath & "\CenDataSP.xml") Or System.IO.File.Exists(Environment.GetFolderPath(Environment.SpecialFolder.Programs) & "\Brasatia\CenDataSP.xml") Then
                        MessageBox.Show("Please set correct value in SiteConfig.xml file.", M_APP_NAME, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Me.Hide()
                        If Me.Visible Then
                            Me.Hide()
                        End If
                        Application.DoEvents()
                        Dim clscr As New Brasatia.Web.WebUtil23AC.ClsMain
                        clscr.ShowRegisterYear()
                        Me.Show()
                        If Not Me.Visible Then Me.Show()
                        Application.DoEvents()
                    End If

                    clslcv = New Brasatia.Web.WebUtil23AC.ClsMain
                    gg_RgdDate = clslcv.GetRgdDate(Application.StartupPath)
                    clslcv = Nothing
                Else

                    GENRSA_SingleDB.WriteToELG("Service side")

                    Dim authHeader As New CDBlock.AuthHeader
                    authHeader.UserName = UWebConst.UC_USER
                    authHeader.Password = UWebConst.UC_PASS

                    Dim wsgnrrgdate As New Service1
                    Dim strProxy As String = ""
                    Dim strProxyPort As Integer = 0
                    Dim strProxyDomain As String = ""
                    Dim strProxyUser As String = ""
                    Dim strProxyPass As String = ""

                    GENRSA_SingleDB.GetProxySetting(Application.StartupPath, strProxy, strProxyPort, strProxyDomain, strProxyUser, strProxyPass)
                    If strProxy.Length > 0 And strProxyPort > 0 Then

                        Dim wpg As New WebProxy("http://" & strProxy & ":" & strProxyPort)

                        ' Explicit credentials are used only when both user and password are
                        ' non-empty; otherwise the process's default credentials go to the proxy.
                        If strProxyUser <> "" And strProxyPass <> "" Then
                            Dim wnc As New NetworkCredential(strProxyUser, strProxyPass)
                            wpg.Credentials = wnc
                        Else
                            wpg.Credentials = CredentialCache.DefaultCredentials
                        End If

                        wsgnrrgdate.Proxy = wpg
                    End If

                    wsgnrrgdate.AuthHeaderValue = authHeader

                    Dim vRgdDate As Double
                    Try

                        'Consider as CDKey
                        Dim xdtRgd As String = wsgnrrgdate.CheckLicPeriod(EncryptTDES(gg_CDKey, UC_CCCD))
                        vRgdDate = Val(DecryptTDES(xdtRgd, UC_CCCD))

                        GENRSA_SingleDB.WriteToELG("Expiration Date : " + vRgdDate.ToString)
                        gg_RgdDate = vRgdDate
                        ' The server's current date is kept in gg_SrvCurrDate next to the expiry
                        ' value.
                        gg_SrvCurrDate = wsgnrrgdate.GetSrvDate
                        GENRSA_SingleDB.WriteToELG("Current Date : " + gg_SrvCurrDate.ToString)

                        Dim clslcv As New Brasatia.Web.WebUtil23AC.ClsMain
                        ' The value is written to the startup folder; the Boolean result is not
                        ' checked.
                        Dim RtnSaveRgd As Boolean = clslcv.SaveRgdDate(Application.StartupPath, gg_RgdDate)
                        clslcv = Nothing

                    Catch ex As Exception

                    Finally
                        ' Finally runs whether the call succeeded or threw. vRgdDate is still 0
                        ' when the service failed or returned non-numeric text, so the locally
                        ' stored date is used instead.
                        If vRgdDate = 0 Then
                            Dim clslcv As New Brasatia.Web.WebUtil23AC.ClsMain
                            gg_RgdDate = clslcv.GetRgdDate(Application.StartupPath)
                            clslcv = Nothing
                        End If
                    End Try
                End If
#End If
            End If
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Text is encoded as ASCII, so characters outside ASCII become '?' before hashing. The 16-byte
    ''' digest is a valid two-key TripleDES key.
    ''' </summary>
    Private Shared Function md5(ByVal str As String) As Byte()

        Return HashMD5.ComputeHash(System.Text.Encoding.ASCII.GetBytes(str))

    End Function

    ''' <summary>
    ''' Uses ECB with the provider's default PKCS7 padding, then Base64. A 5-character input pads to
    ''' one 8-byte block, giving 12 Base64 characters. An 8-character input gains a full padding
    ''' block, giving 16 bytes and 24 characters.
    ''' </summary>
    Private Shared Function EncryptTDES(ByVal str As String, ByVal key As String) As String

        TripleDes.Key = md5(key)
        TripleDes.Mode = CipherMode.ECB

        ' Convert the input string to a byte[].
        Dim inputByteArray As Byte() = System.Text.Encoding.ASCII.GetBytes(str)

        Return Convert.ToBase64String(TripleDes.CreateEncryptor().TransformFinalBlock(inputByteArray, 0, inputByteArray.Length))

    End Function

    ''' <summary>
    ''' Any failure, such as invalid Base64, a wrong key or bad padding, returns "" instead of
    ''' throwing; CheckRegDate relies on this to arrive at 0.
    ''' </summary>
    Private Shared Function DecryptTDES(ByVal str As String, ByVal key As String) As String
        Try

            TripleDes.Key = md5(key)
            TripleDes.Mode = CipherMode.ECB

            ' Convert the input string to a byte[].
            Dim str3DES As Byte() = System.Convert.FromBase64String(str)

            Return System.Text.Encoding.ASCII.GetString(TripleDes.CreateDecryptor().TransformFinalBlock(str3DES, 0, str3DES.Length))

        Catch ex As Exception

            Return ""
        End Try

    End Function

    ''' <summary>
    ''' Keeps only the last four characters for logging: "ABCD-1234" (9 characters) becomes
    ''' "*****1234". Nothing, or a key of four characters or fewer, becomes "****", so short keys
    ''' are never shown.
    ''' </summary>
    Private Shared Function MaskKey(ByVal key As String) As String
        If key Is Nothing OrElse key.Length <= 4 Then
            Return "****"
        End If
        Return New String("*"c, key.Length - 4) & key.Substring(key.Length - 4)
    End Function

    ''' <summary>
    ''' Sets the version label, for example "Version 3.1" from major 3 and minor 1, and refreshes
    ''' the shortcut files. It then enables tmr_Start, so the long startup work begins after Load
    ''' returns and the splash is on screen.
    ''' </summary>
    Private Sub frm_Splash_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Application.EnableVisualStyles()
        Me.Refresh()
        Application.DoEvents()
        Label6.Text = "Version " + M_APP_VERSION.ToString + "." + M_APP_VERSION_MINOR.ToString

        ' DeleteShortCut reads gg_IsCombo, which this form assigns only later, in
        ' CheckRegExpiration or the demo branch of WorkbegingSilver.
        DeleteShortCut()

        System.Threading.Thread.Sleep(200)
        Application.DoEvents()
        tmr_Start.Enabled = True

    End Sub


    ''' <summary>
    ''' If no company record exists, hides the splash and opens the company master form modally with
    ''' SendOption(0, True), then shows the splash again. clsCPM is disposed in both cases.
    ''' </summary>
    Private Sub CheckCDExst()
        Dim clsCPM As New W23ACBLL.CompanyMaster
        If clsCPM.CheckCompanyExist() = False Then
            Me.Hide()
            If Me.Visible Then
                Me.Hide()
            End If
            Application.DoEvents()

            Dim frm As New Frm_CompanyMas
            frm.SendOption(0, True)
            Dim dres As DialogResult = frm.ShowDialog()
            frm = Nothing

            Me.Show()
            If Not Me.Visible Then Me.Show()
            Application.DoEvents()
        End If
        clsCPM.Dispose()

    End Sub

    ''' <summary>
    ''' Blocks until the login form closes; the caller runs ShowMain afterwards whatever the dialog
    ''' result was.
    ''' </summary>
    Public Sub ShowLogIn()
        Application.DoEvents()

        Dim frm As New frm_LogIN
        Me.Hide()
        frm.SendOption()
        Dim dres As DialogResult = frm.ShowDialog()
        frm = Nothing

    End Sub

    ''' <summary>
    ''' A tick ends the process. CheckCDKey and CheckRgdyear turn this timer off before opening
    ''' their dialogs, so it cannot end the process while those are open.
    ''' </summary>
    Private Sub Frm_exit(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmr_Exit.Tick
        End

    End Sub

    Private Sub tmr_Start_Tick(sender As System.Object, e As System.EventArgs) Handles tmr_Start.Tick
        ' Turning the timer off first makes this a one-shot tick. bkw_Silver's DoWork is empty, so
        ' the real work runs on the UI thread in WorkbegingSilver, and DoEvents calls keep the
        ' form painting.
        tmr_Start.Enabled = False
        bkw_Silver.RunWorkerAsync()
        WorkbegingSilver()
    End Sub

    ''' <summary>
    ''' Runs every startup stage in order, advancing the progress bar by 5 per stage. That gives 30
    ''' before the final jump to 100, or 25 when gg_IsDemo skips the registration stage. Demo and
    ''' non-demo differ in how configuration and licence data are obtained. Several failures end the
    ''' process with End.
    ''' </summary>
    Private Sub WorkbegingSilver()
        ProgressBar1.MaxValue = 100
        ProgressBar1.MinValue = 0
        ProgressBar1.Value = 0
        lbl_info.Text = "Checking for files and folders...."
        ProgressBar1.Value = ProgressBar1.Value + 5
        Application.DoEvents()

        System.Threading.Thread.Sleep(100)
        ' Lookup lists are built before the local database is set up.
        GenrateDict()
        GenerateLevel()
        genfactlist()
        ' Non-demo mode loads local database settings from SiteConfig.xml; the Boolean result is
        ' not used further. Demo mode checks the server configuration and opens the server
        ' settings dialog when it is missing.
        If gg_IsDemo = False Then
            Dim blnCheckCon As Boolean = GetLocalDb(M_DB_NAME, M_DB_USER, M_DB_PASS, System.Windows.Forms.Application.StartupPath + "\SiteConfig.xml")
        Else
            Dim wbcls As New GenClass_BLL
            If wbcls.CheckConfiguration(System.Windows.Forms.Application.StartupPath) = False Then
                Me.Hide()
                If Me.Visible Then
                    Me.Hide()
                End If
                Dim frm As New frm_ServerSetting
                Dim dres As DialogResult = frm.ShowDialog()
                frm = Nothing

                Me.Show()
            End If
        End If
        ' The local database is dropped and recreated on every start, before the base and new
        ' tables are copied into it.
        DropLocalDatabase()
        CreateLocalDatabase()

        Application.DoEvents()
        System.Threading.Thread.Sleep(200)
        Application.DoEvents()

        If gg_IsDemo = False Then
            lbl_info.Text = "Checking Registration Information."
            ProgressBar1.Value = ProgressBar1.Value + 5
            Application.DoEvents()
            System.Threading.Thread.Sleep(200)
            Application.DoEvents()


            ' Must run before the two threads below, because both read gg_CDKey and gg_RegID,
            ' which this call sets.
            CheckRegExpiration()

            If gg_AppDemo = False Then
                ' Both threads run at highest priority alongside the rest of startup. Each can
                ' open a modal dialog on its own thread at any later point.
                tdr = New Threading.Thread(AddressOf CheckCDKey)
                tdr.Priority = Threading.ThreadPriority.Highest
                tdr.Start()

                tdr_fyear = New Threading.Thread(AddressOf CheckRgdyear)
                tdr_fyear.Priority = Threading.ThreadPriority.Highest
                tdr_fyear.Start()
            End If
        End If


        lbl_info.Text = "Getting database.."
        ProgressBar1.Value = ProgressBar1.Value + 5
        Application.DoEvents()
        System.Threading.Thread.Sleep(200)
        ' Tables are copied first; CheckLevelData then runs against them, and its result is not
        ' used further in this method.
        CopyBaseTable()
        CopyNewtable()

        lbl_info.Text = "Synchronizing database.."
        ProgressBar1.Value = ProgressBar1.Value + 5
        Application.DoEvents()
        System.Threading.Thread.Sleep(200)
        Dim boolLoadData As Boolean = CheckLevelData()

        ' Demo mode needs a reachable server and a licence for this machine name; if either is
        ' missing, a message is shown and End stops the process.
        If gg_IsDemo = True Then
            Dim clsAR As ApplicationRegistration_BLL
            clsAR = New ApplicationRegistration_BLL
            If clsAR.IsServerConnected = True Then
                If clsAR.CheckValidClint(System.Environment.MachineName) = False Then
                    Dim dres As DialogResult
                    dres = MessageBox.Show("No 23ACXBRL license available in server for this user.", M_APP_NAME, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End
                End If
            Else
                Dim dres As DialogResult
                dres = MessageBox.Show("Not able to connect to server. Please contact administrator.", "Error Initialization", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End
            End If

            ' Every flag is reset, then set from the registration year. For 2015, flags 2012 to
            ' 2015 become True and the rest stay False. For 2018, only 2012 is True. For 2019, all
            ' eight are True. For 2012, 2012 to 2018 are True but 2019 stays False. A year not
            ' listed leaves all eight False.
            gg_Is2012 = False
            gg_Is2013 = False
            gg_Is2014 = False
            gg_Is2015 = False
            gg_Is2016 = False
            gg_Is2017 = False
            gg_Is2018 = False
            gg_Is2019 = False
            If clsAR.GetRegistrationYear = 2012 Then
                gg_Is2012 = True
                gg_Is2013 = True
                gg_Is2014 = True
                gg_Is2015 = True
                gg_Is2016 = True
                gg_Is2017 = True
                gg_Is2018 = True
            ElseIf clsAR.GetRegistrationYear = 2013 Then
                gg_Is2012 = True
                gg_Is2013 = True
                gg_Is2014 = True
                gg_Is2015 = True
                gg_Is2016 = True
                gg_Is2017 = True
                gg_Is2018 = False
            ElseIf clsAR.GetRegistrationYear = 2014 Then
                gg_Is2012 = True
                gg_Is2013 = True
                gg_Is2014 = True
                gg_Is2015 = True
                gg_Is2016 = True
                gg_Is2017 = False
                gg_Is2018 = False
            ElseIf clsAR.GetRegistrationYear = 2015 Then
                gg_Is2012 = True
                gg_Is2013 = True
                gg_Is2014 = True
                gg_Is2015 = True
                gg_Is2016 = False
                gg_Is2017 = False
                gg_Is2018 = False
            ElseIf clsAR.GetRegistrationYear = 2016 Then
                gg_Is2012 = True
                gg_Is2013 = True
                gg_Is2014 = True
                gg_Is2015 = False
                gg_Is2016 = False
                gg_Is2017 = False
                gg_Is2018 = False
            ElseIf clsAR.GetRegistrationYear = 2017 Then
                gg_Is2012 = True
                gg_Is2013 = True
                gg_Is2014 = False
                gg_Is2015 = False
                gg_Is2016 = False
                gg_Is2017 = False
                gg_Is2018 = False
            ElseIf clsAR.GetRegistrationYear = 2018 Then
                gg_Is2012 = True
                gg_Is2013 = False
                gg_Is2014 = False
                gg_Is2015 = False
                gg_Is2016 = False
                gg_Is2017 = False
                gg_Is2018 = False
            ElseIf clsAR.GetRegistrationYear = 2019 Then
                gg_Is2012 = True
                gg_Is2013 = True
                gg_Is2014 = True
                gg_Is2015 = True
                gg_Is2016 = True
                gg_Is2017 = True
                gg_Is2018 = True
                gg_Is2019 = True
            End If
            ' In demo mode the remaining licence globals come from the server registration instead
            ' of ClsMain.
            gg_IsCombo = clsAR.GetIsCombo
            gg_RgdDate = clsAR.GetRegistrationDate
            gg_SrvCurrDate = clsAR.GetSrvCurrentDate
            gg_RegID = clsAR.GetRegId
            gg_CDKey = clsAR.GetCDKey
            clsAR = Nothing
        End If

        ' The year check starts on tmr_Fyear's next tick. That tick can only fire during a later
        ' DoEvents or after this method returns.
        tmr_Fyear.Enabled = True
        ExecuteLookupScript()
        ' If synchronisation fails, the message is shown and End stops the process before the
        ' database updates.
        If SynchroniseBaseTable() = False Then
            Dim dres As DialogResult = MessageBox.Show("Synchronisation time did not completed properly, process is aborted." + vbNewLine + "If this error is verified with technical team. Please contact : support@vendor.example  OR helpdesk@vendor.example", M_APP_NAME, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End
        End If

        'Snapshot functionality
        If gg_IsDemo = False Then
            ' The snapshot version is recorded only when UpdateDatabase returns True; the updater
            ' is disposed either way.
            If IsSnapshotUpdateRequire() Then
                Dim clsDBUPD As New UpdateDatabase_BLL
                If clsDBUPD.UpdateDatabase Then
                    Dim blnSetSnpVer As Boolean = SetSnapshotVersion()
                End If
                clsDBUPD.Dispose()
            End If
            ' On success, Unique23.txt is moved to Unique23_OLD.txt. The old backup is deleted
            ' first because File.Copy without overwrite throws when the target exists. On failure,
            ' Unique23.txt is just deleted. Each file step has its own Try, so one failure does
            ' not skip the others.
            If IsWordSiteUpdateRequire() Then
                Dim clsDBUPD As New UpdateDatabase_BLL
                If clsDBUPD.UpdateDatabaseWordDoc Then
                    Dim blnSetWrdVer As Boolean = SetWordSiteVersion()
                    If System.IO.File.Exists(Application.StartupPath & "\Unique23_OLD.txt") Then
                        Try
                            System.IO.File.Delete(Application.StartupPath & "\Unique23_OLD.txt")
                        Catch ex As Exception

                        End Try
                    End If
                    Try
                        System.IO.File.Copy(Application.StartupPath & "\Unique23.txt", Application.StartupPath & "\Unique23_OLD.txt")
                    Catch ex As Exception

                    End Try
                    Try
                        System.IO.File.Delete(Application.StartupPath & "\Unique23.txt")
                    Catch ex As Exception

                    End Try
                Else
                    Try
                        If System.IO.File.Exists(Application.StartupPath & "\Unique23.txt") Then
                            System.IO.File.Delete(Application.StartupPath & "\Unique23.txt")
                        End If
                    Catch ex As Exception

                    End Try
                End If
                clsDBUPD.Dispose()
            End If

        End If

        lbl_info.Text = "Initializing application.."
        ProgressBar1.Value = ProgressBar1.Value + 5
        Application.DoEvents()
        ' CheckCDExst runs last so a company record exists before anyone logs in.
        SynchroniseComplete()
        FinalDBChk()

        lbl_info.Text = "Loading application.."
        ProgressBar1.Value = ProgressBar1.Value + 5
        Application.DoEvents()
        CheckCDExst()

        ProgressBar1.Value = 100
        Application.DoEvents()
        Me.Hide()
        If Me.Visible Then
            Me.Hide()
        End If
        ' ShowLogIn blocks until login closes; ShowMain then opens the main window without
        ' blocking, and the splash stays hidden in the message loop.
        ShowLogIn()
        ShowMain()

    End Sub

    ''' <summary>
    ''' Shows the main window modeless: Mono keeps a modal main window above, and takes the focus back
    ''' from, every window the program opens beside it. The program still ends when the main window
    ''' closes. An error that no screen catches shows the framework's error dialog in front of the
    ''' main window: Ignore goes on, Abort closes the main window (which asks first), ending the program.
    ''' </summary>
    Public Sub ShowMain()
        gg_MdiMain = New MdiMain
        AddHandler gg_MdiMain.FormClosed, Sub() Close()
        ' Removing before adding keeps exactly one subscription even if ShowMain runs more than
        ' once.
        RemoveHandler Application.ThreadException, AddressOf ShowError
        AddHandler Application.ThreadException, AddressOf ShowError
        gg_MdiMain.Show()
    End Sub

    Private Sub ShowError(ByVal sender As Object, ByVal e As System.Threading.ThreadExceptionEventArgs)
        Using dlg As New ThreadExceptionDialog(e.Exception)
            ' The dialog is owned by the main window; any result other than Abort simply returns.
            If dlg.ShowDialog(gg_MdiMain) = DialogResult.Abort Then gg_MdiMain.Close()
        End Using
    End Sub

    ''' <summary>
    ''' Mono's error dialog calls Application.Exit itself on Abort, which would close this hidden
    ''' window, whose closing ends the program, before the main window asks: the main window decides.
    ''' </summary>
    Private Sub frm_Splash_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        ' Cancels only when all three hold: the close came from Application.Exit, the main window
        ' exists, and it is still visible. Any other close reason, or a main window that is hidden
        ' or gone, lets the splash close.
        e.Cancel = e.CloseReason = CloseReason.ApplicationExitCall AndAlso gg_MdiMain IsNot Nothing AndAlso gg_MdiMain.Visible
    End Sub

    ''' <summary>
    ''' Removes five known files from the Programs subfolder, each in its own Try so one locked file
    ''' does not stop the rest; the repository file is kept in debug builds. When gg_IsCombo is
    ''' False, it then creates a Windows Script Host shortcut pointing at 23AC_3.exe in the startup
    ''' folder. Every error is swallowed.
    ''' </summary>
    Public Sub DeleteShortCut()
        Try
            Dim appDataPath As String = Environment.GetFolderPath(Environment.SpecialFolder.Programs) + "\Brasatia\"

            If File.Exists(appDataPath + "23AC.ncf") Then

                Try
                    File.Delete(appDataPath + "23AC.ncf")
                Catch ex As Exception

                End Try
            End If

            If File.Exists(appDataPath + "23ACrepository.txt") Then
#If DEBUG Then
#Else
                Try
                    File.Delete(appDataPath + "23ACrepository.txt")
                Catch ex As Exception

                End Try
#End If

            End If

            If File.Exists(appDataPath + "23AcUsers.SA0") Then

                Try
                    File.Delete(appDataPath + "23AcUsers.SA0")
                Catch ex As Exception

                End Try
            End If

            If File.Exists(appDataPath + "23ac_License.ncf") Then

                Try
                    File.Delete(appDataPath + "23ac_License.ncf")
                Catch ex As Exception

                End Try
            End If

            If File.Exists(appDataPath + "AC-Server Setting.lnk") Then

                Try
                    File.Delete(appDataPath + "AC-Server Setting.lnk")
                Catch ex As Exception

                End Try
            End If


            Try


                If gg_IsCombo = False Then
                    Dim WshShell As Object
                    ' Late-bound COM: the WScript.Shell object and its shortcut are typed As
                    ' Object, so the member calls resolve at run time.
                    WshShell = CreateObject("WScript.Shell")
                    Dim MyShortcut As Object

                    MyShortcut = WshShell.CreateShortcut(appDataPath + "23AC.ncf")
                    MyShortcut.TargetPath = System.Windows.Forms.Application.StartupPath + "\23AC_3.exe"
                    ' In Windows Script Host, a WindowStyle of 1 opens the target in a normal
                    ' window.
                    MyShortcut.WindowStyle = 1
                    MyShortcut.IconLocation = System.Windows.Forms.Application.StartupPath + "\23AC_3.ico"
                    MyShortcut.Description = ""
                    MyShortcut.WorkingDirectory = System.Windows.Forms.Application.StartupPath
                    MyShortcut.Save()
                End If


            Catch ex As Exception

            End Try

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Runs on the tdr thread as two independent checks, each with its own Try: the last
    ''' registration first, then the key itself. Without the connection file, only existing marker
    ''' files lead to frm_Duplicate, in release builds. With it, stale markers are deleted, the web
    ''' service is asked, and a False answer recreates the markers and shows frm_Duplicate.
    ''' </summary>
    Private Sub CheckCDKey()
        Try
            If GENRSA_SingleDB.IsConFileExist = False Then
                If System.IO.File.Exists(Application.StartupPath & "\!CDKEY_NEW!.ncf") Or System.IO.File.Exists(Environment.GetFolderPath(Environment.SpecialFolder.Programs) & "\Brasatia\!CDKEY_NEW!.SA0") Then

#If DEBUG Then
#Else

                    Me.tmr_Exit.Enabled = False
                    Dim frm_frm_Dup As New frm_Duplicate
                    frm_frm_Dup.lbl_CDKey.Text = gg_CDKey
                    frm_frm_Dup.lbl_RedID.Text = gg_RegID
                    frm_frm_Dup.SendOption(3)
                    Dim dres As DialogResult = frm_frm_Dup.ShowDialog()
#End If

                End If
            Else

                Dim authHeader As New CDBlock.AuthHeader
                authHeader.UserName = UWebConst.UC_USER
                authHeader.Password = UWebConst.UC_PASS

                If System.IO.File.Exists(Application.StartupPath & "\!CDKEY_NEW!.ncf") Then
                    Try
                        System.IO.File.Delete(Application.StartupPath & "\!CDKEY_NEW!.ncf")
                    Catch ex As Exception

                    End Try
                End If
                If System.IO.File.Exists(Environment.GetFolderPath(Environment.SpecialFolder.Programs) & "\Brasatia\!CDKEY_NEW!.SA0") Then
                    Try
                        System.IO.File.Delete(Environment.GetFolderPath(Environment.SpecialFolder.Programs) & "\Brasatia\!CDKEY_NEW!.SA0")
                    Catch ex As Exception

                    End Try

                End If
                ' Nothing becomes "" so the service call and the later Trim never see a null
                ' value.
                If gg_CDKey Is Nothing Then
                    gg_CDKey = ""
                End If
                If gg_RegID Is Nothing Then
                    gg_RegID = ""
                End If

                wscdval = New CDBlock.Service1
                wscdval.AuthHeaderValue = authHeader

                If wscdval.CheckLastRegistration(gg_CDKey, gg_RegID) = False Then

                    ' The key is masked in the log; the registration ID is written as is.
                    GENRSA_SingleDB.WriteToELG(MaskKey(gg_CDKey.ToString) & " and Last Registration RedID -> " & gg_RegID)

                    Try
                        ' The marker files are empty. The Programs copy then has its last write
                        ' time set to a fixed past date, and any failure while creating or
                        ' stamping either file is ignored.
                        System.IO.File.Create(Application.StartupPath & "\!CDKEY_NEW!.ncf")

                    Catch ex As Exception

                    End Try
                    Try
                        File.Create(Environment.GetFolderPath(Environment.SpecialFolder.Programs) & "\Brasatia\!CDKEY_NEW!.SA0")
                        GC.Collect()
                        Application.DoEvents()
                        Dim ndate As New DateTime(1993, 1, 23)
                        File.SetLastWriteTime(Environment.GetFolderPath(Environment.SpecialFolder.Programs) & "\Brasatia\!CDKEY_NEW!.SA0", ndate)
                    Catch ex As Exception

                    End Try
#If DEBUG Then
#Else
                    ' Release builds only. The dialog opens on this worker thread and blocks it
                    ' until closed, which delays the key check below.
                    Me.tmr_Exit.Enabled = False
                    Dim frm_frm_Dup As New frm_Duplicate
                    frm_frm_Dup.lbl_CDKey.Text = gg_CDKey
                    frm_frm_Dup.lbl_RedID.Text = gg_RegID
                    frm_frm_Dup.SendOption(4)
                    frm_frm_Dup.ShowDialog()
#End If

                End If
            End If

        Catch ex As Exception
            GENRSA_SingleDB.WriteToErrLog("Error in Method : CheckCDKey  : " + ex.Message.ToString)
        End Try
        Try
            If GENRSA_SingleDB.IsConFileExist = False Then
                If System.IO.File.Exists(Application.StartupPath & "\CDKEY.ncf") Or System.IO.File.Exists(Environment.GetFolderPath(Environment.SpecialFolder.Programs) & "\Brasatia\CDKEY.SA0") Then
#If DEBUG Then
#Else
                    Me.tmr_Exit.Enabled = False

                    Dim frm_frm_Dup As New frm_Duplicate
                    frm_frm_Dup.lbl_CDKey.Text = gg_CDKey
                    frm_frm_Dup.lbl_RedID.Text = gg_RegID
                    frm_frm_Dup.SendOption(1)
                    Dim dres As DialogResult = frm_frm_Dup.ShowDialog()
#End If

                End If
            Else

                Dim authHeader As New CDBlock.AuthHeader
                authHeader.UserName = UWebConst.UC_USER
                authHeader.Password = UWebConst.UC_PASS

                If System.IO.File.Exists(Application.StartupPath & "\CDKEY.ncf") Or System.IO.File.Exists(Environment.GetFolderPath(Environment.SpecialFolder.Programs) & "\Brasatia\CDKEY.SA0") Then

                    Try
                        System.IO.File.Delete(Application.StartupPath & "\CDKEY.ncf")
                    Catch ex As Exception

                    End Try
                    Try
                        System.IO.File.Delete(Environment.GetFolderPath(Environment.SpecialFolder.Programs) & "\Brasatia\CDKEY.SA0")
                    Catch ex As Exception

                    End Try
                End If

                If gg_CDKey Is Nothing Then
                    gg_CDKey = ""
                End If
                If gg_RegID Is Nothing Then
                    gg_RegID = ""
                End If

                ' A key that is empty or made only of spaces and dashes, such as "----", ends the
                ' method without asking the service; stale markers were already deleted above.
                If gg_CDKey.ToString.Trim().Replace("-", "") = "" Then
                    Exit Sub
                End If

                wscdval = New CDBlock.Service1
                wscdval.AuthHeaderValue = authHeader


                ' When the service returns True, both markers are deleted. These deletes have no
                ' inner Try, so a failure lands silently in the outer Catch.
                If wscdval.CheckCDKey(gg_CDKey) = False Then

                    Try
                        System.IO.File.Create(Application.StartupPath & "\CDKEY.ncf")

                    Catch ex As Exception

                    End Try
                    Try
                        Dim fl As FileStream = File.Create(Environment.GetFolderPath(Environment.SpecialFolder.Programs) & "\Brasatia\CDKEY.SA0")
                        GC.Collect()
                        Application.DoEvents()
                        Dim ndate As New DateTime(1993, 1, 23)
                        File.SetLastWriteTime(Environment.GetFolderPath(Environment.SpecialFolder.Programs) & "\Brasatia\CDKEY.SA0", ndate)
                    Catch ex As Exception

                    End Try
                    ' Unlike the other frm_Duplicate calls, this one is not inside #If DEBUG, so
                    ' it also appears in debug builds.
                    Me.tmr_Exit.Enabled = False
                    Dim frm_frm_Dup As New frm_Duplicate
                    frm_frm_Dup.lbl_CDKey.Text = gg_CDKey
                    frm_frm_Dup.lbl_RedID.Text = gg_RegID
                    frm_frm_Dup.SendOption(2)
                    Dim dres As DialogResult = frm_frm_Dup.ShowDialog()

                Else
                    If System.IO.File.Exists(Application.StartupPath & "\CDKEY.ncf") Then
                        System.IO.File.Delete(Application.StartupPath & "\CDKEY.ncf")
                    End If
                    If System.IO.File.Exists(Environment.GetFolderPath(Environment.SpecialFolder.Programs) & "\Brasatia\CDKEY.SA0") Then
                        System.IO.File.Delete(Environment.GetFolderPath(Environment.SpecialFolder.Programs) & "\Brasatia\CDKEY.SA0")
                    End If
                End If
            End If
        Catch ex As Exception


        End Try
    End Sub

    ''' <summary>
    ''' Runs on the tdr_fyear thread. It shows frm_Block with the key when the demo check matches.
    ''' Without the connection file it checks the local CenDataSP.xml; otherwise it uses
    ''' CheckDemoWS, which downloads a fresh copy first.
    ''' </summary>
    Private Sub CheckRgdyear()
        If GENRSA_SingleDB.IsConFileExist = False Then
            If CheckDemoNWS() Then
                tmr_Exit.Enabled = False
                Dim frm_Blk As New frm_Block
                frm_Blk.lbl_CDID.Text = gg_CDKey
                frm_Blk.ShowDialog()
            End If
        ElseIf CheckDemoWS() Then
            tmr_Exit.Enabled = False
            Dim frm_Blk As New frm_Block
            frm_Blk.lbl_CDID.Text = gg_CDKey
            frm_Blk.ShowDialog()
        End If

    End Sub

    ''' <summary>
    ''' Decrypts the local CenDataSP.xml and compares each STSP3/CDID node with gg_CDKey, trimmed
    ''' and case-insensitive. A missing file returns False. Any decrypt or parse error, or a null
    ''' gg_CDKey, returns True, so an unreadable file counts as a match. Setting XmlResolver to
    ''' Nothing stops external resources from being fetched.
    ''' </summary>
    Private Function CheckDemoNWS() As Boolean
        If System.IO.File.Exists(Application.StartupPath & "\CenDataSP.xml") Then
            Try
                Dim xmlDoc As New System.Xml.XmlDataDocument
                xmlDoc.XmlResolver = Nothing
                xmlDoc.LoadXml(GENRSA_SingleDB.XMLDecrypt(Application.StartupPath & "\CenDataSP.xml", "SP3-DemoP"))
                Dim xmlNodeList As System.Xml.XmlNodeList = xmlDoc.SelectNodes("STSP3/CDID")
                For Each xmlNode As System.Xml.XmlNode In xmlNodeList
                    If gg_CDKey.Trim.ToUpper = xmlNode.InnerText.Trim.ToUpper Then
                        Return True
                    End If
                Next
            Catch ex As Exception
                GENRSA_SingleDB.WriteToErrLog("Checking Demo file :" + ex.Message.ToString())
                Return True
            End Try
        End If
        Return False
    End Function

    Private Function CheckDemoWS() As Boolean
        Dim xmlDoc As New System.Xml.XmlDataDocument
        ' CheckRgdyear only calls this method when the connection file exists, so from there this
        ' early return is not taken.
        If GENRSA_SingleDB.IsConFileExist = False Then
            Return True
        End If
        Dim xmlNodeList As System.Xml.XmlNodeList
        Dim xmlNode As System.Xml.XmlNode
        ' The value returned is 2 whenever the download throws, so an unreachable server produces
        ' no block.
        Dim conFileContent As Double = CheckConFileWS()
        If conFileContent >= 2 Then
            Return False

        End If

        ' A key shorter than 8 characters after trimming, such as "ABC123", returns False without
        ' reading the file.
        If gg_CDKey.Trim.Length < 8 Then
            Return False
        End If

        Try
            xmlDoc.XmlResolver = Nothing
            ' Reads the copy that CheckConFileWS has just placed in the startup folder.
            xmlDoc.LoadXml(GENRSA_SingleDB.XMLDecrypt(Application.StartupPath & "\CenDataSP.xml", "SP3-DemoP"))
            xmlNodeList = xmlDoc.SelectNodes("STSP3/CDID")
            For Each xmlNode In xmlNodeList
                If gg_CDKey.Trim.ToUpper = xmlNode.InnerText.Trim.ToUpper Then
                    Return True
                End If
            Next
        Catch ex As Exception
            GENRSA_SingleDB.WriteToErrLog("Checking Demo file on WS :" + ex.Message.ToString())
            Return True
        End Try

        Return False
    End Function

    ''' <summary>
    ''' Downloads the demo list into a freshly recreated TempCon folder, copies it over the
    ''' startup-folder CenDataSP.xml, and checks that it decrypts. Returns 0 when the first download
    ''' decrypts, 2 when a download throws, and otherwise the number of failed decrypt attempts
    ''' counted before the loop stopped. The loop stops once blnErrComplet is True.
    ''' </summary>
    Private Function CheckConFileWS() As Double
        Dim wbclient As New System.Net.WebClient
        Dim attCounter As Double
        Dim blnErrComplet As Boolean = False
        attCounter = 0.0
        Do
            Try
                Try
                    If System.IO.Directory.Exists(Application.StartupPath & "\TempCon") Then
#If DEBUG Then
#Else
                        ' In release builds the temporary folder and its contents are removed
                        ' first, so an old download is never reused.
                        System.IO.Directory.Delete(Application.StartupPath & "\TempCon", True)
#End If

                    End If
                    If System.IO.Directory.Exists(Application.StartupPath & "\TempCon") = False Then
                        System.IO.Directory.CreateDirectory(Application.StartupPath & "\TempCon")
                    End If

                Catch ex As Exception

                End Try

                Try
                    wbclient.DownloadFile("http://www.vendor.example/demo/ImpV2.cap", Application.StartupPath + "\TempCon\CenDataSP.xml")
                    wbclient = Nothing
                Catch ex As Exception
                    GENRSA_SingleDB.WriteToErrLog("Checking Demo file on WS :" + ex.Message.ToString())
                    Return 2
                End Try
                If System.IO.File.Exists(Application.StartupPath + "\TempCon\CenDataSP.xml") Then
                    System.IO.File.Copy(Application.StartupPath + "\TempCon\CenDataSP.xml", Application.StartupPath & "\CenDataSP.xml", True)
                Else
                    ' With no downloaded file, the loop is marked finished, but the existing
                    ' startup copy is still tested below.
                    blnErrComplet = True
                End If
                Dim xmlDoc As New System.Xml.XmlDocument
                xmlDoc.XmlResolver = Nothing
                Try
                    xmlDoc.LoadXml(GENRSA_SingleDB.XMLDecrypt(Application.StartupPath & "\CenDataSP.xml", "SP3-DemoP"))
                    blnErrComplet = True
                    ' Continue Do jumps to the loop test, and blnErrComplet is now True, so the
                    ' loop ends with the current counter.
                    Continue Do
                Catch ex As Exception
                    GENRSA_SingleDB.WriteToErrLog("Downloading Demo file on WS :" + ex.Message.ToString())
                    ' The counter check allows further passes while attCounter is 3 or less, then
                    ' marks the loop finished.
                    If attCounter <= 3.0 Then
                        blnErrComplet = False
                    Else
                        blnErrComplet = True
                    End If
                    attCounter += 1.0
                End Try
            Catch ex As Exception
                GENRSA_SingleDB.WriteToErrLog("Checking Demo file on WS :" + ex.Message.ToString())
                If attCounter <= 3 Then
                    blnErrComplet = False
                Else
                    blnErrComplet = True
                End If
                attCounter += 1.0
            End Try
        Loop While blnErrComplet = False
        Return attCounter
    End Function


    ''' <summary>
    ''' Empty handler: the RunWorkerAsync call in tmr_Start_Tick does no work on the pool thread.
    ''' </summary>
    Private Sub bkw_Silver_DoWork(sender As System.Object, e As System.ComponentModel.DoWorkEventArgs) Handles bkw_Silver.DoWork
    End Sub
#Region "new tmr_fyear and worker"

    Private Sub tmr_WorkStart_Tick(sender As System.Object, e As System.EventArgs) Handles tmr_Fyear.Tick
        ' One-shot tick; no worker is started in demo mode.
        tmr_Fyear.Enabled = False
        If gg_AppDemo = False Then
            bkg_RegYear = New System.ComponentModel.BackgroundWorker
            bkg_RegYear.WorkerSupportsCancellation = True
            bkg_RegYear.RunWorkerAsync()
        End If
    End Sub

    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bkg_RegYear.DoWork
        ' DoWork runs on a pool thread, where InvokeRequired is True, so CheckRegYear is passed to
        ' the UI thread and the worker waits for it to finish. The BeginInvoke branch only applies
        ' when the handler runs on the UI thread.
        If Me.InvokeRequired Then
            Me.Invoke(New RegYearWork(AddressOf GENRSA_SingleDB.CheckRegYear))
        Else
            Dim ar As IAsyncResult = Me.BeginInvoke(New RegYearWork(AddressOf GENRSA_SingleDB.CheckRegYear))
        End If

    End Sub

    ''' <summary>
    ''' Empty; nothing runs after the year check completes.
    ''' </summary>
    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bkg_RegYear.RunWorkerCompleted
    End Sub

    ''' <summary>
    ''' Parameterless delegate matching GENRSA_SingleDB.CheckRegYear, used to pass it to the UI
    ''' thread.
    ''' </summary>
    Private Delegate Sub RegYearWork()

    Delegate Sub DoAllWork()

#End Region


End Class
