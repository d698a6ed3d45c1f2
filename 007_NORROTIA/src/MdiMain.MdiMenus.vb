' Handles the main window's menu commands, its update, video and licence background workers, and a
' small text cipher used by the licence check. Most screen commands keep one instance per form
' field: they build the screen inside this window when the field is empty or disposed, and
' otherwise focus the existing one. The title bar is rebuilt after the financial year or the
' registration changes, from the year span and the subsidiary count that GetNoOfSubComp reads. A
' timer starts the licence worker, which asks a web service or, offline, the stored registration
' row, writes marker files and a message, and may arm a second timer that ends the program. The
' completion handler rearms the first timer only when the online check reached its last branch.
Imports System.Security.Cryptography

Partial Public Class MdiMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Created anew on each DownloadVideo run and kept here; the download itself runs on the
    ''' bkw_VideoDownload worker thread.
    ''' </summary>
    Private oWebClient As System.Net.WebClient
    ''' <summary>
    ''' The limit the offline registration value is compared with in the licence worker; reaching or
    ''' passing it leads to the forced logout.
    ''' </summary>
    Private dlfsize As Double
    ''' <summary>
    ''' Set by the licence worker and read by its completion handler. It is cleared before each run
    ''' and becomes True only when the online reply reaches its last branch.
    ''' </summary>
    Private dlcancomp As Boolean

    ''' <summary>
    ''' One cipher object shared by Encrypt and Decrypt, so each call sets its Key and Mode again
    ''' before use.
    ''' </summary>
    Private Shared msgCrypto As TripleDESCryptoServiceProvider
    ''' <summary>
    ''' Turns a password into the cipher key in CreateKey.
    ''' </summary>
    Private Shared msgHashMD5 As MD5CryptoServiceProvider

#Region "MDI Events Of 23ACA"

    ''' <summary>
    ''' Shows the year chooser as a modal dialog, then rebuilds the title whatever the dialog
    ''' returned, so the title follows whatever year is now current.
    ''' </summary>
    Private Sub mnu_SelectFY_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnu_SelectFY.Click
        Dim frm_Select_FY As New frm_SelectFyear
        frm_Select_FY.SendOption()
        Dim res As DialogResult = frm_Select_FY.ShowDialog()
        frm_Select_FY = Nothing

        Try
            If (bln_IsCombo = False) Then
                ' The year span comes from strFYFrom and strFYTo. With FinYear 2023 it reads
                ' "April 2023-March 2024", and with a subsidiary count of 3 the title ends "
                ' (3/4". Each GetCompCount call queries the company data again.
                Me.Text = CompName & "     " & "[23AC XBRL]   " & "( F.Y. " & strFYFrom.ToString("MMMM yyyy") & "-" & strFYTo.ToString("MMMM yyyy") & " )" & AuditorCompAddress & " (" & GetCompCount() & "/" & (GetCompCount() + 1)
            Else
                ' The same title with the combo label, used when the last registration reported a
                ' combo registration.
                Me.Text = CompName & "     " & "[Combo W23A-ACXBRL]   " & "( F.Y. " & strFYFrom.ToString("MMMM yyyy") & "-" & strFYTo.ToString("MMMM yyyy") & " )" & AuditorCompAddress & " (" & GetCompCount() & "/" & (GetCompCount() + 1)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Shows the registration menu, then keeps its combo flag in bln_IsCombo, which
    ''' mnu_SelectFY_Click later reads to choose the title label.
    ''' </summary>
    Private Sub mnu_Registration_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnu_Registration.Click
        Dim RegistrationObj As New Brasatia.Web.WebUtil23AC.ClsMain
        RegistrationObj.ShowRegisterMnu()
        bln_IsCombo = RegistrationObj.IsCombo
        If (bln_IsCombo = False) Then
            ' Only the non-combo title is rebuilt here. With a count of 3 it shows "(3)" and ends
            ' " (3/3)". GetNoOfSubComp runs three times, and each run reads the company data
            ' afresh.
            Me.Text = CompName & "     " & "[23AC XBRL]   " & "( F.Y. " & strFYFrom.ToString("MMMM yyyy") & "-" & strFYTo.ToString("MMMM yyyy") & " )" & "(" & GetNoOfSubComp() & ")" & AuditorCompAddress & " (" & GetNoOfSubComp() & "/" & GetNoOfSubComp() & ")"
        End If
        RegistrationObj = Nothing
    End Sub

    ''' <summary>
    ''' Reads the subsidiary limit of the company worked on (strBELocation) from the MaxNoOfComp
    ''' column of Tbl_Main. It gives 0 when no dataset, no table or no row comes back, and CheckNull
    ''' turns a null cell into "0" before CInt.
    ''' </summary>
    Function GetNoOfSubComp() As Integer
        Dim dtCompInfo As DataSet
        Dim ObjCompany As New W23ACBLL.CompanyMaster
        Dim intNoOfSubComp As Integer = 0
        dtCompInfo = ObjCompany.GetNoOfSubComp(strBELocation)
        If (dtCompInfo IsNot Nothing) Then
            If (dtCompInfo.Tables("Tbl_Main") IsNot Nothing) Then
                If (dtCompInfo.Tables("Tbl_Main").Rows.Count > 0) Then
                    intNoOfSubComp = CInt(CheckNull(dtCompInfo.Tables("Tbl_Main").Rows(0)("MaxNoOfComp"), "0"))
                End If
            End If
        End If
        Return intNoOfSubComp
    End Function

    ''' <summary>
    ''' Opens the auditor comments screen inside this window, or focuses it if it is already open. A
    ''' disposed form counts as closed, so a screen the user closed is built again rather than
    ''' reused.
    ''' </summary>
    Private Sub mnu_AudtComments_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_AudtComments.Click
        If frmAudtComments Is Nothing Then
            frmAudtComments = New AudtComments
            ' MdiParent is set before Show so the screen opens as a child of this window and not
            ' as a separate window.
            frmAudtComments.MdiParent = Me
            frmAudtComments.SendOption()
            frmAudtComments.Show()
        Else
            If frmAudtComments.IsDisposed Then
                frmAudtComments = New AudtComments
                frmAudtComments.MdiParent = Me
                frmAudtComments.SendOption()
                frmAudtComments.Show()
            Else
                Dim bln As Boolean = frmAudtComments.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens the 23ACA XML screen only when ChkValue confirms that a company and its year are
    ''' chosen; otherwise ChkValue has already shown the reason.
    ''' </summary>
    Private Sub mnu_GenXml_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_GenXml.Click
        If Not (Me.ChkValue("23ACA")) Then Exit Sub
        If (frmGenerateXML23ACA Is Nothing) Then
            frmGenerateXML23ACA = New frm_GenerateXML23ACA
            frmGenerateXML23ACA.MdiParent = Me
            frmGenerateXML23ACA.SendOption()
            frmGenerateXML23ACA.Show()
        Else
            If frmGenerateXML23ACA.IsDisposed Then
                frmGenerateXML23ACA = New frm_GenerateXML23ACA
                frmGenerateXML23ACA.MdiParent = Me
                frmGenerateXML23ACA.SendOption()
                frmGenerateXML23ACA.Show()
            Else
                Dim bln As Boolean = frmGenerateXML23ACA.Focus
            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens the business details screen for the 23ACA form type, one instance at a time.
    ''' </summary>
    Private Sub mnu_SetBusinessInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_SetBusinessInfo.Click
        If (frmFinParameter Is Nothing) Then
            frmFinParameter = New frm_FinParameter
            frmFinParameter.MdiParent = Me
            frmFinParameter.sendoption("23ACA")
            frmFinParameter.Show()
        Else
            If frmFinParameter.IsDisposed Then
                frmFinParameter = New frm_FinParameter
                frmFinParameter.MdiParent = Me
                frmFinParameter.sendoption("23ACA")
                frmFinParameter.Show()
            Else
                Dim bln As Boolean = frmFinParameter.Focus
            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens the open dialog modally each time. The new form replaces whatever frm_OpenDlg held
    ''' before.
    ''' </summary>
    Private Sub mnu_Register_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_Register.Click

        frm_OpenDlg = New frm_OpenDialog
        frm_OpenDlg.ShowDialog()

    End Sub

    ''' <summary>
    ''' Here SendOption runs before MdiParent is set, unlike most other screens. DoEvents afterwards
    ''' lets pending window messages be processed before the handler returns.
    ''' </summary>
    Private Sub mnu_View_Certificate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_View_Certificate.Click
        If frmCertList Is Nothing Then
            frmCertList = New frm_CertList
            frmCertList.SendOption()
            frmCertList.MdiParent = Me
            frmCertList.Show()
        Else
            If frmCertList.IsDisposed Then
                frmCertList = New frm_CertList
                frmCertList.SendOption()
                frmCertList.MdiParent = Me
                frmCertList.Show()
            Else
                Dim bln As Boolean = frmCertList.Focus
            End If
        End If
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Reads the company CIN from tblCompanyMaster in the same dataset GetNoOfSubComp uses,
    ''' trimmed, or "" when that table has no row.
    ''' </summary>
    Function GetCin() As String
        Dim strCin As String = ""
        Dim dtCompInfo As DataSet
        Dim objComp As New W23ACBLL.CompanyMaster
        dtCompInfo = objComp.GetNoOfSubComp(strBELocation)
        objComp = Nothing
        If (dtCompInfo IsNot Nothing) Then
            If (dtCompInfo.Tables("tblCompanyMaster").Rows.Count > 0) Then
                strCin = CheckNull(dtCompInfo.Tables("tblCompanyMaster").Rows(0)("CompanyCIN"), "").ToString.Trim
            End If
        End If
        dtCompInfo = Nothing
        Return strCin
    End Function

    ''' <summary>
    ''' Starts the schedule worker only when it is idle, so ticks that arrive during a run are
    ''' dropped rather than queued.
    ''' </summary>
    Private Sub tmr_Schedule_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmr_Schedule.Tick
        If Not bkw_Schedule.IsBusy Then
            bkw_Schedule.RunWorkerAsync()
        End If
    End Sub

    ''' <summary>
    ''' Both branches ask the same question and differ only in a message caption. The answer is read
    ''' from IsUpdateAvailable at once; the worker that CheckForUpdate starts runs on its own and is
    ''' not waited for here.
    ''' </summary>
    Private Sub mnu_CheckUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_CheckUpdate.Click
        If (bln_IsNetWork = False) Then
            Me.CheckForUpdate()
            If (IsUpdateAvailable()) Then
                Dim res As DialogResult = MessageBox.Show("An update is available. Do you want to install it now?", "Update", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                If (res = DialogResult.Yes) Then
                    ' On Yes the updater beside the executable is started, and End then stops this
                    ' program at once so the updater can run while this program is closed.
                    Dim procUpdate As Process = Process.Start(System.Windows.Forms.Application.StartupPath & "\Updater.exe")
                    End
                End If
            Else
                Dim resNoUpdate As DialogResult = MessageBox.Show("No update is available.", "Check Update", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Else
            Me.CheckForUpdate()
            If (IsUpdateAvailable()) Then
                Dim res As DialogResult = MessageBox.Show("An update is available. Do you want to install it now?", "Update", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                If (res = DialogResult.Yes) Then
                    Process.Start(System.Windows.Forms.Application.StartupPath & "\Updater.exe")
                    End
                End If
            Else
                Dim resNoUpdate As DialogResult = MessageBox.Show("No update is available.", "Update", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens the account type screen inside this window, or focuses it if it is already open.
    ''' </summary>
    Private Sub mnu_AccountType_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_AccountType.Click
        If frmAccountType Is Nothing Then
            frmAccountType = New frm_AccountType
            frmAccountType.MdiParent = Me
            frmAccountType.SendOption()
            frmAccountType.Show()
        Else
            If frmAccountType.IsDisposed Then
                frmAccountType = New frm_AccountType
                frmAccountType.MdiParent = Me
                frmAccountType.SendOption()
                frmAccountType.Show()
            Else
                Dim bln As Boolean = frmAccountType.Focus()
            End If
        End If
    End Sub

    Private Sub mnu_DisclosureForCharitable_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_DisclosureForCharitable.Click
    End Sub

    ''' <summary>
    ''' Opens Form 66 only after ChkValue passes, with the form code passed through to the screen.
    ''' </summary>
    Private Sub mnu_Form66_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_Form66.Click
        If (Me.ChkValue("FORM66")) Then
            If (frmFORM66 Is Nothing) Then
                frmFORM66 = New frm_FORM66
                frmFORM66.MdiParent = Me
                frmFORM66.SendOption("FORM66")
                frmFORM66.Show()

            Else
                If frmFORM66.IsDisposed Then
                    frmFORM66 = New frm_FORM66
                    frmFORM66.MdiParent = Me
                    frmFORM66.SendOption("FORM66")
                    frmFORM66.Show()
                Else
                    Dim bln As Boolean = frmFORM66.Focus()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens the bug-tracking page in the browser; any failure to start it is ignored.
    ''' </summary>
    Private Sub mnu_GetPackageBug_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_GetPackageBug.Click
        Try
            Dim proxyLink As String = "http://www.bugtracker.example/W23BugTracking/Login.aspx"
            Dim n As Process = Process.Start("IExplore.exe", proxyLink)
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Runs on the worker thread, so the blocking download in DownloadVideo does not hold up the
    ''' window.
    ''' </summary>
    Private Sub bkw_VideoDownload_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bkw_VideoDownload.DoWork
        DownloadVideo()
    End Sub

    ''' <summary>
    ''' A second click while a download is running does nothing, because the worker is already busy.
    ''' </summary>
    Private Sub mnu_DownloadVideo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_DownloadVideo.Click
        If Not bkw_VideoDownload.IsBusy Then
            bkw_VideoDownload.RunWorkerAsync()
        End If
    End Sub

    ''' <summary>
    ''' Downloads the tutorial video into the startup folder only when it is not already there. Any
    ''' download error is swallowed, and nothing tells the user whether it worked.
    ''' </summary>
    Private Sub DownloadVideo()
        If (Not System.IO.File.Exists(System.Windows.Forms.Application.StartupPath & "\XBRLFINSTATEMENTS.MPG")) Then
            Dim strFile As String = ""
            Dim strURLOfFile As String = ""
            Try
                strURLOfFile = ""
                strFile = ""
                strURLOfFile = "https://downloads.example/XBRLFINSTATEMENTS.MPG"
                strFile = System.Windows.Forms.Application.StartupPath & "\XBRLFINSTATEMENTS.MPG"

                oWebClient = New System.Net.WebClient
                oWebClient.DownloadFile(strURLOfFile, strFile)

            Catch ex As Exception
            End Try
        End If
    End Sub

    ''' <summary>
    ''' The capital structure screen opens only when the negated ENVSChkValidate result is true and
    ''' the user then answers Yes to the question.
    ''' </summary>
    Private Sub mnu_CapitalStructure_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_CapitalStructure.Click
        If Not (ENVSChkValidate()) Then
            Dim res As DialogResult = MessageBox.Show("Do you want to continue?", "", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If (res = DialogResult.Yes) Then
                If frmCapitalStructure Is Nothing Then
                    frmCapitalStructure = New frm_CapitalStructure
                    frmCapitalStructure.MdiParent = Me
                    frmCapitalStructure.SendOption("CAPITAL")
                    frmCapitalStructure.Show()
                Else
                    If frmCapitalStructure.IsDisposed Then
                        frmCapitalStructure = New frm_CapitalStructure
                        frmCapitalStructure.MdiParent = Me
                        frmCapitalStructure.SendOption("CAPITAL")
                        frmCapitalStructure.Show()
                    Else
                        frmCapitalStructure.Focus()
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens the equity share breakup screen with the "EQUITY" option, one instance at a time.
    ''' </summary>
    Private Sub mnu_EquityShareBreakup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_EquityShareBreakup.Click
        If frmEquityShareBreakup Is Nothing Then
            frmEquityShareBreakup = New frm_EquityShareBreakup
            frmEquityShareBreakup.MdiParent = Me
            frmEquityShareBreakup.SendOption("EQUITY")
            frmEquityShareBreakup.Show()
        Else
            If frmEquityShareBreakup.IsDisposed Then
                frmEquityShareBreakup = New frm_EquityShareBreakup
                frmEquityShareBreakup.MdiParent = Me
                frmEquityShareBreakup.SendOption("EQUITY")
                frmEquityShareBreakup.Show()
            Else
                Dim bln As Boolean = frmEquityShareBreakup.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' The check uses the code "20B", while the screen is opened with the "AOC1" option.
    ''' </summary>
    Private Sub mnu_XMLGen20B_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_XMLGen20B.Click
        If (Me.ChkValue("20B")) Then
            If (frmXMLGen20B Is Nothing) Then
                frmXMLGen20B = New frm_XMLGen20B
                frmXMLGen20B.MdiParent = Me
                frmXMLGen20B.SendOption("AOC1")
                frmXMLGen20B.Show()
            Else
                If frmXMLGen20B.IsDisposed Then
                    frmXMLGen20B = New frm_XMLGen20B
                    frmXMLGen20B.MdiParent = Me
                    frmXMLGen20B.SendOption("AOC1")
                    frmXMLGen20B.Show()
                Else
                    Dim bln As Boolean = frmXMLGen20B.Focus()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Shows the proxy settings modally; its result is not used.
    ''' </summary>
    Private Sub mnu_ProxySettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_ProxySettings.Click
        Dim frmPSettings As New Frm_ProxySettings
        Dim result As DialogResult
        result = frmPSettings.ShowDialog()
        frmPSettings = Nothing
    End Sub

    ''' <summary>
    ''' Shows fixed information text, titled with CompName.
    ''' </summary>
    Private Sub mnu_AboutUS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_AboutUS.Click
        MessageBox.Show("XbrlLearning.example is an MCA Authorized XBRL Education Partner, to impart knowledge of XBRL and related technology through publishing of learning materials through its website www.xbrllearning.example, " & Chr(13) & _
                        "online classes and education seminars.In association with MCA, ICAI ICMAI ICSI and Govt Departments throughout the country, XbrlLearning.example is also offering XBRL based software W23AC-ACXBRL  2.0 for truly finance leading solution for the Company Law Filing softwares for filing XBRL documents of various MCA forms including Form 23AC-XBRL and 23ACA-XBRL." & Chr(13) & Chr(13) & _
                        "XBRL India - A Not for Profit Section 25 Companies Incorporated in Bangalore,India. XBRL India is also an MCA Authorized XBRL Education Partner", CompName, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

#End Region

#Region "Crypt LIBRARY"

    ''' <summary>
    ''' MD5 of the ASCII bytes of the password gives a 16-byte hash, which is a valid TripleDES key
    ''' length, so any password yields a usable key.
    ''' </summary>
    Private Shared Function CreateKey(ByVal strPassword As String) As Byte()
        Return msgHashMD5.ComputeHash(System.Text.Encoding.ASCII.GetBytes(strPassword))
    End Function

    ' Encrypt
    Private Shared Function Encrypt(ByVal clearText As String, ByVal key As String) As String
        ' The key and mode are set on the shared provider on each call, because Decrypt uses the
        ' same object.
        msgCrypto.Key = CreateKey(key)
        msgCrypto.Mode = CipherMode.CBC
        ' ASCII encoding turns characters outside ASCII into '?', so only ASCII text comes back
        ' unchanged after Decrypt.
        Dim clearBytes As Byte() = System.Text.Encoding.ASCII.GetBytes(clearText)
        Return Convert.ToBase64String(msgCrypto.CreateEncryptor().TransformFinalBlock(clearBytes, 0, clearBytes.Length))
    End Function

    ' Decrypt
    Private Shared Function Decrypt(ByVal cipherText As String, ByVal key As String) As String
        ' Reverses Encrypt: Base64 to bytes, decrypt, then ASCII text. Any failure, such as bad
        ' Base64, a wrong key or bad padding, gives "" rather than an exception.
        Dim returnValue As String
        Try
            msgCrypto.Key = CreateKey(key)
            msgCrypto.Mode = CipherMode.CBC
            Dim cipherBytes As Byte() = Convert.FromBase64String(cipherText)
            returnValue = System.Text.Encoding.ASCII.GetString(msgCrypto.CreateDecryptor().TransformFinalBlock(cipherBytes, 0, cipherBytes.Length))
        Catch ex As Exception
            returnValue = ""
        End Try
        Return returnValue
    End Function

#End Region

#Region "License_Check"

    ''' <summary>
    ''' Turns its own timer off before starting the worker, so no further tick can call
    ''' RunWorkerAsync while a check is running. Only the completion handler turns the timer back
    ''' on.
    ''' </summary>
    Private Sub CINListSchedule_Scheduler(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmr_Send_ReportHistory_offline.Tick
        WriteLog("License check started")
        tmr_Send_ReportHistory_offline.Enabled = False
        dlcancomp = False
        bkw_Send_Report_UseHistory.RunWorkerAsync()

    End Sub

    ''' <summary>
    ''' Works out the licence state on the worker thread. Online, the encrypted CD key goes to the
    ''' service and the decrypted reply is read with Val. Statuses 1 and 2 write duplicate or block
    ''' marker files. Status 3 falls through to the offline check in the same run. Any other status
    ''' removes the block markers and records a message.
    ''' </summary>
    Private Sub bkw_Send_Report_UseHistory_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bkw_Send_Report_UseHistory.DoWork
        Dim intRegno As Integer
        Dim dblRegistration As Double
        Dim intRegNoOnline As Integer
        Dim strCDKey As String
        Dim RegistrationObj As New Brasatia.Web.WebUtil23AC.ClsMain
        Dim strActKey As String = RegistrationObj.GetActKey()
        Dim strRegID As String = RegistrationObj.Get_RegID
        strCDKey = RegistrationObj.Get_CDID
        Try
            ' blnCheckOffline is used again below, so status 3 can set it and still reach the
            ' offline block in this same run.
            Dim blnCheckOffline As Boolean = Not IsInternetAvailable()

            If Not blnCheckOffline Then
                WriteLog("Checking license online")
                Dim dblLicStatus As Double
                Dim objAuthHeader As New NORROTIA.CDBlock.AuthHeader
                objAuthHeader.UserName = "<SERVICE_USER_NAME>"
                objAuthHeader.Password = "<SERVICE_PASSWORD>"
                Dim objService As New NORROTIA.CDBlock.Service1
                objService.AuthHeaderValue = objAuthHeader
                ' The CD key goes out encrypted with Encrypt, and the reply is decrypted with the
                ' same key before Val reads its leading number.
                Dim strLicResult As String = objService.CheckLicPeriod(Encrypt(strCDKey, "<ENCRYPTION_KEY>"))
                dblLicStatus = Val(Decrypt(strLicResult, "<ENCRYPTION_KEY>"))
                WriteLog("License status: " & dblLicStatus.ToString)

                If (dblLicStatus = 1) Then
                    Dim frmDuplicateLic As frm_Duplicate
                    Try
                        ' Each marker file is created only when missing, both in the startup
                        ' folder and in the common application data folder. Errors are ignored so
                        ' the dialog still appears.
                        If Not System.IO.File.Exists(System.Windows.Forms.Application.StartupPath & "\Duplicate.dat") Then
                            Try
                                System.IO.File.Create(System.Windows.Forms.Application.StartupPath & "\Duplicate.dat").Close()
                            Catch ex As Exception
                            End Try
                        End If
                        If Not System.IO.File.Exists(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\W23ACDuplicate.dat") Then
                            Try
                                Dim fsDuplicate As System.IO.FileStream = System.IO.File.Create(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\W23ACDuplicate.dat")
                                fsDuplicate.Close()
                            Catch ex As Exception
                            End Try
                        End If
                    Catch
                    End Try
                    ' Armed before the modal dialog, so the program ends on the timer's first tick
                    ' whether or not the dialog is closed.
                    tmrForced_LogOut2.Enabled = True
                    frmDuplicateLic = New frm_Duplicate
                    frmDuplicateLic.lbl_CDKey.Text = strCDKey
                    frmDuplicateLic.lbl_RedID.Text = strRegID
                    frmDuplicateLic.SendOption(1)
                    Dim diaDuplicate As DialogResult = frmDuplicateLic.ShowDialog()
                ElseIf (dblLicStatus = 2) Then
                    Try
                        If Not System.IO.File.Exists(System.Windows.Forms.Application.StartupPath & "\Block.dat") Then
                            Try
                                System.IO.File.Create(System.Windows.Forms.Application.StartupPath & "\Block.dat").Close()
                            Catch ex As Exception
                            End Try
                        End If
                        If Not System.IO.File.Exists(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\W23ACBlock.dat") Then
                            Try
                                Dim fsBlock As System.IO.FileStream = System.IO.File.Create(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\W23ACBlock.dat")
                                fsBlock.Close()
                            Catch ex As Exception
                            End Try
                        End If
                    Catch
                    End Try
                ElseIf (dblLicStatus = 3) Then
                    blnCheckOffline = True
                Else
                    Dim dsRegOnline As DataSet
                    Dim strRegMsg As String
                    Dim ObjCompanyOnline As W23ACBLL.CompanyMaster
                    ' Removing both block markers here undoes what an earlier status 2 reply
                    ' wrote.
                    If System.IO.File.Exists(System.Windows.Forms.Application.StartupPath & "\Block.dat") Then
                        Try
                            System.IO.File.Delete(System.Windows.Forms.Application.StartupPath & "\Block.dat")
                        Catch ex As Exception
                        End Try
                    End If
                    If System.IO.File.Exists(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\W23ACBlock.dat") Then
                        Try
                            System.IO.File.Delete(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\W23ACBlock.dat")
                        Catch ex As Exception
                        End Try
                    End If
                    ObjCompanyOnline = New W23ACBLL.CompanyMaster
                    dsRegOnline = ObjCompanyOnline.GetRegistrationInformation()
                    If (dsRegOnline IsNot Nothing) Then
                        If (dsRegOnline.Tables("Appmst") IsNot Nothing) Then
                            If (dsRegOnline.Tables("Appmst").Rows.Count > 0) Then
                                ' intRegNoOnline stays 0 when no registration row exists, which
                                ' leads to the shorter message below. For example, RegistrationNo
                                ' 7 gives the "online" message, and 5 or less gives the other.
                                intRegNoOnline = Val(ReplaceNull(dsRegOnline.Tables("Appmst").Rows(0)("RegistrationNo")))
                            End If
                        End If
                    End If
                    ObjCompanyOnline = New W23ACBLL.CompanyMaster
                    strRegMsg = ""
                    If (intRegNoOnline > 5) Then
                        strRegMsg = "Registration verified online."
                    Else
                        strRegMsg = "Registration verified."
                    End If
                    ObjCompanyOnline.InsertRegistrationInfo(strRegMsg)
                    ObjCompanyOnline = Nothing
                    ' Only this branch lets the completion handler rearm the check timer.
                    dlcancomp = True
                End If
            End If

            If blnCheckOffline Then
                WriteLog("Checking license offline")
                Dim dsRegistration As DataSet
                Dim strRegNo As String
                Dim ObjCompany As New W23ACBLL.CompanyMaster
                dsRegistration = ObjCompany.GetRegistrationInformation()
                If (dsRegistration IsNot Nothing) Then
                    If (dsRegistration.Tables("Appmst") IsNot Nothing) Then
                        If (dsRegistration.Tables("Appmst").Rows.Count > 0) Then
                            ' Both values stay 0 when the dataset or its row is missing. Only a
                            ' dataset that lacks the Appmst table stops the program.
                            intRegno = Val(ReplaceNull(dsRegistration.Tables("Appmst").Rows(0)("RegistrationNo")))
                            dblRegistration = Val(ReplaceNull(dsRegistration.Tables("Appmst").Rows(0)("RegistrationValue")))
                        End If
                    Else
                        Dim msg As DialogResult
                        msg = MessageBox.Show("Error in reading values from database. Software will be closed now.Please contact XbrlLearning.example", CompName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End
                    End If
                End If
                ' The offset is added even when nothing was read. For example, a stored value of 2
                ' becomes 2.524536, and that value is both shown in the message and compared
                ' below.
                dblRegistration += 0.524536
                WriteLog("The value is: " & dblRegistration.ToString)
                strRegNo = ""
                ' A registration number above 5 adds it on a second line of the stored message.
                If (intRegno > 5) Then
                    strRegNo = "Please enter valid registration no: " & dblRegistration & Chr(13) & "Current F.Y " & intRegno
                Else
                    strRegNo = "Please enter valid registration no: " & dblRegistration & " if current F.Y"
                End If
                Dim blnInserted As Boolean = ObjCompany.InsertRegistrationInfo(strRegNo)
                ObjCompany = Nothing
                ' When the adjusted value reaches dlfsize, the forced logout timer is armed and
                ' the registration dialog is shown modally.
                If (dblRegistration >= dlfsize) Then
                    tmrForced_LogOut2.Enabled = True
                    Dim frmRegNetAvailable As New frm_RegNetAvailable

                    frmRegNetAvailable.lbl_CDKey.Text = strCDKey
                    frmRegNetAvailable.lbl_RedID.Text = strRegID

                    Dim diaReg As DialogResult = frmRegNetAvailable.ShowDialog
                End If
            End If
        Catch ex As Exception
            ' Any failure is only logged. dlcancomp keeps the value it had when the failure
            ' happened, so the timer may stay off.
            WriteLog("License check failed: " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' With dlcancomp set, the check repeats every 1,800,000 ms, which is 30 minutes. Otherwise the
    ''' timer stays off and no further check runs.
    ''' </summary>
    Private Sub bkw_Send_Report_UseHistory_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bkw_Send_Report_UseHistory.RunWorkerCompleted
        If (dlcancomp) Then
            tmr_Send_ReportHistory_offline.Interval = 1800000
            tmr_Send_ReportHistory_offline.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Ends the program on the first tick after a licence branch arms this timer.
    ''' </summary>
    Private Sub tmrForced_LogOut2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrForced_LogOut2.Tick
        End
    End Sub

#End Region

#Region "Users_And_Tools"

    ''' <summary>
    ''' Allows only one user: if the users table already has any row, a message is shown and the
    ''' dialog does not open.
    ''' </summary>
    Private Sub mnu_CreateUser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_CreateUser.Click
        Dim dsUser As DataSet
        Dim frmUser As frm_CreateUser
        Dim objToken As New W23ACBLL.Token_BLL
        dsUser = objToken.GetUser()
        objToken = Nothing
        If (dsUser IsNot Nothing) Then
            If (dsUser.Tables(Constants.USERS_TABLE) IsNot Nothing) Then
                If (dsUser.Tables(Constants.USERS_TABLE).Rows.Count > 0) Then
                    Dim resExists As DialogResult = MessageBox.Show("User already exists.", CompName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If
            End If
        End If
        frmUser = New frm_CreateUser
        Dim resUser As DialogResult = frmUser.ShowDialog()
    End Sub

    ''' <summary>
    ''' The same admin password dialog serves three commands: its first argument selects the mode (1
    ''' here, 2 for reset, 3 for admin settings) and its last a label.
    ''' </summary>
    Private Sub mnu_ChangePassword_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_ChangePassword.Click
        frmAdminPwd = New frm_AdminPwd
        frmAdminPwd.SendOption(1, 1, "Change_Pwd")
        frmAdminPwd.ShowDialog()
    End Sub

    Private Sub mnu_ResetPassword_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_ResetPassword.Click
        frmAdminPwd = New frm_AdminPwd
        frmAdminPwd.SendOption(2, 1, "Change_Pwd")
        Dim res As DialogResult = frmAdminPwd.ShowDialog()
    End Sub

    ''' <summary>
    ''' Each import command uses a new importer, dropped once its call returns.
    ''' </summary>
    Private Sub mnu_ImportBalanceSheet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_ImportBalanceSheet.Click
        Dim objImport As New cls_ImportForm23AC
        objImport.ImportBalanceSheet()
        objImport = Nothing
    End Sub

    Private Sub mnu_ImportProfitLoss_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_ImportProfitLoss.Click
        Dim objImport As New cls_ImportForm23AC
        objImport.ImportProfitLoss()
        objImport = Nothing
    End Sub

    Private Sub mnu_ImportMultipleFiles_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_ImportMultipleFiles.Click
        Dim objImport As New cls_ImportForm23AC
        objImport.ImportDataFromMultipleFiles()
        objImport = Nothing
    End Sub

    Private Sub mnu_PdfSign_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_PdfSign.Click
        WebUtilCs.clsPdfSign.Pdfconverterwithsignature()
    End Sub

    Private Sub mnu_AdminSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_AdminSettings.Click
        frmAdminPwd = New frm_AdminPwd
        frmAdminPwd.SendOption(3, 1, "SyncTime")
        Dim res As DialogResult = frmAdminPwd.ShowDialog()
    End Sub

    ''' <summary>
    ''' Opens the database backup screen inside this window, or focuses it if it is already open.
    ''' </summary>
    Private Sub mnu_DBBackup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_DBBackup.Click
        If frmDBBackup Is Nothing Then
            frmDBBackup = New frm_DBBackup
            frmDBBackup.MdiParent = Me
            frmDBBackup.Sendoption()
            frmDBBackup.Show()
        Else
            If frmDBBackup.IsDisposed Then
                frmDBBackup = New frm_DBBackup
                frmDBBackup.MdiParent = Me
                frmDBBackup.Sendoption()
                frmDBBackup.Show()
            Else
                Dim bln As Boolean = frmDBBackup.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Passes the click to the help file handler, so both menu items behave alike.
    ''' </summary>
    Private Sub mnu_Help_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_Help.Click
        HelpFileToolStripMenuItem_Click(sender, e)
    End Sub

#End Region

End Class
