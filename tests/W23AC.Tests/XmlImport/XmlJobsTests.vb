' Sets up a temporary database and folder for each XML generation and import test, runs the
' program's own screens and import classes on the UI thread, and checks what they save and write.
' The constructor points DatabaseSetup.DBPath at the new database and saves one company. Dispose
' closes the forms, stops the local servers and restores the path and the McaHost setting. While a
' job blocks in a modal window, the m_Closer timer's CloseDialogs answers it: it fills file
' dialogs from m_PickFile, hands dialogs to m_Drive, and closes the rest after keeping their text
' in m_Messages. Tests therefore set m_PickFile or m_Drive before the click that opens a dialog,
' then call Pump so the timer and the forms' events get to run.
Imports System.IO
Imports System.Windows.Forms
Imports NORROTIA
Imports W23ACDALC
Imports Xunit

Namespace XmlImport
    ''' <summary>
    ''' The XML generation and import jobs, each started as its launcher starts it, on a temp
    ''' database holding one saved company and a chosen year. Needs a display (Xvfb).
    ''' </summary>
    Partial Public Class XmlJobsTests
        Implements IDisposable

        ''' <summary>
        ''' Root of this test's files: the DataBase folder, the copies ImportMany makes and the
        ''' answers given to file dialogs. A new GUID per test instance keeps tests from sharing a
        ''' database.
        ''' </summary>
        Private ReadOnly m_Folder As String
        ''' <summary>
        ''' The DBPath in force before this test, which Dispose puts back so later tests don't open
        ''' this test's database.
        ''' </summary>
        Private ReadOnly m_OldPath As String
        ''' <summary>
        ''' A Windows Forms timer ticks on the UI thread, so CloseDialogs still runs inside a modal
        ''' dialog's message loop and during Pump's DoEvents, about every 300 ms.
        ''' </summary>
        Private WithEvents m_Closer As New Timer With {.Interval = 300}
        ''' <summary>
        ''' Forms this test owns. CloseDialogs leaves them alone and Dispose closes them. Dialogs
        ''' that m_Drive accepted are added here so a later tick does not close them as messages.
        ''' </summary>
        Private ReadOnly m_UnderTest As New List(Of Form)
        ''' <summary>
        ''' The text of every modal window CloseDialogs closed, in order. Asserts look for expected
        ''' messages, and failure texts join them with "|".
        ''' </summary>
        Private ReadOnly m_Messages As New List(Of String)

        Public Sub New()
            m_Folder = Path.Combine(Path.GetTempPath(), "XmlJobs_" & Guid.NewGuid().ToString("N"))
            Directory.CreateDirectory(Path.Combine(m_Folder, "DataBase"))
            ' The SQL script goes into the new DataBase folder, beside the .mdb path that DBPath
            ' is set to next.
            File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "DataBase", "CompositionLayer.sql"),
                      Path.Combine(m_Folder, "DataBase", "CompositionLayer.sql"))
            ' Read before DBPath is overwritten. Otherwise Dispose would restore this test's own
            ' path.
            m_OldPath = DatabaseSetup.DBPath
            DatabaseSetup.DBPath = Path.Combine(m_Folder, "DataBase", "CompositionLayer.mdb")
            ' Names registered by earlier tests point at their own folders: this test's database replaces them.
            ConClass.CreateAccessConnection(DatabaseSetup.DBPath, "", DatabaseSetup.DBCompPwd, DatabaseSetup.DBOrganisation)
            ' The company is saved with a fixed CIN. Its id is then taken as 1, and the financial
            ' year is set to 2023, the year the screens and imports work under.
            SavedCompany.Save(setFields:=Sub(bll) bll.Data_CompanyMaster.CompanyCIN = "U12345MH2010PTC123456")
            CLSCompny.c_CompId = 1
            Global.Brasatia.Web.WebUtil23AC.FormUtil.FinancialYear = 2023
            ' Started last, once the database and company exist, so every dialog the test raises
            ' after this is answered.
            m_Closer.Start()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            ' Stopped first, so no tick acts on forms while they are being closed.
            m_Closer.Stop()
            For Each f As Form In m_UnderTest
                ' Forms that already closed themselves are skipped. An MdiMain is disposed rather
                ' than closed, the same way CloseDialogs treats it.
                If Not f.IsDisposed Then If TypeOf f Is NORROTIA.MdiMain Then f.Dispose() Else f.Close()
            Next
            ' Puts McaHost back to a loopback value with no port, so a later test never reaches
            ' this test's host or portal.
            NORROTIA.My.MySettings.Default("McaHost") = "http://127.0.0.1"
            ' Closing the listener makes the server thread's blocking GetContext throw. The
            ' thread's catch-all then ends its loop.
            If m_Host IsNot Nothing Then m_Host.Close()
            ' Stopping the socket listener makes AcceptTcpClient throw a SocketException, which
            ' ends the portal thread.
            If m_Portal IsNot Nothing Then m_Portal.Stop()
            DatabaseSetup.DBPath = m_OldPath
        End Sub

        ' Modal message boxes are closed, and their text kept.
        Private Sub CloseDialogs() Handles m_Closer.Tick
            ' The list is copied first, because closing a form changes Application.OpenForms while
            ' the loop runs.
            For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                ' A file or folder dialog is answered only while m_PickFile holds a path. It is
                ' cleared after one use, so with no path a later dialog falls to the last branch
                ' and is closed, which cancels it.
                If Not m_UnderTest.Contains(f) AndAlso f.Modal AndAlso m_PickFile IsNot Nothing AndAlso f.GetType().FullName.Contains("CommonDialog") Then
                    AnswerFileDialog(f, m_PickFile)
                    m_PickFile = Nothing
                ElseIf Not m_UnderTest.Contains(f) AndAlso f.Modal AndAlso m_Drive IsNot Nothing AndAlso m_Drive(f) Then
                    ' m_Drive has already done its work on the dialog inside the tick. When it
                    ' returns False, this branch fails and the next one closes the dialog as a
                    ' message.
                    m_UnderTest.Add(f) ' a dialog the test works in (m_Drive)
                ElseIf Not m_UnderTest.Contains(f) AndAlso f.Modal Then
                    ' A form type that holds a private msgbox_text field gives that text. Any
                    ' other modal gives its caption.
                    Dim text = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                    m_Messages.Add(If(text Is Nothing, f.Text, CStr(text.GetValue(f))))
                    If TypeOf f Is NORROTIA.MdiMain Then f.Dispose() Else f.Close()
                End If
            Next
        End Sub

        ''' <summary>
        ''' The path the next file or folder dialog is answered with, set just before the call that
        ''' opens the dialog. The balance sheet test leaves it unset on purpose to get a cancelled
        ''' picker.
        ''' </summary>
        Private m_PickFile As String

        ''' <summary>Mono's file dialog answered: the file name goes into its name box (a folder dialog's
        ''' folder is chosen as its tree would), then Open, OK or Save.</summary>
        Friend Shared Sub AnswerFileDialog(ByVal f As Form, ByVal path As String)
            ' Flattens the controls one level down: each top-level control plus its direct
            ' children. Controls nested deeper are not searched.
            Dim all = f.Controls.Cast(Of Control)().SelectMany(Function(c) {c}.Concat(c.Controls.Cast(Of Control)())).ToList()
            ' A tree view marks a folder browser. The path is set on the FolderBrowserDialog that
            ' owns it, found through its private owner field.
            If all.OfType(Of TreeView)().Any() Then
                DirectCast(f.GetType().GetField("owner", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f), FolderBrowserDialog).SelectedPath = path
            Else
                ' The name box is the first combo box of exactly the ComboBox type that can be
                ' typed in and does not show a filter such as "(*.". The file type list fails
                ' these tests.
                all.OfType(Of ComboBox)().First(Function(c) c.GetType() Is GetType(ComboBox) AndAlso Not c.Text.Contains("(*.") AndAlso c.DropDownStyle <> ComboBoxStyle.DropDownList).Text = path
            End If
            ' First throws when no button has one of these captions, which fails the test inside
            ' the timer tick.
            all.OfType(Of Button)().First(Function(b) b.Text = "Open" OrElse b.Text = "OK" OrElse b.Text = "Save").PerformClick()
        End Sub
        ''' <summary>
        ''' Called with each modal dialog this test does not own, until the test ends. It returns
        ''' True when it has worked the dialog, and False to let CloseDialogs close it.
        ''' </summary>
        Private m_Drive As Func(Of Form, Boolean)

        Private Shared Function Field(Of T As Control)(ByVal form As Form, ByVal name As String) As T
            ' Find searches all nested containers. A name it does not find fails with an index
            ' error on the empty result.
            Return DirectCast(form.Controls.Find(name, True)(0), T)
        End Function

        ' The data layer's own OleDb command (its stand-in over SQLite).
        Private Shared Function Command(ByVal sql As String) As Object
            ' The command type is looked up by name in the data layer's own assembly and used
            ' late-bound, so CommandText is set without a compile-time reference to that type.
            Dim cmd As Object = Activator.CreateInstance(GetType(ConClass).Assembly.GetType("System.Data.OleDb.OleDbCommand"))
            cmd.CommandText = sql
            Return cmd
        End Function

        Friend Shared Function Rows(ByVal sql As String) As DataTable
            ' The connection name is registered again on every call, pointing at the current
            ' DBPath, so it always reaches this test's database.
            ConClass.CreateAccessConnection(DatabaseSetup.DBPath, "", DatabaseSetup.DBCompPwd, "XmlJobsTests")
            Dim con As New ConClass("XmlJobsTests")
            Assert.True(con.Open())
            Dim ds As DataSet = con.GetDataSet(Command(sql))
            con.Close()
            ' Only the first table of the result set is returned.
            Return ds.Tables(0)
        End Function

        Private Shared Sub Exec(ByVal sql As String)
            ' Same connection set-up as Rows, but for a statement that returns no rows; a failed
            ' open fails the test.
            ConClass.CreateAccessConnection(DatabaseSetup.DBPath, "", DatabaseSetup.DBCompPwd, "XmlJobsTests")
            Dim con As New ConClass("XmlJobsTests")
            Assert.True(con.Open())
            con.ExecuteNonQuery(Command(sql))
            con.Close()
        End Sub

        ''' <summary>
        ''' Keeps the message loop turning for ms milliseconds, in 20 ms sleeps, so timers,
        ''' BeginInvoke calls and the screens' events run. Pump(300) allows about one m_Closer tick.
        ''' </summary>
        Private Shared Sub Pump(Optional ByVal ms As Integer = 1500)
            Dim stopAt As Date = Date.Now.AddMilliseconds(ms)
            Do While Date.Now < stopAt
                Application.DoEvents()
                Threading.Thread.Sleep(20)
            Loop
        End Sub

        <Fact>
        Public Sub Form23ACANewSavesItsRowsAndReloadsThem()
            ' Seeds the product master, so the description saved with code 8471 can be checked as
            ' "Computers".
            Exec("INSERT INTO ProductService_Master (ProductServiceCode, ProductServiceDesc) VALUES ('8471', 'Computers')")
            Dim frm As New frm_GenerateXML23ACANew
            m_UnderTest.Add(frm)
            frm.SendOption()
            frm.Show()
            Pump()
            Dim grid = Field(Of DataGridView)(frm, "gdv_23ACA")
            ' Cells are set by column index: 0 is the code, 2 the turnover, 5 and 6 the
            ' highest-turnover code and its text.
            Dim r As Integer = grid.Rows.Add()
            grid.Rows(r).Cells(0).Value = "8471"
            grid.Rows(r).Cells(2).Value = "1500"
            grid.Rows(r).Cells(3).Value = "100"
            grid.Rows(r).Cells(5).Value = "84713010"
            grid.Rows(r).Cells(6).Value = "Laptops"
            Field(Of Button)(frm, "btn_Save").PerformClick()
            Pump(500)
            Dim saved = Rows("SELECT * FROM GenXML23ACA")
            Assert.True(saved.Rows.Count = 1, String.Join("|", m_Messages))
            Assert.Equal("Computers", saved.Rows(0)("Pro_Cat_Desc"))
            Assert.Equal(1500.0, CDbl(saved.Rows(0)("Turnover_Pro_service_Cat")))
            ' The grid still holds the entered code after the save.
            Assert.Equal("84713010", grid.Rows(0).Cells(5).Value)
        End Sub

        <Fact>
        Public Sub Form23ACAXmlHoldsTheRowsSavedOnItsScreen()
            Exec("INSERT INTO ProductService_Master (ProductServiceCode, ProductServiceDesc) VALUES ('8471', 'Computers')")
            ' As its menu item (M6:74) opens it past ChkValue (XmlMenusOpenTheirScreensForTheCompanyAndYear);
            ' the summary opens in the main window (not shown).
            Dim main As New MdiMain
            m_UnderTest.Add(main)
            ' The screen opens its summary through the global main window, so one has to exist
            ' before the screen is built.
            gg_MdiMain = main
            ' Each call builds, registers and shows a new instance, so the second screen loads
            ' only what the first one saved.
            Dim open = Function() As frm_GenerateXML23ACA
                           Dim f As New frm_GenerateXML23ACA
                           m_UnderTest.Add(f)
                           f.SendOption()
                           f.Show()
                           Pump()
                           Return f
                       End Function
            Dim frm = open()
            For Each name In {"gdv_23ACA", "btn_Save", "btn_gen_PDF"}
                AssertPlaced(Field(Of Control)(frm, name))
            Next
            Dim grid = Field(Of DataGridView)(frm, "gdv_23ACA")
            Dim r As Integer = grid.Rows.Add()
            grid.Rows(r).Cells(0).Value = "8471"
            ' Here column 3 takes the highest-turnover code and column 5 the amount, the reverse
            ' of the order the New screen uses.
            grid.Rows(r).Cells(2).Value = "1200"
            grid.Rows(r).Cells(3).Value = "84713010"
            grid.Rows(r).Cells(5).Value = "100"
            Field(Of Button)(frm, "btn_Save").PerformClick()
            Pump(500)
            ' Closed before reopening, so the second instance reads the row from the database.
            frm.Close()
            ' Reopened, the grid shows the saved row, and an edit to it updates that row.
            frm = open()
            grid = Field(Of DataGridView)(frm, "gdv_23ACA")
            Assert.Equal("1200", CStr(grid.Rows(0).Cells(2).Value))
            grid.Rows(0).Cells(2).Value = "1500"
            Field(Of Button)(frm, "btn_Save").PerformClick()
            Pump(500)
            ' Single fails on two rows, so the edit must have updated the saved row rather than
            ' added one.
            Assert.Equal(1500.0, CDbl(Rows("SELECT Turnover_Pro_service_Cat FROM GenXML23ACA").Rows.Cast(Of DataRow).Single()(0)))
            Dim folder As String = Path.Combine(Application.StartupPath, "Excel_Files")
            Directory.CreateDirectory(folder)
            ' A snapshot of the folder, so the generated file is found as the one new name.
            Dim before = Directory.GetFiles(folder)
            Field(Of Button)(frm, "btn_gen_PDF").PerformClick()
            Pump(500)
            Dim made = Directory.GetFiles(folder).Except(before).ToList()
            ' The summary windows that generation opens are not in m_UnderTest, so they are closed
            ' here.
            For Each f As Form In Application.OpenForms.OfType(Of frm_ViewSummary)().ToList()
                f.Close()
            Next
            Assert.True(made.Count = 1, String.Join("|", m_Messages))
            Dim xml As String = File.ReadAllText(made(0))
            File.Delete(made(0))
            ' The first GenXML23ACA element under the root holds the single saved row; each value
            ' is compared as text.
            Dim item = Global.System.Xml.Linq.XDocument.Parse(xml).Root.Elements("GenXML23ACA").First()
            Assert.Equal("8471", item.Element("ProductCode").Value)
            Assert.Equal("Computers", item.Element("Pro_Cat_Desc").Value)
            Assert.Equal("1500", item.Element("Turnover_Pro_service_Cat").Value)
            Assert.Equal("84713010", item.Element("Hghst_Trnovr_Pro_Srvc_Code").Value)
            Assert.Equal("100", item.Element("Trnovr_Hghst_Contributing_Pro_Srvc").Value)
        End Sub

        <Fact>
        Public Sub Form23ACAViewCodesButtonIsReachedAndAnswers()
            ' As its menu item (M6:74) opens it.
            Dim main As New MdiMain
            m_UnderTest.Add(main)
            gg_MdiMain = main
            Dim frm As New frm_GenerateXML23ACA
            m_UnderTest.Add(frm)
            frm.SendOption()
            frm.Show()
            Pump()
            ' The code list button lies on the form at its designed size, and a click on it answers.
            Dim view = Field(Of Button)(frm, "btn_viewitc_code")
            AssertPlaced(view)
            view.PerformClick()
            Pump(500)
            ' The click counts as answered when it raises a message box with this text.
            Assert.Contains("File does not exist.", m_Messages)
        End Sub

        ' A file of this folder (fixtures ship beside the tests, not with the program).
        Private Shared Function Fixture(ByVal name As String) As String
            ' Walks up from the runner's folder until one holds XmlImport\name. If the name is
            ' found nowhere, the walk runs past the root and fails with a null error.
            Dim dir As New DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory)
            Do Until File.Exists(Path.Combine(dir.FullName, "XmlImport", name))
                dir = dir.Parent
            Loop
            Return Path.Combine(dir.FullName, "XmlImport", name)
        End Function

        ' The prefill host, on this machine by the McaHost setting, answers every request with the fixture.
        Private m_Host As Global.System.Net.HttpListener
        ''' <summary>
        ''' Request bodies the prefill host received, in arrival order. Tests assert that exactly
        ''' one came.
        ''' </summary>
        Private ReadOnly m_Requests As New List(Of String)
        ''' <summary>
        ''' Request paths the portal received, in order, compared to the expected sequence in the
        ''' login test.
        ''' </summary>
        Private ReadOnly m_Paths As New List(Of String)
        Private Sub StartMcaHost()
            ' Port 0 asks the system for a free port. The probe is stopped so that HttpListener
            ' can bind that same port.
            Dim probe As New Global.System.Net.Sockets.TcpListener(Global.System.Net.IPAddress.Loopback, 0)
            probe.Start()
            Dim port As Integer = CType(probe.LocalEndpoint, Global.System.Net.IPEndPoint).Port
            probe.Stop()
            m_Host = New Global.System.Net.HttpListener
            m_Host.Prefixes.Add("http://127.0.0.1:" & port & "/")
            m_Host.Start()
            ' Read once; every request gets these same bytes, whatever it asks.
            Dim answer As Byte() = File.ReadAllBytes(Fixture("McaPrefillAnswer.html"))
            Dim server As New Threading.Thread(Sub()
                                                   Try
                                                       Do
                                                           ' GetContext blocks until a request arrives or the
                                                           ' listener is closed.
                                                           Dim ctx = m_Host.GetContext()
                                                           ' The whole request body is kept. For the company
                                                           ' prefill it is companyID= followed by the CIN typed
                                                           ' on the screen.
                                                           m_Requests.Add(New StreamReader(ctx.Request.InputStream).ReadToEnd())
                                                           ctx.Response.OutputStream.Write(answer, 0, answer.Length)
                                                           ctx.Response.Close()
                                                       Loop
                                                   Catch ex As Exception
                                                   End Try
                                               End Sub) With {.IsBackground = True}
            server.Start()
            ' Points the program's McaHost setting at this listener's port.
            NORROTIA.My.MySettings.Default("McaHost") = "http://127.0.0.1:" & port
        End Sub

        <Fact>
        Public Sub PrefillFillsTheCompanyMasterFromTheMcaHost()
            StartMcaHost()
            Dim frm As New Frm_CompanyMas
            m_UnderTest.Add(frm)
            frm.SendOption(0, False)
            frm.Show()
            Pump(300)
            AssertReachable(frm, Field(Of TextBox)(frm, "txtCINNo"))
            AssertReachable(frm, Field(Of Button)(frm, "btnPreFill"))
            Field(Of TextBox)(frm, "txtCINNo").Text = "U72200MH2009PTC191234"
            Field(Of Button)(frm, "btnPreFill").PerformClick()
            Pump(300)
            ' One prefill click makes exactly one request, and its body carries the CIN.
            Assert.Equal("companyID=U72200MH2009PTC191234", m_Requests.Single())
            Assert.Equal("ACME SOFTWARE PRIVATE LIMITED", Field(Of TextBox)(frm, "NewCompanyControl1_companyname").Text)
            Assert.Equal("info@acme.example", Field(Of TextBox)(frm, "WebText_RegEmail").Text.ToLower)
            Assert.Contains("400050", Field(Of TextBox)(frm, "WebText_RegPin").Text)
            ' Saved as a new company, with what the prefill filled.
            Field(Of TextBox)(frm, "NewCompanyControl1_DisplayName").Text = "Acme"
            Field(Of TextBox)(frm, "WebText_Username").Text = "user"
            Field(Of TextBox)(frm, "WebText_Password").Text = "pw"
            Field(Of Button)(frm, "Button_Save").PerformClick()
            Pump(300)
            ' Exactly one saved company row carries the name that the prefill filled.
            Assert.Equal(1, Rows("SELECT * FROM comaster WHERE CompanyName = 'ACME SOFTWARE PRIVATE LIMITED'").Rows.Count)
            Dim office = Rows("SELECT email, Pin FROM tblAddress WHERE Pin LIKE '%400050%'")
            Assert.Equal(1, office.Rows.Count)
            Assert.Equal("info@acme.example", CStr(office.Rows(0)(0)).ToLower)
        End Sub

        ' The portal on this machine (McaHost): a page for the session, an image for the captcha. A plain
        ' socket answers, as the portal takes a POST without a body (HttpListener refuses it here).
        Private m_Portal As Global.System.Net.Sockets.TcpListener
        Private Sub StartPortal()
            ' Port 0 again gives a free port; the listener stays open for the whole test.
            Dim listener As New Global.System.Net.Sockets.TcpListener(Global.System.Net.IPAddress.Loopback, 0)
            listener.Start()
            m_Portal = listener
            Dim captcha As Byte()
            ' A blank 60×20 bitmap saved as PNG gives the captcha image bytes.
            Using png As New IO.MemoryStream, bmp As New Drawing.Bitmap(60, 20)
                bmp.Save(png, Drawing.Imaging.ImageFormat.Png)
                captcha = png.ToArray()
            End Using
            Dim server As New Threading.Thread(Sub()
                                                   Try
                                                   Do
                                                       Using client = listener.AcceptTcpClient(), stream = client.GetStream()
                                                           Dim reader As New StreamReader(stream)
                                                           ' The request line is method, path and version
                                                           ' separated by spaces, so the second token is the
                                                           ' path.
                                                           Dim path As String = reader.ReadLine().Split(" "c)(1)
                                                           ' Header lines are read up to the blank line. Any
                                                           ' body is never read, so a POST without one is
                                                           ' served the same way.
                                                           Do While reader.ReadLine() <> ""
                                                           Loop
                                                           m_Paths.Add(path)
                                                           ' A path containing "captcha" gets the PNG; any
                                                           ' other path gets a short HTML page.
                                                           Dim body As Byte() = If(path.Contains("captcha"), captcha, Text.Encoding.ASCII.GetBytes("<html>menu</html>"))
                                                           ' Content-Length plus Connection: close lets the
                                                           ' client read exactly the body. The Using block then
                                                           ' closes the socket.
                                                           Dim head As Byte() = Text.Encoding.ASCII.GetBytes("HTTP/1.1 200 OK" & vbCrLf & "Content-Length: " & body.Length & vbCrLf & "Connection: close" & vbCrLf & vbCrLf)
                                                           stream.Write(head, 0, head.Length)
                                                           stream.Write(body, 0, body.Length)
                                                       End Using
                                                   Loop
                                                   Catch ex As Global.System.Net.Sockets.SocketException ' stopped at the end of the test
                                                   End Try
                                               End Sub) With {.IsBackground = True}
            server.Start()
            NORROTIA.My.MySettings.Default("McaHost") = "http://127.0.0.1:" & CType(listener.LocalEndpoint, Global.System.Net.IPEndPoint).Port
        End Sub

        <Fact>
        Public Sub McaLoginMenuStartsAPortalSessionAndAsksForTheCaptcha()
            StartPortal()
            Dim main As New MdiMain
            m_UnderTest.Add(main)
            ' The menu item is a private property of the main window. OwnerItem being set shows it
            ' sits under a parent menu.
            Dim item = DirectCast(GetType(MdiMain).GetProperty("MCALoginToolStripMenuItem", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(main), ToolStripMenuItem)
            Assert.NotNull(item.OwnerItem)
            item.PerformClick()
            Pump(300)
            ' Login first asks for the main menu page to start a session, then for the captcha, in
            ' that order.
            Assert.Equal({"/DCAPortalWeb/dca/displayMainMenu.do", "/DCAPortalWeb/captcha/getCaptcha.do"}, m_Paths.ToArray())
            Assert.Contains("DCA_Captcha Verification", m_Messages)
        End Sub

        <Fact>
        Public Sub FinancialStatementImportCreatesTheCompanyFromTheFileAndThePrefill()
            StartMcaHost()
            ' ImportMany copies the fixture into the Multi folder and drives the multi-import
            ' dialog through m_Drive.
            ImportMany(Fixture("FinancialStatement.xml"))
            ' The company is made from the file and the prefill. What follows (directors and the
            ' rest) waits on the hidden dv.aavc.aaam, which CreateCompany hands back as its result.
            Assert.Equal("companyID=U72200MH2009PTC191234", m_Requests.Single())
            Dim company = Rows("SELECT CompanyName FROM comaster WHERE CompanyName = 'Acme Software Private Limited'")
            Assert.Equal(1, company.Rows.Count)
            Assert.Equal(1, Rows("SELECT Id FROM tblCompanyMaster WHERE CompanyCIN = 'U72200MH2009PTC191234'").Rows.Count)
        End Sub

        <Fact>
        Public Sub XmlMenusOpenTheirScreensForTheCompanyAndYear()
            ' Seeds an active designation before the launchers run.
            Exec("INSERT INTO DesignationMas (Designation, IsActive) VALUES ('Director', 'A')")
            ' The main window's launchers, run as their menu items run them (the window itself is not
            ' shown: its start-up timers are no part of these jobs).
            Dim main As New MdiMain
            m_UnderTest.Add(main)
            gg_MdiMain = main
            ' Each handler is called by reflection with the main window as sender, the way its
            ' menu click would call it.
            For Each handler In {"GenerateXMLToolStripMenuItem_Click", "mnu_GenXml_Click", "mnu_Form66_Click", "mnu_XMLGen20B_Click"}
                GetType(MdiMain).GetMethod(handler, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(main, {main, EventArgs.Empty})
                Pump(500)
            Next
            ' The launchers open their screens as MDI children of main. The failure text lists the
            ' opened names and the messages.
            Dim opened = main.MdiChildren.Select(Function(f) f.GetType().Name).ToList()
            Assert.True(opened.Contains("frm_GenerateXml"), String.Join(",", opened) & String.Join("|", m_Messages))
            Assert.Contains("frm_GenerateXML23ACA", opened)
            Assert.Contains("frm_FORM66", opened)
            Assert.Contains("frm_XMLGen20B", opened)
        End Sub

        ' A control a user reaches: shown, with a size, inside its container's client area.
        Friend Shared Sub AssertPlaced(ByVal c As Control)
            ' The bounds are checked against the direct parent's client area, not the form's, so a
            ' control inside a panel is measured within that panel.
            Assert.True(c.Visible AndAlso c.Width > 0 AndAlso c.Height > 0 AndAlso c.Parent.ClientRectangle.Contains(c.Bounds), c.Name & " " & c.Bounds.ToString())
        End Sub

        <Fact>
        Public Sub FormAOC4SavesItsAnswersForTheYearAndReloadsThem()
            ' Each call makes, registers and shows a new formAOC4, with a longer pump for its
            ' load.
            Dim open = Function() As formAOC4
                           Dim f As New formAOC4
                           m_UnderTest.Add(f)
                           f.SendOption()
                           f.Show()
                           Pump(800)
                           Return f
                       End Function
            Dim frm = open()
            ' These controls are read through non-public properties by name. The two check boxes
            ' below are read as fields instead.
            Dim ctl = Function(f As Form, name As String) DirectCast(GetType(formAOC4).GetProperty(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f), Control)
            For Each name In {"TextBox1", "TextBox2", "btnSave"}
                AssertPlaced(ctl(frm, name))
            Next
            For Each name In {"CBcaph7_1", "CBcaph7_2"}
                AssertPlaced(DirectCast(GetType(formAOC4).GetField(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(frm), Control))
            Next
            ctl(frm, "TextBox1").Text = "CSR committee formed"
            ctl(frm, "TextBox2").Text = "Education"
            DirectCast(ctl(frm, "btnSave"), Button).PerformClick()
            Pump(800)
            ' Row count after the first save, compared after the edit below.
            Dim answers As Integer = Rows("SELECT Id FROM Form_AOC4").Rows.Count
            ' An edit to a saved answer updates its row, and a save adds no rows.
            ctl(frm, "TextBox2").Text = "Health"
            DirectCast(ctl(frm, "btnSave"), Button).PerformClick()
            Pump(800)
            ' An equal count means the edit updated the existing row.
            Assert.Equal(answers, Rows("SELECT Id FROM Form_AOC4").Rows.Count)
            frm.Close()
            Dim again = open()
            Assert.Equal("CSR committee formed", ctl(again, "TextBox1").Text)
            Assert.Equal("Health", ctl(again, "TextBox2").Text)
            ' Of the three texts, two should remain. "Education" was replaced by "Health", so a
            ' count of 3 would mean an added row.
            Dim saved = Rows("SELECT DataInput FROM Form_AOC4 WHERE DataInput IN ('CSR committee formed', 'Education', 'Health')")
            Assert.True(saved.Rows.Count = 2, String.Join("|", m_Messages))
            Assert.Contains("Form AOC-4 details saved successfully.", m_Messages)
        End Sub

        <Fact>
        Public Sub Form23ACProfitAndLossImportSavesTheFilesTags()
            ' Set again before each import, because CloseDialogs clears m_PickFile once a dialog
            ' has used it.
            m_PickFile = Fixture("ProfitLoss.xml")
            Dim objImport As New cls_ImportForm23AC
            objImport.ImportProfitLoss()
            Pump(300)
            ' A second import of the file updates the tags it saved (no duplicate rows).
            m_PickFile = Fixture("ProfitLoss.xml")
            Call New cls_ImportForm23AC().ImportProfitLoss()
            Pump(300)
            Dim saved = Rows("SELECT ElementName, Amount, FYear FROM FinancialTag WHERE FrmType = 'ProfitLoss' ORDER BY ID")
            ' Three rows after two imports of the same file shows that the second import updated
            ' the rows instead of adding to them.
            Assert.True(saved.Rows.Count = 3, String.Join("|", m_Messages))
            Assert.Equal("Revenue", saved.Rows(0)(0))
            Assert.Equal(1500000.0, CDbl(saved.Rows(0)(1)))
            Assert.Equal(2023, CInt(saved.Rows(0)(2)))
            Assert.Contains("All Imported data  Saved Successfully.", m_Messages)
        End Sub

        <Fact>
        Public Sub Form23ACBalanceSheetImportSavesTheInstancesValues()
            m_PickFile = Fixture("BalanceSheet.xbrl")
            Dim objImport As New cls_ImportForm23AC
            objImport.ImportBalanceSheet()
            Pump(300)
            Dim saved = Rows("SELECT ElementName, Amount, FYear FROM FinancialTag WHERE FrmType = 'Form23AC' ORDER BY ID")
            Assert.True(saved.Rows.Count = 3, String.Join("|", m_Messages))
            Assert.Equal("ShareCapital", saved.Rows(1)(0))
            Assert.Equal(90000.0, CDbl(saved.Rows(1)(1)))
            Assert.Equal(2021, CInt(saved.Rows(1)(2))) ' as at 2022-03-31: the year 2021-22
            Assert.Contains("XBRL Instance of Form 23 AC/ACA Loaded Successfully", m_Messages)
            ' Imported again with the file picker cancelled: nothing is loaded, the user is told so.
            m_Messages.Clear()
            ' m_PickFile is unset now, so the picker is closed unanswered.
            Call New cls_ImportForm23AC().ImportBalanceSheet()
            Pump(300)
            Assert.Equal("Please Load the correct XBRL Instance of Form 23", m_Messages.Last())
            Assert.DoesNotContain("XBRL Instance of Form 23 AC/ACA Loaded Successfully", m_Messages)
            ' Still three rows: the cancelled import removed and added nothing.
            Assert.Equal(3, Rows("SELECT ElementName FROM FinancialTag WHERE FrmType = 'Form23AC'").Rows.Count)
        End Sub

        <Fact>
        Public Sub AOC4ImportMakesTheCompanyAndSavesItsGeneralInformation()
            StartMcaHost()
            m_PickFile = Fixture("AOC4.xml")
            Dim objImport As New ClsImportMultiXMLFormAoc4
            ' Its working copy goes to this test's folder (the runner's folder is shared).
            GetType(ClsImportMultiXMLFormAoc4).GetField("tempSourceFolder", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(objImport, Path.Combine(m_Folder, "aoc_4.xml"))
            objImport.ImportSingle_MGT7_Aoc4()
            Pump(300)
            ' The company is made from the filing's CIN and the prefill, and the filing's general
            ' information is saved for it.
            Dim company = Rows("SELECT Id FROM tblCompanyMaster WHERE CompanyCIN = 'U72200MH2009PTC191234'")
            Assert.True(company.Rows.Count = 1, String.Join("|", m_Messages))
            Dim saved = Rows("SELECT Data FROM tblGeneralInfo WHERE Elementname = 'YearEndDateDuringReportedPeriodAuditingStarted'")
            Assert.True(saved.Rows.Count = 1, String.Join("|", m_Messages))
            Assert.Equal("2023-03-31", saved.Rows(0)(0))
            ' and its audit results: the auditor's qualifications with the directors' comments, the meeting.
            Dim qualis = Rows("SELECT Auditorquali, dirbordreport FROM tblAuditor_report ORDER BY Id")
            Assert.Equal(2, qualis.Rows.Count)
            Assert.Equal("Provided this year", qualis.Rows(1)(1))
            Assert.Equal("1", CStr(Rows("SELECT Data FROM tblGeneralInfo WHERE Elementname = 'MeetingHeld'").Rows(0)(0)))
            Assert.Contains("Successfully imported", m_Messages)
            ' The same file again finds that company: nothing is made or saved twice; the filing's year (CurrentFY 2023 is 2022-23) holds it.
            ' Asked whether to replace its data, the user answers Yes: the re-import window shows the
            ' company and the year with its rows; Save (the file holds no Form16 part), then Close.
            Dim shown As String = Nothing
            ' The re-import window is read and then saved and closed. Any other modal with a Yes
            ' button is answered Yes and kept. A modal without one returns False and is closed as
            ' a message.
            m_Drive = Function(dialog As Form)
                          If TypeOf dialog Is frm_ImportExitCase Then
                              shown = Field(Of Label)(dialog, "lbl_cin").Text & "|" & Field(Of Label)(dialog, "lbl_fyear").Text & "|" & Field(Of DataGridView)(dialog, "gdv_Import").Rows.Count
                              Field(Of Button)(dialog, "btn_Save").PerformClick()
                              Field(Of Button)(dialog, "btn_Close").PerformClick()
                              Return True
                          End If
                          Dim yes = dialog.Controls.OfType(Of Button)().FirstOrDefault(Function(b) b.Text.Replace("&", "") = "Yes")
                          If yes IsNot Nothing Then yes.PerformClick()
                          Return yes IsNot Nothing
                      End Function
            m_PickFile = Fixture("AOC4.xml")
            objImport.ImportSingle_MGT7_Aoc4()
            Pump(300)
            ' Expected text: the company's name from comaster, then the year span, then a grid of
            ' four rows.
            Assert.Equal(Rows("SELECT CompanyName FROM comaster WHERE id = " & company.Rows(0)(0)).Rows(0)(0) & "|2023-2024|4", shown)
            Assert.True(Rows("SELECT Id FROM tblCompanyMaster WHERE CompanyCIN = 'U72200MH2009PTC191234'").Rows.Count = 1, String.Join("|", m_Messages))
            ' A single Fyear value of 2022 shows the general information was kept once, under the
            ' filing's year, not saved twice.
            Assert.Equal("2022", String.Join("|", Rows("SELECT Fyear FROM tblGeneralInfo WHERE Elementname = 'YearEndDateDuringReportedPeriodAuditingStarted'").Rows.Cast(Of DataRow).Select(Function(r) r(0))))
        End Sub
    End Class
End Namespace
