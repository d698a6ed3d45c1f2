' Drives the people screens (directors, director list, director details, designations,
' accountants, auditor comments, additional details, register of directors, auditor master)
' through their own controls and checks what they store and show. Each test seeds tables with
' Query, opens a form after its Sendoption, reaches controls by name through Field or Member,
' clicks buttons, then compares table rows and the messages gathered in Shown, whose entries carry
' the message text after a "|". Two tests need the portal: StartMcaHost serves canned pages from a
' local HTTP listener and points the McaHost setting at it, while TypeCaptcha, installed as
' OnDialog, fills each captcha window and Answer is preset to Yes.
Imports System.Windows.Forms
Imports NORROTIA
Imports Xunit

Namespace CompanyPeople
    ''' <summary>The people jobs (JOBS.md B), each through its screen as its launcher opens it.</summary>
    Public Class PeopleTests
        Inherits CompanyPeopleBase

        <Fact>
        Public Sub DirectorSavedAtTheDirectorMasterIsStoredAndListed()
            ' Managing Director is inserted before Company Secretary, so the DesignationID values
            ' 1 and 2 expected below follow this insert order.
            Query("insert into DesignationMas (Designation) values ('Managing Director')")
            Query("insert into DesignationMas (Designation) values ('Company Secretary')")
            Dim frm As New Frm_DirectorMas
            frm.Sendoption()
            Open(frm)
            ' Every control the loop below types into or clicks is first checked as placed on the
            ' screen.
            For Each name As String In {"wct_Din", "txt_DFirstName", "txt_DeclarationLstName", "txt_Pan", "cmb_Title", "DtpDtResignation", "Btngenerate"}
                AssertPlaced(Field(Of Control)(frm, name))
            Next
            ' Two directors saved one after the other on the same screen; the second one resigned.
            For Each d In {({"01234567", "Ravi", "Sharma", "ABCDE1234F"}), ({"07654321", "Asha", "Rao", "PQRST6789K"})}
                Field(Of Control)(frm, "wct_Din").Text = d(0)
                Field(Of Control)(frm, "txt_DFirstName").Text = d(1)
                Field(Of Control)(frm, "txt_DeclarationLstName").Text = d(2)
                Field(Of Control)(frm, "txt_Pan").Text = d(3)
                ' Ravi takes index 0 (Managing Director, id 1) and Asha index 1 (Company
                ' Secretary, id 2), which gives the fifth column of each expected row.
                Field(Of ComboBox)(frm, "cmb_Title").SelectedIndex = If(d(1) = "Ravi", 0, 1)
                ' Only Asha's resignation picker is ticked. Her row stores today's date as
                ' yyyyMMdd and Ravi's unticked picker stores 0.
                Field(Of DateTimePicker)(frm, "DtpDtResignation").Checked = d(1) = "Asha"
                Field(Of Button)(frm, "Btngenerate").PerformClick()
            Next
            ' Rows come back in save order, each joined with "|"; DIN, name and PAN are the typed
            ' values, then designation id and resignation date.
            Assert.Equal({"01234567|Ravi|Sharma|ABCDE1234F|1|0", "07654321|Asha|Rao|PQRST6789K|2|" & Date.Now.ToString("yyyyMMdd")},
                         Query("select DIN, FName, LName, PAN, DesignationID, DateResignation from DirectorMast").Rows.Cast(Of DataRow)().Select(Function(r) String.Join("|", r.ItemArray)))
            ' Pending window messages are processed first, so the messages raised by the two
            ' clicks are in Shown before they are counted.
            Application.DoEvents()
            Assert.Equal(2, Shown.Where(Function(s) s.EndsWith("|Director details saved successfully.")).Count)
            ' Reopened, the screen lists the saved directors.
            Dim reopened As New Frm_DirectorMas
            reopened.Sendoption()
            Open(reopened)
            ' Subitem 3 of each list row holds the first name, and the rows follow the order in
            ' which the directors were saved.
            Assert.Equal({"Ravi", "Asha"}, Field(Of ListView)(reopened, "lvwDetails").Items.Cast(Of ListViewItem)().Select(Function(i) i.SubItems(3).Text))
        End Sub

        ' A save clears the screen and unticks its birth-date picker: the next director saved is stored with no
        ' birth date (0), not the picker's date.
        <Fact>
        Public Sub DirectorSavedAfterAnotherIsStoredWithNoBirthDate()
            Query("insert into DesignationMas (Designation) values ('Managing Director')")
            Dim frm As New Frm_DirectorMas
            frm.Sendoption()
            Open(frm)
            ' Neither round touches the birth-date picker; only the second director, saved after
            ' the first save cleared the screen, is checked.
            For Each d In {({"01234567", "Ravi"}), ({"07654321", "Asha"})}
                Field(Of Control)(frm, "wct_Din").Text = d(0)
                Field(Of Control)(frm, "txt_DFirstName").Text = d(1)
                Field(Of ComboBox)(frm, "cmb_Title").SelectedIndex = 0
                Field(Of Button)(frm, "Btngenerate").PerformClick()
            Next
            Assert.Equal("0", CStr(Query("select DOB from DirectorMast where FName = 'Asha'").Rows(0)(0)))
        End Sub

        ' The MCA portal on this machine (the McaHost setting): the captcha image, the company's signatories
        ' by CIN (a director by DIN, a secretary by PAN), a director's companies by DIN and an empty page for
        ' any other request. MBP-1's tests ask it too.
        Private ReadOnly m_McaRequests As New List(Of String)
        ''' <summary>
        ''' Records into this class's own list; the shared overload below lets another test class
        ''' pass its own list.
        ''' </summary>
        Private Sub StartMcaHost()
            StartMcaHost(m_McaRequests)
        End Sub
        ''' <summary>
        ''' Starts a local HTTP listener on a free loopback port, answers every request in a
        ''' background loop, and only then sets McaHost to it.
        ''' </summary>
        Friend Shared Sub StartMcaHost(ByVal requests As List(Of String))
            ' Binding a TcpListener to port 0 lets the system pick a free port. It is stopped at
            ' once so that the HttpListener can take the same port.
            Dim probe As New Global.System.Net.Sockets.TcpListener(Global.System.Net.IPAddress.Loopback, 0)
            probe.Start()
            Dim port As Integer = CType(probe.LocalEndpoint, Global.System.Net.IPEndPoint).Port
            probe.Stop()
            Dim host As New Global.System.Net.HttpListener
            ' HttpListener prefixes must end with "/"; the McaHost setting below is the same
            ' address without it.
            host.Prefixes.Add("http://127.0.0.1:" & port & "/")
            host.Start()
            Dim captcha As Byte()
            ' A blank 60 by 20 bitmap saved as PNG gives the captcha window a real image to load.
            Using png As New IO.MemoryStream, bmp As New Drawing.Bitmap(60, 20)
                bmp.Save(png, Drawing.Imaging.ImageFormat.Png)
                captcha = png.ToArray()
            End Using
            ' The CIN search page: the first row is a director found by DIN, the second a
            ' secretary found by PAN, and their names and designations are what the director list
            ' test expects in its grid.
            Dim signatories As Byte() = Text.Encoding.ASCII.GetBytes("<html><table id=""tableSearchResultsByCin""><tr><td>DIN/PAN</td><td>Name</td></tr>" &
                "<tr><td>01234567</td><td>RAVI SHARMA</td><td>1 MAIN ROAD, MUMBAI, 400050, MAHARASHTRA, INDIA</td><td>Managing Director</td><td>04/01/2020</td><td>Yes</td><td>03/31/2026</td></tr>" &
                "<tr><td>ABCDE1234F</td><td>ASHA RAO</td><td>2 PARK STREET, PUNE, 411001, MAHARASHTRA, INDIA</td><td>Secretary</td><td>04/01/2021</td><td>No</td><td>-</td></tr></table></html>")
            ' A director's companies page with one company; the register test expects this company
            ' back after fetching by DIN.
            Dim directorships As Byte() = Text.Encoding.ASCII.GetBytes("<html><table id=""appCmpTblId""><tr><td>CIN/FCRN</td><td>DIN/PAN</td></tr>" &
                "<tr><td>U11111MH2001PTC111111</td><td>Beta Private Limited</td><td>04/01/2020</td><td>-</td></tr></table></html>")
            ' IsBackground keeps the thread from holding the test process open. The loop ends only
            ' when GetContext throws, and the empty Catch lets the thread finish quietly.
            Dim server As New Threading.Thread(Sub()
                                                   Try
                                                       Do
                                                           Dim ctx = host.GetContext()
                                                           ' Each request is recorded as its path, "?" and its
                                                           ' body, so a posted form reads like a query string.
                                                           ' The searchByCin entry expected near the end of the
                                                           ' director list test has this shape.
                                                           requests.Add(ctx.Request.Url.AbsolutePath & "?" & New IO.StreamReader(ctx.Request.InputStream).ReadToEnd())
                                                           ' Paths are matched by substring in this order:
                                                           ' captcha, searchByCin, DirectorDetails. Any other
                                                           ' path gets an empty HTML page.
                                                           Dim body As Byte() = If(ctx.Request.Url.AbsolutePath.Contains("captcha"), captcha, If(ctx.Request.Url.AbsolutePath.Contains("searchByCin"), signatories, If(ctx.Request.Url.AbsolutePath.Contains("DirectorDetails"), directorships, Text.Encoding.ASCII.GetBytes("<html></html>"))))
                                                           ' Its length sent, as a portal sends it: the client keeps the connection for the next request.
                                                           ctx.Response.ContentLength64 = body.Length
                                                           ctx.Response.OutputStream.Write(body, 0, body.Length)
                                                           ' Closing the response finishes this request before
                                                           ' the loop waits for the next one.
                                                           ctx.Response.Close()
                                                       Loop
                                                   Catch ex As Exception
                                                   End Try
                                               End Sub) With {.IsBackground = True}
            server.Start()
            ' Set after the listener has started, so the first request a screen makes already
            ' finds it listening.
            NORROTIA.My.MySettings.Default("McaHost") = "http://127.0.0.1:" & port
        End Sub

        ' The captcha is typed and verified; closing the captcha window is confirmed (Answer Yes).
        Private Shared Function TypeCaptcha(ByVal f As Form) As Boolean
            ' Gives True only when it types into a visible captcha window whose box is still
            ' empty. Any other form, or a second call on a window already typed into, gives False.
            If Not TypeOf f Is frm_Captcha_New OrElse Not f.Visible OrElse Field(Of Control)(f, "Txt_Captch").Text <> "" Then Return False
            ' The local host does not check the text; it comes back only inside the recorded
            ' searchByCin request.
            Field(Of Control)(f, "Txt_Captch").Text = "AB12CD"
            ' Pressed once this tick is over: its confirmation is a further dialog.
            f.BeginInvoke(New Action(AddressOf Field(Of Button)(f, "Btn_VerifyImage").PerformClick))
            Return True
        End Function

        <Fact>
        Public Sub DirectorListFetchesTheCompanysSignatoriesAndSavesTheTickedOnes()
            ' The company's CIN must be on file: the list screen shows it in txt_CIN and sends it
            ' in the search request.
            Query("update tblCompanyMaster set CompanyCIN = 'U12345MH2020PTC123456'")
            Query("insert into DesignationMas (Designation) values ('Managing Director')")
            Query("insert into DesignationMas (Designation) values ('Company Secretary')")
            StartMcaHost()
            ' Yes answers the confirmation raised when the captcha window is closed.
            Answer = DialogResult.Yes
            OnDialog = AddressOf TypeCaptcha
            ' The director list opens as a child of the main window through its menu handler, so
            ' the main window is shown and set as gg_MdiMain first.
            Dim main As New MdiMain
            UnderTest.Add(main)
            gg_MdiMain = main
            main.Show()
            For round As Integer = 1 To 2
                Invoke(main, "DirectorSpecificToolStripMenuItem_Click", Nothing, EventArgs.Empty)
                ' Each round must find exactly one live director list among the main window's
                ' children.
                Dim list = main.MdiChildren.OfType(Of FrmDirectorList)().Single(Function(l) Not l.IsDisposed)
                UnderTest.Add(list)
                Assert.Equal("U12345MH2020PTC123456", Field(Of Control)(list, "txt_CIN").Text)
                AssertPlaced(Field(Of Control)(list, "btn_Verify"))
                AssertPlaced(Field(Of Control)(list, "btn_Save"))
                ' Verify fetches the signatories from the local host, typing the captcha through
                ' TypeCaptcha on the way.
                Field(Of Button)(list, "btn_Verify").PerformClick()
                Dim grid = Field(Of DataGridView)(list, "gdv_DirList")
                ' Cell 1 holds DIN or PAN, cell 2 the name with double spaces collapsed, and cell
                ' 4 the designation. The secretary's row shows "Signatory Contact Designation",
                ' not the portal's "Secretary".
                Assert.Equal({"01234567|RAVI SHARMA|Managing Director", "ABCDE1234F|ASHA RAO|Signatory Contact Designation"},
                             grid.Rows.Cast(Of DataGridViewRow)().Where(Function(r) Not r.IsNewRow).Select(Function(r) r.Cells(1).Value & "|" & CStr(r.Cells(2).Value).Replace("  ", " ") & "|" & r.Cells(4).Value))
                If round = 2 Then
                    ' Reopened, the signatory saved is shown as on file and can't be ticked again.
                    Assert.Equal({True, False}, grid.Rows.Cast(Of DataGridViewRow)().Where(Function(r) Not r.IsNewRow).Select(Function(r) r.Cells(0).ReadOnly))
                    ' Saved again, the signatory on file (its DIN in the master) is not stored twice.
                    grid.Rows(1).Cells(4).Value = "Company Secretary"
                    Field(Of Button)(list, "btn_Save").PerformClick()
                    Application.DoEvents()
                    Assert.Contains(Shown, Function(m) m.EndsWith("|DIN Allready Exist."))
                    Exit For
                End If
                ' The secretary's designation must be chosen before the save.
                Field(Of Button)(list, "btn_Save").PerformClick()
                ' With the secretary's designation not yet chosen, the first save is refused with
                ' this message.
                Assert.Contains(Shown, Function(m) m.Contains("Designation required against each selection row."))
                grid.Rows(1).Cells(4).Value = "Company Secretary"
                ' Only Ravi's row is ticked, so only he is stored, with Managing Director's id 1.
                grid.Rows(0).Cells(0).Value = True
                Field(Of Button)(list, "btn_Save").PerformClick()
                Application.DoEvents()
                Assert.Contains(Shown, Function(m) m.EndsWith("|Record Inserted Successfully."))
                ' Closed so that round 2 opens a new list, which reads what round 1 saved.
                list.Close()
            Next
            ' The search carried the company's CIN and the captcha typed by TypeCaptcha, with an
            ' empty company name.
            Assert.Contains("/MCA21/searchByCin?companyID=U12345MH2020PTC123456&displayCaptcha=&userEnteredCaptcha=AB12CD&companyName=", m_McaRequests)
            ' A single row after both rounds: round 2's save of the director already on file was
            ' refused with the "DIN Allready Exist." message.
            Assert.Equal({"01234567|RAVI|SHARMA|1"}, Query("select DIN, FName, LName, DesignationID from DirectorMast").Rows.Cast(Of DataRow)().Select(Function(r) String.Join("|", r.ItemArray)))
        End Sub

        <Fact>
        Public Sub DirectorDetailsListTheDirectorsAndTheDetailsSavedComeBack()
            Query("insert into DesignationMas (Designation) values ('Managing Director')")
            Query("insert into DesignationMas (Designation) values ('Company Secretary')")
            ' The directors saved at the director master, each with the designation chosen there.
            Dim master As New Frm_DirectorMas
            master.Sendoption()
            Open(master)
            ' No DIN is typed. Ravi is saved as Managing Director (index 0) and Asha as Company
            ' Secretary (index 1).
            For Each d In {({"Ravi", "Sharma"}), ({"Asha", "Rao"})}
                Field(Of Control)(master, "txt_DFirstName").Text = d(0)
                Field(Of Control)(master, "txt_DeclarationLstName").Text = d(1)
                Field(Of ComboBox)(master, "cmb_Title").SelectedIndex = If(d(0) = "Ravi", 0, 1)
                Field(Of Button)(master, "Btngenerate").PerformClick()
            Next
            Dim frm As New frmdtsdirector
            frm.sendoption()
            Open(frm)
            ' The screen shows the full name followed by the first name again.
            Assert.Equal({"Ravi Sharma Ravi"}, Field(Of ComboBox)(frm, "CmbdirName").Items.Cast(Of Object)().Select(Function(i) i.ToString.Trim))
            Field(Of TextBox)(frm, "Text_Years").Text = "5"
            Field(Of TextBox)(frm, "Txt_Month").Text = "2"
            ' Every share count and amount box is set to zero before the save.
            For Each shares In {"Txt_Equnun", "Txt_Amtshare", "Txt_prenum", "Txt_preAmt"}
                Field(Of TextBox)(frm, shares).Text = "0"
            Next
            Field(Of RadioButton)(frm, "btn_FistsubY").Checked = True
            Field(Of Button)(frm, "btn_save").PerformClick()
            Dim reopened As New frmdtsdirector
            reopened.sendoption()
            Open(reopened)
            ' Reopened, the screen shows the saved years and months and the ticked Yes without a
            ' director being chosen again.
            Assert.Equal({"5", "2"}, {Field(Of TextBox)(reopened, "Text_Years").Text, Field(Of TextBox)(reopened, "Txt_Month").Text})
            Assert.True(Field(Of RadioButton)(reopened, "btn_FistsubY").Checked)
        End Sub

        <Fact>
        Public Sub DirectorDetailsWithNeitherYesNorNoTickedAndNoSharesGivenAreSaved()
            Query("insert into DesignationMas (Designation) values ('Director')")
            ' The director is stored directly, with the one designation, rather than through the
            ' director master.
            Query("insert into DirectorMast (FName, LName, DesignationID) values ('Ravi', 'Sharma', 1)")
            ' Round 1 saves years and months with neither Yes nor No ticked and no share boxes
            ' filled. Round 2 reopens, chooses the same director and checks what came back.
            For round As Integer = 1 To 2
                Dim frm As New frmdtsdirector
                frm.sendoption()
                Open(frm)
                Field(Of ComboBox)(frm, "CmbdirName").SelectedIndex = 0
                If round = 2 Then
                    Assert.Equal("7", Field(Of TextBox)(frm, "Text_Years").Text)
                    ' The untouched Yes/No choice is kept: after the reload neither button is
                    ' checked.
                    Assert.False(Field(Of RadioButton)(frm, "btn_FistsubY").Checked OrElse Field(Of RadioButton)(frm, "btn_FistsubN").Checked)
                    Exit For
                End If
                Field(Of TextBox)(frm, "Text_Years").Text = "7"
                Field(Of TextBox)(frm, "Txt_Month").Text = "1"
                Field(Of Button)(frm, "btn_save").PerformClick()
                Application.DoEvents()
            Next
            ' Round 1's save was accepted even with no shares and no Yes/No.
            Assert.Contains(Shown, Function(s) s.EndsWith("|Details Added."))
        End Sub

        <Fact>
        Public Sub DesignationsSavedAreNumberedListedAndNotTakenTwice()
            Dim frm As New Frm_Designationmas
            Open(frm)
            ' "director" differs from "Director" only in case. The count is checked as 2 just
            ' before it is tried, and it is refused below, so the duplicate check ignores case.
            For Each name As String In {"Director", "Managing Director", "director"}
                If name = "director" Then Assert.Equal(2, Field(Of ListView)(frm, "lst_designation").Items.Count)
                Field(Of Control)(frm, "txt_Desiname").Text = name
                Field(Of Button)(frm, "btn_add").PerformClick()
                Application.DoEvents()
            Next
            Dim rows = Query("select Designation, DesignationCode from DesignationMas").Rows.Cast(Of DataRow)()
            ' Codes are given in save order, 1 and 2, and the refused third name added nothing.
            Assert.Equal({"Director|1", "Managing Director|2"}, rows.Select(Function(r) r(0) & "|" & r(1)))
            Assert.Contains(Shown, Function(s) s.Contains("already exists"))
            ' Opened from the list, a designation takes a new name; the name of another is refused.
            For Each name As String In {"Whole-time Director", "Director"}
                Dim list = Field(Of ListView)(frm, "lst_designation")
                ' Each pass selects the designation with code 2 and loads it for editing. The
                ' first pass renames it, and the second tries the name of code 1, which is
                ' refused.
                list.Items.Cast(Of ListViewItem)().Single(Function(i) i.SubItems(1).Text = "2").Selected = True
                Invoke(frm, "DblclickonlistView")
                Field(Of Control)(frm, "txt_Desiname").Text = name
                Field(Of Button)(frm, "btn_add").PerformClick()
                Application.DoEvents()
            Next
            rows = Query("select Designation, DesignationCode from DesignationMas").Rows.Cast(Of DataRow)()
            Assert.Equal({"Director|1", "Whole-time Director|2"}, rows.Select(Function(r) r(0) & "|" & r(1)))
            ' Only the first pass's rename produced the update message.
            Assert.Equal(1, Shown.Where(Function(s) s.EndsWith("|Designation updated sucessfully")).Count())
        End Sub

        <Fact>
        Public Sub AccountantSavedAtAccountTypeIsStoredAndListed()
            Dim frm As New frm_AccountType
            frm.SendOption()
            Open(frm)
            Field(Of Control)(frm, "txt_formName").Text = "Rao & Co"
            Field(Of Control)(frm, "txt_DisplayName").Text = "Rao"
            Field(Of Control)(frm, "txt_Membrship").Text = "A12345"
            ' rb_COA and rb_FW both stay checked, as the reload check at the end shows, so they
            ' are choices in separate groups.
            Field(Of RadioButton)(frm, "rb_COA").Checked = True
            Field(Of RadioButton)(frm, "rb_FW").Checked = True
            Field(Of Button)(frm, "btn_save").PerformClick()
            Application.DoEvents()
            Assert.Contains(Shown, Function(s) s.EndsWith("|Record saved successfully."))
            Assert.Equal("Rao|A12345", String.Join("|", Query("select DisplayName, Membrshp_Num from [20D_CertificateMaster]").Rows(0).ItemArray))
            ' A second accountant under a display name already saved is refused, and the screen says why.
            Field(Of Control)(frm, "txt_formName").Text = "Rao Associates"
            Field(Of Control)(frm, "txt_DisplayName").Text = "Rao"
            Field(Of Control)(frm, "txt_Membrship").Text = "A99999"
            Field(Of Button)(frm, "btn_save").PerformClick()
            Application.DoEvents()
            ' The refusal is the last message shown, and its text is the key DuplicateEntryMsg.
            Assert.EndsWith("|DuplicateEntryMsg", Shown.Last())
            Assert.Equal(1, Query("select DisplayName from [20D_CertificateMaster]").Rows.Count)
            ' The list holds one record, and its subitem 2 is the membership number.
            Dim item = Field(Of ListView)(frm, "lst_details").Items.Cast(Of ListViewItem)().Single()
            Assert.Equal("A12345", item.SubItems(2).Text)
            ' Opened from the list, the record shows its type and grade again and is saved as an update.
            item.Selected = True
            ' Get_Detail loads the selected record back into the screen and turns the save button
            ' into Update.
            Invoke(frm, "Get_Detail")
            Assert.True(Field(Of RadioButton)(frm, "rb_COA").Checked AndAlso Field(Of RadioButton)(frm, "rb_FW").Checked)
            Assert.Equal("Update", Field(Of Button)(frm, "btn_save").Text)
        End Sub

        <Fact>
        Public Sub AuditorCommentsSavedComeBackAndASecondSaveUpdatesThem()
            ' The financial year is set before any comments screen is opened.
            Global.Brasatia.Web.WebUtil23AC.FormUtil.FinancialYear = 2023
            ' Three passes: an empty comment is refused, the first text is saved, and the third
            ' pass reopens, finds that text and replaces it. The table keeps one row throughout.
            For Each text As String In {"", "Books kept properly", "Books kept properly; no qualification"}
                Dim frm As New AudtComments
                frm.SendOption()
                Open(frm)
                If text = "" Then
                    Field(Of Button)(frm, "btn_Save").PerformClick()
                    Assert.Contains(Shown, Function(s) s.Contains("enter the auditor's comments"))
                    Continue For
                End If
                ' On the third pass the comment saved by the second pass is shown when the screen
                ' opens.
                If text.Contains(";") Then Assert.Equal("Books kept properly", Field(Of TextBox)(frm, "txt_Comments").Text)
                Field(Of TextBox)(frm, "txt_Comments").Text = text
                Field(Of Button)(frm, "btn_Save").PerformClick()
                ' After each save the list holds a single row whose subitem 1 is the text just
                ' saved.
                Assert.Equal(text, Field(Of ListView)(frm, "lst_Comments").Items.Cast(Of ListViewItem)().Single().SubItems(1).Text)
                frm.Close()
            Next
            Assert.Equal(1, Query("select * from AuditorComment").Rows.Count)
        End Sub

        <Fact>
        Public Sub AdditionalDetailsOfAChosenDirectorAreSaved()
            Query("insert into DirectorMast (FName, LName) values ('Ravi', 'Sharma')")
            Dim frm As New DirectorMasterAddidtionldetails
            frm.SendOption(0)
            Open(frm)
            Dim names = Member(Of ComboBox)(frm, "cmbDirectorName")
            ' Two items for one director: the director sits at index 1, the index chosen below.
            Assert.Equal(2, names.Items.Count)
            ' A save with no director chosen is refused.
            Member(Of Button)(frm, "btnSave").PerformClick()
            Assert.Contains(Shown, Function(s) s.Contains("First Select Director"))
            names.SelectedIndex = 1
            Member(Of Control)(frm, "txtBirthplace").Text = "Pune"
            Member(Of Control)(frm, "txtDirectorAddressD1").Text = "1 Main Road"
            Member(Of Button)(frm, "btnSave").PerformClick()
            Assert.Equal("Pune", CStr(Query("select BirthPlace from DirecorAddDetail").Rows(0)(0)))
            ' Reopened and the director chosen, the details come back; saved again, they are updated.
            Dim reopened As New DirectorMasterAddidtionldetails
            reopened.SendOption(0)
            Open(reopened)
            Member(Of ComboBox)(reopened, "cmbDirectorName").SelectedIndex = 1
            ' Choosing the director again loads both the birthplace and the first address line.
            Assert.Equal({"Pune", "1 Main Road"}, {"txtBirthplace", "txtDirectorAddressD1"}.Select(Function(n) Member(Of Control)(reopened, n).Text))
            Member(Of Control)(reopened, "txtBirthplace").Text = "Mumbai"
            Member(Of Button)(reopened, "btnSave").PerformClick()
            ' The address line is stored in Address, linked through DirCorrespAdd. A single joined
            ' row shows that the second save updated the detail row and did not add one.
            Assert.Equal({"Mumbai|1 Main Road"}, Query("select d.BirthPlace, a.Line1 from DirecorAddDetail d left join DirCorrespAdd c on c.DirectorMasterId = d.Id left join Address a on a.Id = c.AddressId").Rows.Cast(Of DataRow)().Select(Function(r) String.Join("|", r.ItemArray)))
        End Sub

        <Fact>
        Public Sub AdditionalDetailsSavedTwiceAreUpdatedNotAddedAgain()
            Query("insert into DirectorMast (FName, LName) values ('Ravi', 'Sharma')")
            Dim frm As New DirectorMasterAddidtionldetails
            frm.SendOption(0)
            Open(frm)
            Member(Of ComboBox)(frm, "cmbDirectorName").SelectedIndex = 1
            Member(Of Control)(frm, "txtBirthplace").Text = "Pune"
            ' Both saves run on the same open screen with the same director chosen.
            Member(Of Button)(frm, "btnSave").PerformClick()
            Member(Of Control)(frm, "txtBirthplace").Text = "Mumbai"
            Member(Of Button)(frm, "btnSave").PerformClick()
            ' Only the second value remains, in a single row.
            Assert.Equal({"Mumbai"}, Query("select BirthPlace from DirecorAddDetail").Rows.Cast(Of DataRow)().Select(Function(r) CStr(r(0))))
        End Sub

        <Fact>
        Public Sub RegisterOfDirectorsListsTheStoredDirectors()
            ' Ravi has a DIN and Asha does not; the register lists the DIN in brackets only where
            ' one is stored.
            Query("insert into DirectorMast (FName, LName, DIN) values ('Ravi', 'Sharma', '01234567')")
            Query("insert into DirectorMast (FName, LName) values ('Asha', 'Rao')")
            Dim frm As New Frmregdir
            frm.SendOption()
            Open(frm)
            ' Double spaces are collapsed before the names are compared.
            Dim names = Field(Of ComboBox)(frm, "CmbdirName").Items.Cast(Of Object)().Select(Function(i) i.ToString.Replace("  ", " ")).ToList()
            Assert.Equal({"Ravi Sharma (01234567)", "Asha Rao"}, names)
            ' The other directorships, fetched by DIN or typed, for the first director come back when he is chosen again.
            For Each name As String In {"CmbdirName", "grd_InterestDetails", "btn_save", "btn_GetDetails"}
                AssertPlaced(Field(Of Control)(frm, name))
            Next
            StartMcaHost()
            Answer = DialogResult.Yes
            ' The handler also accepts the wait window, so it is treated as handled alongside the
            ' captcha.
            OnDialog = Function(f) TypeOf f Is frm_wait OrElse TypeCaptcha(f)
            ' A director without a DIN gives nothing to fetch; the wait window closes all the same.
            Field(Of ComboBox)(frm, "CmbdirName").SelectedIndex = 1
            Field(Of Button)(frm, "btn_GetDetails").PerformClick()
            Assert.Empty(Application.OpenForms.OfType(Of frm_wait)())
            Field(Of ComboBox)(frm, "CmbdirName").SelectedIndex = 0
            ' Index 0 is Ravi. His DIN fetches the one company from the local host's directorships
            ' page.
            Field(Of Button)(frm, "btn_GetDetails").PerformClick()
            Assert.Empty(Application.OpenForms.OfType(Of frm_wait)())
            Dim grid = Field(Of DataGridView)(frm, "grd_InterestDetails")
            ' Rows.Add returns the new row's index, so a typed company row follows the fetched
            ' one.
            Dim typed = grid.Rows(grid.Rows.Add())
            typed.Cells("CIN").Value = "U22222MH2002PTC222222"
            typed.Cells("Column1").Value = "Gamma Private Limited"
            typed.Cells("Column3").Value = "Managing Director"
            Field(Of Button)(frm, "btn_save").PerformClick()
            Application.DoEvents()
            Assert.Contains(Shown, Function(m) m.EndsWith("|The Additional Information has been saved successfully."))
            frm.Close()
            Dim reopened As New Frmregdir
            reopened.SendOption()
            Open(reopened)
            Field(Of ComboBox)(reopened, "CmbdirName").SelectedIndex = 0
            ' Choosing Ravi on the reopened screen brings back both saved rows in saved order.
            Assert.Equal({"U11111MH2001PTC111111|Beta Private Limited|Managing Director", "U22222MH2002PTC222222|Gamma Private Limited|Managing Director"},
                         Field(Of DataGridView)(reopened, "grd_InterestDetails").Rows.Cast(Of DataGridViewRow)().Where(Function(r) Not r.IsNewRow).Select(Function(r) r.Cells("CIN").Value & "|" & r.Cells("Column1").Value & "|" & r.Cells("Column3").Value))
            ' Get Details again: the rows loaded stay as they were and the fetched company is added below them.
            Field(Of Button)(reopened, "btn_GetDetails").PerformClick()
            ' The three rows are the two loaded ones and, below them, the same company fetched
            ' again.
            Assert.Equal({"U11111MH2001PTC111111|Beta Private Limited|Managing Director", "U22222MH2002PTC222222|Gamma Private Limited|Managing Director", "U11111MH2001PTC111111|Beta Private Limited|Managing Director"},
                         Field(Of DataGridView)(reopened, "grd_InterestDetails").Rows.Cast(Of DataGridViewRow)().Where(Function(r) Not r.IsNewRow).Select(Function(r) r.Cells("CIN").Value & "|" & r.Cells("Column1").Value & "|" & r.Cells("Column3").Value))
        End Sub

        <Fact>
        Public Sub AuditorSavedAtTheAuditorMasterIsCheckedStoredAndListed()
            Dim frm As New Frm_AuditorMaster
            frm.Sendoption()
            Open(frm)
            AssertPlaced(Member(Of Button)(frm, "btn_Apply"))
            ' The first click, with nothing typed, asks for the auditor name. The second, with
            ' only the name, asks for the display name.
            Member(Of Button)(frm, "btn_Apply").PerformClick()
            Member(Of TextBox)(frm, "wtb_auditor_name").Text = "Mehta and Co"
            Member(Of Button)(frm, "btn_Apply").PerformClick()
            ' Each message is cut to its part from the "|" on, and messages with no text after the
            ' "|" are dropped.
            Assert.Equal({"|Enter Audititor Name", "|Enter Display Name"}, Shown.Select(Function(m) m.Substring(m.IndexOf("|"c))).Where(Function(m) m <> "|"))
            ' Every field the checks ask for is placed in the Auditor Info box; leaving a box checks it.
            For Each pair In {({"txtDisplayname", "Mehta"}), ({"wtb_Auditor_Int", "123456"}), ({"txtpan", "ABCDE1234F"}), ({"wtb_address", "1 Main Road"}), ({"wtb_City", "Pune"}), ({"txtpin", "411001"}), ({"wtb_Email", "audit@mehta.example"})}
                ' Each box must sit in the FraCompanyInfo group box. ValidateText runs the same
                ' check as leaving the box.
                Dim box = Field(Of WebControl.WebTextBox)(frm, pair(0))
                Assert.Same(Field(Of GroupBox)(frm, "FraCompanyInfo"), box.Parent)
                box.Text = pair(1)
                box.ValidateText()
            Next
            Dim country = Field(Of WebControl.WebCombo)(frm, "cbocountry")
            ' The country list fills some time after the screen opens, so messages are pumped for
            ' up to ten seconds until it has items.
            Dim until = Now.AddSeconds(10)
            Do While country.Items.Count = 0 AndAlso Now < until
                Application.DoEvents()
            Loop
            ' If a name is not in a list, IndexOf gives -1 and nothing is selected.
            country.SelectedIndex = country.Items.IndexOf("India")
            Dim state = Field(Of WebControl.WebCombo)(frm, "cbostate")
            state.SelectedIndex = state.Items.IndexOf("MAHARASHTRA")
            Member(Of Button)(frm, "btn_Apply").PerformClick()
            Assert.Equal("|Auditor Master Data Saved Successfully", Shown.Last().Substring(Shown.Last().IndexOf("|"c)))
            Dim reopened As New Frm_AuditorMaster
            reopened.Sendoption()
            Open(reopened)
            Dim list = Field(Of ListView)(reopened, "lvw_Search")
            ' The saved-auditor list also fills after opening and gets the same ten-second wait.
            until = Now.AddSeconds(10)
            Do While list.Items.Count = 0 AndAlso Now < until
                Application.DoEvents()
            Loop
            ' The list row shows serial number 1, display name, membership number and PAN.
            Assert.Equal({"1", "Mehta", "123456", "ABCDE1234F"}, list.Items(0).SubItems.Cast(Of ListViewItem.ListViewSubItem)().Select(Function(i) i.Text))
            Assert.Equal({"Mehta and Co|Mehta|123456|ABCDE1234F"}, Query("select auditor_name, display_name, membership_num, PanNo from AuditorMaster").Rows.Cast(Of DataRow)().Select(Function(r) String.Join("|", r.ItemArray)))
            ' The PIN is stored as typed, and the state and country chosen above are stored as
            ' their ids.
            Assert.Equal("411001|15|180", String.Join("|", Query("select Pin, StateId, CountryID from Address").Rows(0).ItemArray))
            ' Chosen in the list, the auditor is shown again; an arrow key in the list leaves the screen open.
            list.Items(0).Selected = True
            ' The Down arrow is sent straight to the list's key handler; the screen must still be
            ' visible afterwards.
            Invoke(list, "OnKeyDown", New KeyEventArgs(Keys.Down))
            Assert.True(reopened.Visible)
            ' fillauditorlist loads the selected auditor back into the boxes, including the
            ' country and state names.
            Invoke(reopened, "fillauditorlist")
            Assert.Equal({"Mehta and Co", "Mehta", "ABCDE1234F", "1 Main Road", "411001", "India", "MAHARASHTRA"},
                         {"wtb_auditor_name", "txtDisplayname", "txtpan", "wtb_address", "txtpin", "cbocountry", "cbostate"}.Select(Function(n) Field(Of Control)(reopened, n).Text))
            ' Saved again, the auditor is updated, not taken for a second one.
            Field(Of Control)(reopened, "txtDisplayname").Text = "Mehta CA"
            Field(Of Control)(reopened, "wtb_City").Text = "Mumbai"
            ' The save applies to the auditor loaded from the list.
            Member(Of Button)(reopened, "btn_Apply").PerformClick()
            Assert.Equal("|Auditor Master Data Saved Successfully", Shown.Last().Substring(Shown.Last().IndexOf("|"c)))
            ' Still one auditor row, joined to its address through AuditorAddress, now carrying
            ' the new display name and city.
            Assert.Equal({"Mehta CA|Mumbai"}, Query("select m.display_name, a.City from AuditorMaster m, AuditorAddress l, Address a where l.AuditorMasterId = m.id and a.Id = l.AddressID").Rows.Cast(Of DataRow)().Select(Function(r) String.Join("|", r.ItemArray)))
        End Sub
    End Class
End Namespace
