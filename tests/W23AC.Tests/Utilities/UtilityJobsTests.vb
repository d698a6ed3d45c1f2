' Drives the main window's utility screens, each test against its own temp database. The
' constructor copies the schema script into a fresh folder and points DBPath at it; Dispose puts
' the old path back. A 200 ms timer runs CloseDialogs throughout each test. It leaves forms opened
' through Open alone and types m_AdminPassword into an admin password prompt. Every other form is
' recorded by type name in m_Dialogs, its message text is kept in m_Messages, and then it is
' closed. Tests assert on those lists in order. Screens are filled through Field lookups by
' control name, and launchers are run by invoking MdiMain's private click handlers.
Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports NORROTIA
Imports W23ACDALC
Imports Xunit

Namespace Utilities
    ''' <summary>
    ''' The utility jobs of the main window (users, admin password options, proxy settings, repair,
    ''' help, live update, backup and restore, certificates, PDFs), each on its own temp database.
    ''' </summary>
    Public Class UtilityJobsTests
        Implements IDisposable

        ''' <summary>
        ''' Unique temp folder for this test's database, backup files and certificate files.
        ''' </summary>
        Private ReadOnly m_Folder As String
        ''' <summary>
        ''' DBPath as it was before this test, put back in Dispose.
        ''' </summary>
        Private ReadOnly m_OldPath As String
        ''' <summary>
        ''' A Windows Forms timer ticks only while messages are pumped, for example by DoEvents or a
        ''' modal dialog's loop. So dialogs are handled only while the test waits on one of these.
        ''' </summary>
        Private WithEvents m_Closer As New Timer With {.Interval = 200}
        ''' <summary>
        ''' Forms the closer must not close: those opened by the test, plus each dialog once it has
        ''' been handled.
        ''' </summary>
        Private ReadOnly m_UnderTest As New List(Of Form)
        ' The texts of the message boxes closed, in order.
        Private ReadOnly m_Messages As New List(Of String)

        ''' <summary>
        ''' xUnit creates a new instance per test, so each test gets its own folder and database.
        ''' </summary>
        Public Sub New()
            m_Folder = Path.Combine(Path.GetTempPath(), "UtilityJobsTests_" & Guid.NewGuid().ToString("N"))
            Directory.CreateDirectory(Path.Combine(m_Folder, "DataBase"))
            File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "DataBase", "CompositionLayer.sql"),
                      Path.Combine(m_Folder, "DataBase", "CompositionLayer.sql"))
            m_OldPath = DatabaseSetup.DBPath
            ' Only the path is set here. The folder holds just the copied schema script.
            DatabaseSetup.DBPath = Path.Combine(m_Folder, "DataBase", "CompositionLayer.mdb")
            ' Started last, after DBPath points at the new database, so dialogs shown during the
            ' test act on it.
            m_Closer.Start()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            m_Closer.Stop()
            ' Restores the path even when the test changed DBPath to a second database.
            DatabaseSetup.DBPath = m_OldPath
        End Sub

        ' The admin password a test types into frm_AdminPwd when a launcher opens it.
        Private m_AdminPassword As String
        ' The dialogs closed, by type name.
        Private ReadOnly m_Dialogs As New List(Of String)
        ''' <summary>
        ''' Admin password prompts already answered. A later tick then skips them instead of typing
        ''' and clicking again before they close.
        ''' </summary>
        Private ReadOnly m_Typed As New List(Of Form)

        Private Sub CloseDialogs() Handles m_Closer.Tick
            For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                ' Handles are checked so a form still being created is left for a later tick.
                ' Forms in m_UnderTest include dialogs handled earlier, so each is recorded once.
                If m_UnderTest.Contains(f) OrElse f.IsDisposed OrElse Not f.IsHandleCreated Then Continue For
                ' A main window an earlier test left open asks before it closes: disposed instead.
                If TypeOf f Is MdiMain Then f.Dispose() : Continue For
                ' Only when a test has set a password. Otherwise the prompt falls through and is
                ' recorded and closed like any other dialog.
                If TypeOf f Is frm_AdminPwd AndAlso m_AdminPassword IsNot Nothing AndAlso Not m_Typed.Contains(f) Then
                    m_Typed.Add(f)
                    Field(Of TextBox)(f, "tx_password").Text = m_AdminPassword
                    ' BeginInvoke posts the click to run after the tick returns, inside the
                    ' dialog's own modal loop. The prompt is not added to m_Dialogs, so only the
                    ' screen it opens is recorded.
                    f.BeginInvoke(New MethodInvoker(AddressOf Field(Of Button)(f, "btn_Submit").PerformClick))
                    Continue For
                End If
                ' Added before Close is posted, so the next tick skips it while the close is
                ' pending.
                m_UnderTest.Add(f)
                m_Dialogs.Add(f.GetType().Name)
                ' Only forms with a private msgbox_text field add to m_Messages. Other dialogs
                ' appear only in m_Dialogs.
                Dim text As FieldInfo = f.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)
                If text IsNot Nothing Then m_Messages.Add(CStr(text.GetValue(f)))
                f.BeginInvoke(New MethodInvoker(AddressOf f.Close))
            Next
        End Sub

        ''' <summary>
        ''' Invokes a private MdiMain handler by name, with the main window as sender. An unknown
        ''' name gives Nothing from GetMethod and a NullReferenceException.
        ''' </summary>
        Private Shared Sub Launch(ByVal main As MdiMain, ByVal handler As String)
            GetType(MdiMain).GetMethod(handler, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(main, {main, EventArgs.Empty})
        End Sub

        ''' <summary>
        ''' Searches child controls recursively and takes the first match. No match throws
        ''' IndexOutOfRangeException; a control of another type throws InvalidCastException.
        ''' </summary>
        Private Shared Function Field(Of T As Control)(ByVal form As Form, ByVal name As String) As T
            Return DirectCast(form.Controls.Find(name, True)(0), T)
        End Function

        ''' <summary>
        ''' Registered in m_UnderTest before Show, so the closer never closes it. DoEvents then runs
        ''' whatever the form posted while loading.
        ''' </summary>
        Private Function Open(Of T As {Form, New})() As T
            Dim f As New T
            m_UnderTest.Add(f)
            f.Show()
            Application.DoEvents()
            Return f
        End Function

        ''' <summary>
        ''' Uses login password pw1 and admin password adm1 each time. Later tests rely on these:
        ''' admin options type adm1, and the login change starts from pw1.
        ''' </summary>
        Private Sub SaveUser(ByVal form As Form, ByVal name As String)
            Field(Of TextBox)(form, "txt_UserName").Text = name
            Field(Of TextBox)(form, "txt_Password").Text = "pw1"
            Field(Of TextBox)(form, "txt_conf_pass").Text = "pw1"
            Field(Of TextBox)(form, "txt_admin_pass").Text = "adm1"
            Field(Of TextBox)(form, "txt_admin_Conf_pass").Text = "adm1"
            Field(Of Button)(form, "Btn_Save").PerformClick()
        End Sub

        <Fact>
        Public Sub CreateUserAddsTheUserOnceAndRefusesTheSameNameAgain()
            Dim form = Open(Of frm_CreateUser)()
            SaveUser(form, "clerk")
            SaveUser(form, "clerk")
            form.Close()
            ' The first save's message, then the refusal of the same name, compared as they stand.
            Assert.Equal({"تم إضافة المستخدم بنجاح", "مستخدم موجود بالفعل"}, m_Messages.ToArray())
            Dim users As DataSet = New W23ACBLL.Token_BLL().GetUser()
            ' A single user row shows the second save stored nothing.
            Assert.Equal(1, users.Tables(NORROTIA.Constants.USERS_TABLE).Rows.Count)
        End Sub

        <Fact>
        Public Sub CreateUserRefusesAConfirmationTypedInOtherCase()
            Dim form = Open(Of frm_CreateUser)()
            Field(Of TextBox)(form, "txt_UserName").Text = "clerk"
            Field(Of TextBox)(form, "txt_Password").Text = "pw1"
            ' Differs from the password only in letter case, so a case-insensitive comparison
            ' would wrongly let it through.
            Field(Of TextBox)(form, "txt_conf_pass").Text = "PW1"
            Field(Of TextBox)(form, "txt_admin_pass").Text = "adm1"
            Field(Of TextBox)(form, "txt_admin_Conf_pass").Text = "adm1"
            Field(Of Button)(form, "Btn_Save").PerformClick()
            form.Close()
            ' Only the one refusal message is expected.
            Assert.Equal({"برجاء إعادة كتابة كلمة المرور صحيحة"}, m_Messages.ToArray())
        End Sub

        <Fact>
        Public Sub AdminPasswordOptionsOpenTheirScreensAfterTheRightPassword()
            Dim form = Open(Of frm_CreateUser)()
            SaveUser(form, "clerk")
            form.Close()
            ' Cleared so only messages and dialogs from the launchers below are checked.
            m_Messages.Clear()
            m_Dialogs.Clear()
            ' From here, the closer answers each admin password prompt with the admin password
            ' SaveUser stored.
            m_AdminPassword = "adm1"
            ' Neither shown nor added to m_UnderTest. The handlers run on the bare instance.
            Dim main As New MdiMain
            Launch(main, "mnu_ChangePassword_Click")
            Launch(main, "mnu_ResetPassword_Click")
            Launch(main, "mnu_AdminSettings_Click")
            ' Both password launchers open Frm_Changepassword, and admin settings opens
            ' Frm_UnisTime. The prompts before them are not recorded.
            Assert.Equal({"Frm_Changepassword", "Frm_Changepassword", "Frm_UnisTime"}, m_Dialogs.ToArray())
            ' No message box at all means the typed admin password was accepted each time.
            Assert.Empty(m_Messages)
            ' Option 1's screen changes the admin password of the user.
            Dim change = Open(Of Frm_Changepassword)()
            ' Ticking the admin box selects the admin password change, which uses adm1 set by
            ' SaveUser.
            Field(Of CheckBox)(change, "chk_admin").Checked = True
            Field(Of TextBox)(change, "txt_oldAdmin_pass").Text = "adm1"
            Field(Of TextBox)(change, "txt_newAdmin_pass").Text = "adm2"
            Field(Of TextBox)(change, "txt_confAdmin_pass").Text = "adm2"
            Field(Of Button)(change, "Btn_save").PerformClick()
            change.Close()
            Assert.Equal({"Password changed sucessfully."}, m_Messages.ToArray())
            ' Option 3's screen keeps the uninstall time and shows it again.
            Dim time = Open(Of Frm_UnisTime)()
            ' Saved by OK, then checked twice: the reopened screen shows it and the BLL returns it
            ' as the number 5000.
            Field(Of TextBox)(time, "txt_time").Text = "5000"
            Field(Of Button)(time, "Btn_ok").PerformClick()
            time = Open(Of Frm_UnisTime)()
            Assert.Equal("5000", Field(Of TextBox)(time, "txt_time").Text)
            time.Close()
            Assert.Equal(5000, New W23ACBLL.Token_BLL().GetUninstallTime())
        End Sub

        <Fact>
        Public Sub ALoginPasswordTypedWithOuterSpacesCanBeChangedAgain()
            Dim form = Open(Of frm_CreateUser)()
            SaveUser(form, "clerk")
            form.Close()
            m_Messages.Clear()
            Dim change = Open(Of Frm_Changepassword)()
            Dim changeTo = Sub(oldPassword As String, newPassword As String)
                               Field(Of CheckBox)(change, "Chk_login").Checked = True
                               Field(Of TextBox)(change, "txt_oldLogin_pass").Text = oldPassword
                               Field(Of TextBox)(change, "txt_newLogin_pass").Text = newPassword
                               Field(Of TextBox)(change, "txt_confLogin_pass").Text = newPassword
                               Field(Of Button)(change, "Btn_save").PerformClick()
                           End Sub
            ' The new password has leading and trailing spaces. The next change passes only if it
            ' was stored with them.
            changeTo("pw1", " pw2 ")
            ' The next change starts from the new password as it was typed.
            changeTo(" pw2 ", "pw3")
            change.Close()
            Assert.Equal({"Password changed sucessfully.", "Password changed sucessfully."}, m_Messages.ToArray())
        End Sub

        <Fact>
        Public Sub ProxySettingsAreWrittenAndReadBack()
            ' The proxy settings are written under StartupPath\SystemData. Deleting it first means
            ' the reopened screen can only show this save.
            Dim folder As String = Path.Combine(Application.StartupPath, "SystemData")
            If Directory.Exists(folder) Then Directory.Delete(folder, True)
            Dim form = Open(Of Frm_ProxySettings)()
            ' Port, user and address go into the unnamed text boxes. Only the port and address are
            ' read back.
            Field(Of TextBox)(form, "WebTextBox3").Text = "8080"
            Field(Of TextBox)(form, "WebTextBox4").Text = "proxyuser"
            Field(Of TextBox)(form, "WebTextBox1").Text = "127.0.0.1"
            Field(Of Button)(form, "btn_Save").PerformClick()
            form.Close()
            Assert.Equal({"Proxy Settings changed successfully"}, m_Messages.ToArray())
            form = Open(Of Frm_ProxySettings)()
            Assert.Equal("8080", Field(Of TextBox)(form, "WebTextBox3").Text)
            Assert.Equal("127.0.0.1", Field(Of TextBox)(form, "WebTextBox1").Text)
            form.Close()
            ' Removed so later runs and other tests start without proxy settings.
            Directory.Delete(folder, True)
        End Sub

        ' A company saved as the company master saves it.
        Private Shared Sub SeedCompany()
            ' In the fresh database this is company 1, which the backup test uses as CompId 1.
            Dim bll As New W23ACBLL.CompanyMaster
            bll.Data_CompanyList.CompanyName = "Acme Private Limited"
            bll.Data_CompanyList.DisplayName = "Acme"
            bll.AddCompanyList()
            ' No login name or password is set, unlike SavedCompany.Save.
            bll.AddLogin()
            bll.AddCompanyMaster()
            bll.AddRegisterofficeAdd()
            bll.AddCorporateofficeAdd()
            Assert.True(bll.Insert(BrasatiaException.BrasatiaException.getNewObject()))
        End Sub

        ''' <summary>
        ''' Pumps messages until the list has items or 10 seconds pass, for screens that fill lists
        ''' after showing. On timeout the empty collection is returned, so the caller's index fails.
        ''' </summary>
        Private Shared Function WaitForItems(ByVal list As ListView) As ListView.ListViewItemCollection
            Dim until As Date = Now.AddSeconds(10)
            While list.Items.Count = 0 AndAlso Now < until
                Application.DoEvents()
            End While
            Return list.Items
        End Function

        <Fact>
        Public Sub RepairWalksTheCompanyRegisterAndReportsSuccess()
            SeedCompany()
            ' RepairDatabase's result is converted with CBool and must be True once a company
            ' exists.
            Assert.True(CBool(New W23ACBLL.UpdateDatabase_BLL().RepairDatabase()))
        End Sub

        <Fact>
        Public Sub HelpFileShipsWhereTheHelpMenuLooksForIt()
            Dim main As New MdiMain
            ' The relative help path is read from the main window's private field.
            Dim help As Object = GetType(MdiMain).GetField("gstrAppHelpFiles", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(main)
            ' Backslashes become the platform's separator, so the path resolves on any OS.
            Assert.True(File.Exists(AppDomain.CurrentDomain.BaseDirectory & CStr(help).Replace("\"c, Path.DirectorySeparatorChar)))
        End Sub

        <Fact>
        Public Sub BackupListsTheCompaniesAndRestoreAddsTheBackedUpCompanyAgain()
            SeedCompany()
            Dim backup = Open(Of WMCASRV.frm_Backuprestore)()
            ' The list is filled after the form shows, so it is awaited.
            Dim listed = WaitForItems(Field(Of ListView)(backup, "BackupListView"))
            ' The first two columns are the company id, 1, and its display name.
            Assert.Equal({"1", "Acme"}, listed(0).SubItems.Cast(Of ListViewItem.ListViewSubItem).Take(2).Select(Function(i) i.Text).ToArray())
            backup.Close()
            ' What the Backup button writes for the ticked company once the file is chosen.
            Dim file As String = Path.Combine(m_Folder, "Acme.cda")
            ' Called directly with what the Backup button would pass, skipping its file dialog.
            Assert.True(App.Buffers.AppSession.BackupFinancialYear(file, New List(Of WMCASRV.ClientBackup) From {New WMCASRV.ClientBackup With {.CompId = 1, .DisplayName = "Acme"}}))

            ' Restore into an empty database.
            Directory.CreateDirectory(Path.Combine(m_Folder, "Empty"))
            IO.File.Copy(Path.Combine(m_Folder, "DataBase", "CompositionLayer.sql"), Path.Combine(m_Folder, "Empty", "CompositionLayer.sql"))
            ' A second, empty database for the restore. Dispose still restores the original path.
            DatabaseSetup.DBPath = Path.Combine(m_Folder, "Empty", "CompositionLayer.mdb")
            Dim restore As New frm_restoredataBase
            m_UnderTest.Add(restore)
            restore.SendOption()
            ' Set after SendOption and before Show, so the screen reads the path when it loads.
            Field(Of TextBox)(restore, "txt_path").Text = file
            restore.Show()
            Dim rows = WaitForItems(Field(Of ListView)(restore, "lvw_filetorestore"))
            Assert.Equal({"1", "Acme", "Acme Private Limited"}, rows(0).SubItems.Cast(Of ListViewItem.ListViewSubItem).Take(3).Select(Function(i) i.Text).ToArray())
            ' Only checked rows are restored.
            rows(0).Checked = True
            ' On the restore screen this button performs the restore.
            Field(Of Button)(restore, "btn_Backup").PerformClick()
            ' Filled with the companies once the restore completes.
            Dim companies = WaitForItems(Field(Of ListView)(restore, "lvw_list"))
            restore.Close()
            Assert.Equal("Acme", companies(0).SubItems(1).Text)
            ' The restored company's database is named after the first column of its row and lies
            ' beside the program.
            Assert.True(IO.File.Exists(Path.Combine(Application.StartupPath, companies(0).Text & ".mdb")))
            ' The restore's working folders and zip are removed if present, so later runs start
            ' clean.
            For Each leftOver As String In {"backup_Company", "Restore_Company"}
                If Directory.Exists(Path.Combine(Application.StartupPath, leftOver)) Then Directory.Delete(Path.Combine(Application.StartupPath, leftOver), True)
            Next
            IO.File.Delete(Path.Combine(Application.StartupPath, "Restore_Company.zip"))
            IO.File.Delete(Path.Combine(Application.StartupPath, companies(0).Text & ".mdb"))
        End Sub

        <Fact>
        Public Sub CertificateBackupCopiesTheStoreAndRestorePutsItBack()
            Dim form = Open(Of frm_CreateUser)()
            ' One user exists before the store is copied, so the copy holds exactly one user.
            SaveUser(form, "clerk")
            ' Backup Certificate saves a copy of the store to the file chosen.
            Dim file As String = Path.Combine(m_Folder, "Envir.certif")
            ' Copying the store file is what Backup Certificate does with the chosen file.
            IO.File.Copy(App.Buffers.AppSession.CertificateStorePath, file)
            ' A second user is added after the copy, giving two users in the live store.
            SaveUser(form, "second")
            form.Close()
            Assert.Equal(2, New W23ACBLL.Token_BLL().GetUser().Tables(0).Rows.Count)
            ' The screen has one text box, for the file, and one button labelled Restore.
            Dim restore = Open(Of WMCASRV.frm_DBBackup)()
            restore.Controls.OfType(Of TextBox)().Single().Text = file
            restore.Controls.OfType(Of Button)().Single(Function(b) b.Text = "Restore").PerformClick()
            ' Back to one user shows the store was replaced by the copy.
            Assert.Equal(1, New W23ACBLL.Token_BLL().GetUser().Tables(0).Rows.Count)
        End Sub

        ' A self-signed certificate and key (openssl, password "secret"), subject C=IN, O=Acme Private Limited, CN=Acme Signer.
        Private Const Pfx As String =
                "MIIGWQIBAzCCBh8GCSqGSIb3DQEHAaCCBhAEggYMMIIGCDCCAwcGCSqGSIb3DQEHBqCCAvgwggL0AgEAMIIC7QYJKoZIhvcNAQcB" &
                "MBwGCiqGSIb3DQEMAQYwDgQI3X2YlJE6PiMCAggAgIICwAGfwspRi3FemAW9FxZ1d4Vv6yWRqUn5dHMJ5x9bY5ffteDILTOuAHgS" &
                "HpX3CUVWHZkG/AcaRnLvk1zV7Ai3tM2rx5BaFgeHsIYmnDWU1D6nl7crfHuejEdfm2lFrS/i1nQjHYb1dDd8pJCid1zcsto3ui1p" &
                "XGZkkadqEs75EbbHcRoB9+/wBnOy4KKyLJpi5gWoVzuH+lC1yIt8pn1kE7AGy36nl0Rybij6q6douTNgNkASGQYGnjdb9Rjyb372" &
                "oNIDWzmmHX+TEZI6uUyW1TowMHXLpJaWs2BaLy9YUu8J6MpN+oGL3niLhVKwPRoTqOoCHo/XUiq/OlqIxx6og3dkRl0761PpnNGh" &
                "YHC/zxgxor9fA1fPdis7gm2lulBs0SA0BVVYV2UbbC5SGI3gfOkfkH/UzyHhy6EV386eFJit/WhswJlh+lJOc95/sjtb/W/FuFt/" &
                "4cv/7lD9hj0qUfiTk56cSXX3Qhm5RrWz8V5z9P+20hGkGrEntrv/e+Q4SL5SxK62A+Qsx8z+bDNJxcHCSZq1Z9+xPJvzGUhibVd0" &
                "mHBc2jnJcJ9JrW9EeQWInljfmbzWf9V+AqMHBBCm0bFlnWA5UXcec3WwGDeJLQZAcpe5HW/9OmLHdhI+wcwmb9hdLUruMcEl1naV" &
                "uQbnFYif7qLQXw4m5BLd18xgbLWDWbJpWWdrsUVNdtMjq0CaCpiKQ0e6S6KgpZimUxUShZWf3Lt1xpEJ0u/BPv/MjxdtEnXPUrQF" &
                "X6S2utLkufk5q6dp1gZuSkwrIkkjsv0ex9oTyjj0wzud1t5vE41/C/+/rhxHTucqliSx++ql4gPzvfTOuYHk0u4uTuda8RyL0GZB" &
                "dXC9rqW4JxqhNXf8cGjAIN81phMSIRDUV3OyqvwSUSpryfGYhJZXfkKPB8acPQAtQcZxSxvYHGfdx17yFaiPMIIC+QYJKoZIhvcN" &
                "AQcBoIIC6gSCAuYwggLiMIIC3gYLKoZIhvcNAQwKAQKgggKmMIICojAcBgoqhkiG9w0BDAEDMA4ECLryX9ZQUw9vAgIIAASCAoA1" &
                "yiOrTOjS3LEd4o5Y9T6c6DLnWF+kh3iyTRdb198iih/bkBtOniKNX+PEpg3eWCY4+oIfZXnO+S+wFDzhmQNfxFiwjKx02gnaTsXG" &
                "52zr92Xbo8CMOz0oYPJBCqUvmYs0TatsPJ5+ojp62a2JIyKwpYiDWYQEMajkiXRCDEG3lbmiAcin2dVPUc7C/5OYu/wPq6Ws4GcU" &
                "pNDlZvy4Byt9RYwz8a7jebhBG8myUi/F6cGWJUIbvYOb6pjw1v2HHSNVheuow8WMTVqoaalyzk+SewucegRLbjpPJytIxNG1kauM" &
                "sTli9Ca1gDEYIJxiOJKA99RQZ4KomzSGsMyjqxPnPZRty71nCxlL8DB+8u6Ye56Ef4j9ZMV2KvlSP76RqIoABUBIWwky7fBAo0Yt" &
                "snait/xw2i6VQACIPWtKY/4V0aZckkkN5FzHO+UGSg8g8WV+blMVtFxNxCkRah7v+Fk4w5hS5Fmsasf/oxCbGsA+3yr1oJJCsips" &
                "PEdpRn+jDpjO0UmnUIhKvlrkTIMjozBo+MWQoJiVbFUSkjeuHWFTFZRoMCK7JtiN2ZNCS0W1/tGpYannMPmz9mHOMs26rtTlvPrc" &
                "UkXKlLG+rflz1v0Ol7+EM9OdIxLjI7Wm+ff1dez7ytjCMt5BS3LPa3FW8cNAgBL1NHaCHkDJfZAV5PQglorKfEYPhSC6CQXTtdFl" &
                "C6BeHjuAddQVqAvEalSX5eJ00W9aak+mhkGu5MPTC5VnVsH1/KVaIxDQCMZpGD8CWNyX5kz79UwedZmueifVAp1RpUPc16Sv3jnH" &
                "GflgJUAzQwdnaeLUF8ZLt8rwYyhQY2QXFOOycofdSuBlBDPZvdJIMSUwIwYJKoZIhvcNAQkVMRYEFPHLz3nfEVtv75Or6eMetCV2" &
                "cP4NMDEwITAJBgUrDgMCGgUABBRZpfy33MnqCfPP3w+tJNmASHl52wQIUjwqjdq+kEgCAggA"

        <Fact>
        Public Sub ImportedCertificateIsSavedAndListed()
            Dim file As String = Path.Combine(m_Folder, "signer.pfx")
            ' Written to disk from the embedded certificate, because the import screen takes a
            ' file path.
            IO.File.WriteAllBytes(file, Convert.FromBase64String(Pfx))
            Dim import = Open(Of frm_OpenDialog)()
            Field(Of TextBox)(import, "txt_Path").Text = file
            Field(Of TextBox)(import, "txt_Pwd").Text = "secret"
            ' The certificate's password is typed with it. One success message is expected.
            Field(Of Button)(import, "btn_OK").PerformClick()
            Assert.Equal({"Certificate imported successfully"}, m_Messages.ToArray())
            Dim list As New frm_CertList
            m_UnderTest.Add(list)
            ' SendOption before Show, as the launcher opens it.
            list.SendOption()
            list.Show()
            Dim rows = WaitForItems(Field(Of ListView)(list, "list_pfx"))
            list.Close()
            ' The second column holds the organisation from the certificate's subject.
            Assert.Equal("Acme Private Limited", rows(0).SubItems(1).Text)
            ' The expiry column is compared with the same short date format of the current
            ' culture, read from the file.
            Assert.Equal(New System.Security.Cryptography.X509Certificates.X509Certificate2(file, "secret").NotAfter.ToShortDateString(), rows(0).SubItems(3).Text)
        End Sub

        ' A self-signed certificate whose subject is only "O=Acme Private Limited, CN=Acme Signer" (no country),
        ' so the organisation is the last part of the name as .NET writes it; password "secret".
        Private Const PfxNoCountry As String =
                "MIIGQQIBAzCCBgcGCSqGSIb3DQEHAaCCBfgEggX0MIIF8DCCAu8GCSqGSIb3DQEHBqCCAuAwggLcAgEAMIIC1QYJKoZIhvcNAQcB" &
                "MBwGCiqGSIb3DQEMAQYwDgQIGn/5/+iyNmACAggAgIICqO3bLsR/MMtIiYCaXdKXDICudqFD7l7CXSDNdBxDRCS9YgJQHGmEzKue" &
                "XBY8b8x7mna5Ctid0EieBOMqiY8BgLwyoepr4OzHEMjHlyzxCiYtr3q/XbXwf0ZEXrXjLVBnMkhCHJcKS8GiITDB6//my3IWp0wv" &
                "WQkjA6zYLPmmR2Q5wD6gkHdjBQg25/VD+LDi5CGVyYECHIR1XsUTI7yVgUn72A4MBeKVm/ZN0TlGrz3aYibfyfgWOI0Abb1AjXeD" &
                "GrdVLpBOEhM9pGqWE9xfxI6OsuK/5Sutgyx2gYot2abpe3Ao2Rb0bbyG4cb3nDQm9wkr+x/axF//H9fXzYZzUnrcxwO2ji3cvg9v" &
                "FXiW/MI7l8zF46Rb7uTm1yCFnY1QVVsTPVAEgyNlSMe+iPwpH+QNTrUhRFLYo9Lb+a2ANON6tD/PwVhAbU6ukfJwLsPx/N1goFy4" &
                "5MSfu46nNnq4MOV1QaLpBbMYg7W6DvEoujtLtIuEaTHcyfLoaStKDAhExAVRFSQ4Z5QGPsSykeJ72VTGThxGxHGRQgJKzacj9+Pi" &
                "n4Kyzs2hi7ORnCT/bylk/DSE+zvGzzLlttS2apN24AWuwspSEBuonH9EvmYcicgI80n+lojsBHyzPF2g1sGjBkpF3yHq1KeTy4Pd" &
                "vlHIDIlUkLQaGEh15ysZgZ5h9ishRQ0CmDnp8jRzECuqwhIifsTWoc5Gz32XE0ZBrEP/F2fVoCd9Or0xb6FGqCSjeml1KjIAj01n" &
                "URAdFlFRsJMrFB+nfLy9BwQg9N83fSA7qybPASjfkPf4xmwqSeUfocfAJTvTIkm0gq+iMfreNvmD0o8kbviGZE613y3Yzkx2PG9X" &
                "Yy2jS9oI7ATvPAYlJXuWVBju5rMBUlb3/Tg/RefL3uSWtCYNlCalMIIC+QYJKoZIhvcNAQcBoIIC6gSCAuYwggLiMIIC3gYLKoZI" &
                "hvcNAQwKAQKgggKmMIICojAcBgoqhkiG9w0BDAEDMA4ECHuhUf+RqRnJAgIIAASCAoD+FJG1h1UW0eynzzWJNC0WIzpCpZiyP8up" &
                "MuTMkj1lVNSuy6H+DCTb0yauZAEaDPJnMfDlhBGx8RbbeuosEJ0287GN56lSFVFiL62scy3oNWJGXmsP8bMgWlKzCDPouTeOydNt" &
                "43UeqxKLSOTsUiD1Siq4aKkj5bdMFXfxiJkhxe67PjQrrFguO4R9OGaLE8jOsVX+LiX/fgpX5kj7pFehOP1eH3FlOw+oYJagT6ZP" &
                "bYNPruYQZKJLUVTJrMiJBtFseVfGCnVWkSSZqnvv0KqFY9Lqso/2x9RBklfvQ7xeCvN2zZvlxPjj7fCxlWMXE4CfCe1zc/qsyNkJ" &
                "EkFTMVdLB1ByzBbQmzJY9+iut9Az4zOub1I3hzvvmS6oLCg8ZVhds+gvfhwpze6EFReNQxKWVMXNhx4gxojlYkArWAsF+nFOOJ2Q" &
                "/tt7tPsmuypw7SKCHrmYyArCCQTqe1EiclKE63CLbDkQ9LxJ8rzZ7ROGcvX62S2XJ0Iztf/S2qOIMyq4oQOTaYHTdQ0Wt8mmtpOv" &
                "qWJ7whk4OP2uziwj5os4IkSPjsqsQ+xz54Eaat4ulAMI0TNMXs0NeWNTO8d6f/HVC3Fc7rRIGiDbEeEcmfQOoRCV3uakW5Bj7jpV" &
                "3r/A290RxqLrfafgGcjD20KBMVG+DCeNAPu1sZh2QwkDX33wiM7KFS7tweJFbK/+Zlx1wuhCNkPJeaHrOHqTzMKW8GpoRIesiKYW" &
                "VSqzPesxLPXKlDM21NbLO8fVmqrU5o9wGYgn/V8hwzC6alcN57YvDj2zMEtJv7yt+LCnfg3xmxJ3BjVhVpjpmVS+H/tzFobS+eqN" &
                "ytentd7/GEPzAVu9hXr7MSUwIwYJKoZIhvcNAQkVMRYEFF2dkvfcZtuP4FuWb74PLaIzJDmxMDEwITAJBgUrDgMCGgUABBSpeUlh" &
                "aehK4MYuxcTdAvivIEikWwQIpXKXbPQsgkkCAggA"

        <Fact>
        Public Sub CertificateWithNoCountryInItsSubjectIsImportedUnderItsOrganisation()
            Dim file As String = Path.Combine(m_Folder, "nocountry.pfx")
            ' Same flow as the import test above, with a subject that has no country part.
            IO.File.WriteAllBytes(file, Convert.FromBase64String(PfxNoCountry))
            Dim import = Open(Of frm_OpenDialog)()
            Field(Of TextBox)(import, "txt_Path").Text = file
            Field(Of TextBox)(import, "txt_Pwd").Text = "secret"
            Field(Of Button)(import, "btn_OK").PerformClick()
            Assert.Equal({"Certificate imported successfully"}, m_Messages.ToArray())
            Dim list As New frm_CertList
            m_UnderTest.Add(list)
            list.SendOption()
            list.Show()
            Dim rows = WaitForItems(Field(Of ListView)(list, "list_pfx"))
            list.Close()
            ' The organisation is still found when it is the last part of the subject name.
            Assert.Equal("Acme Private Limited", rows(0).SubItems(1).Text)
        End Sub

        <Fact>
        Public Sub PrintAdt1WritesTheCompanyAndItsAuditorFromTheSavedAdt1()
            ' The company (CIN, registered office) and an auditor with its address, as their masters save them.
            SavedCompany.Save("Acme Private Limited", Sub(c)
                                                          ' Filled through setFields before the save, so the
                                                          ' company master stores them with the company.
                                                          c.Data_CompanyMaster.CompanyCIN = "U12345MH2020PTC123456"
                                                          c.Data_AddressReg.Line1 = "12 Marine Drive"
                                                          c.Data_AddressReg.City = "Mumbai"
                                                          c.Data_AddressReg.email = "info@acme.in"
                                                      End Sub)
            ' The saved company is id 1 in the fresh database. The auditor, ADT-1 and launcher use
            ' the current company id.
            CLSCompny.c_CompId = 1
            Dim auditor As New W23ACBLL.AuditorMaster
            auditor.Data_AuditMaster.AuditorName = "Shah and Co" : auditor.Data_AuditMaster.DisplayName = "Shah"
            auditor.AddAuditorList()
            auditor.Data_AddressAuditor.Line1 = "4 Park Street" : auditor.Data_AddressAuditor.Pin = "700016" : auditor.Data_AddressAuditor.email = "audit@shah.in"
            auditor.AddAuditorAdress()
            ' Saved against company 1. The ADT-1 below refers to this auditor as id 1.
            Assert.True(auditor.Insert(BrasatiaException.BrasatiaException.getNewObject(), 1))
            ' The ADT-1 filing that appoints it, as the ADT-1 screen's save sends it.
            Dim adt1 As New W23ACBLL.FormADT1_BLL
            ' Ids are set to 0 before each add, as the ADT-1 screen's save sends them.
            adt1.Data_MasterFormADT_1.Id = 0 : adt1.ADDMasterFormADT_1()
            adt1.Data_ADT1_AuditorDetails.ID = 0 : adt1.Data_ADT1_AuditorDetails.AuditorId = 1 : adt1.AddADT1_AuditorDetailsList()
            ' A result above zero means the filing was stored for company 1.
            Assert.True(adt1.Insert(1, BrasatiaException.BrasatiaException.getNewObject()) > 0)
            ' The launcher reads the template and writes beside the running exe.
            Dim exe As String = Application.StartupPath
            Directory.CreateDirectory(Path.Combine(exe, "PDFData"))
            Directory.CreateDirectory(Path.Combine(exe, "Output"))
            For Each name As String In {"ADT-1_25092017.pdf", "img.png"}
                ' Overwrites any earlier copy, so the launcher reads this template.
                IO.File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "PDFData", name), Path.Combine(exe, "PDFData", name), True)
            Next
            Try
                ' The launcher writes Output\ADT-1.pdf beside the running program.
                Launch(New MdiMain, "Prt_ADT1_Click")
                Dim reader As New iTextSharp.text.pdf.PdfReader(Path.Combine(exe, "Output", "ADT-1.pdf"))
                ' The page's raw content stream is decoded as ASCII, so the printed literals are
                ' searchable as text.
                Dim page As String = Text.Encoding.ASCII.GetString(reader.GetPageContent(1))
                reader.Close()
                ' The kerned runs joined: [(Acme Pr)-15(iv)25(ate Limited)] is the text "Acme Private Limited".
                page = Text.RegularExpressions.Regex.Replace(page, "\)-?\d+\(", "")
                ' Each value must appear as one whole literal after the runs are joined.
                For Each printed As String In {"(Acme Private Limited)", "(U12345MH2020PTC123456)", "(12 Marine Drive)", "(info@acme.in)", "(Shah and Co)", "(4 Park Street)", "(700016)", "(audit@shah.in)"}
                    Assert.Contains(printed, page)
                Next
            Finally
                ' Removed in Finally, so a failed launch does not leave the folders for the next
                ' test.
                Directory.Delete(Path.Combine(exe, "PDFData"), True)
                Directory.Delete(Path.Combine(exe, "Output"), True)
            End Try
        End Sub

        <Fact>
        Public Sub ReportViewersFindTheirPdfs()
            For Each name As String In {"BorangE.pdf", "21A7C.Pdf", "22B7C.Pdf", "179687.Pdf", "8As7C.Pdf", "10A7C.Pdf", "11B7C.Pdf", "49A7C.Pdf"}
                ' The file name is the assertion message, so a failure names the missing PDF.
                Assert.True(IO.File.Exists(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Output", "Reports", name)), name)
            Next
        End Sub

        <Fact>
        Public Sub WordPrintoutIsTurnedIntoPdfThroughTheWordStandIn()
            Dim doc As String = Path.Combine(m_Folder, "Resolution.rtf"), pdf As String = Path.Combine(m_Folder, "Resolution.pdf")
            ' A one-paragraph RTF document, so the converted page holds one known line.
            IO.File.WriteAllText(doc, "{\rtf1\ansi Board resolution of Acme Private Limited\par}")
            WebUtilCs.PdfConverter.ConvertWordToPdf(doc, pdf)
            Dim reader As New iTextSharp.text.pdf.PdfReader(pdf)
            ' The paragraph must appear as a single text literal on the first page.
            Assert.Contains("(Board resolution of Acme Private Limited)", Text.Encoding.ASCII.GetString(reader.GetPageContent(1)))
            reader.Close()
            ' The document converted is left as it was.
            Assert.Equal("{\rtf1\ansi Board resolution of Acme Private Limited\par}", IO.File.ReadAllText(doc))
        End Sub
    End Class
End Namespace
