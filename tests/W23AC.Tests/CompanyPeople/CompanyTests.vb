' Runs the company screens as a user would, on the fresh database that CompanyPeopleBase gives
' each test. A screen is opened through Open or through the dashboard's own menu, and its controls
' are found by name with Field or by field name with Member, then filled and clicked. The outcome
' is read back with Query and from Shown, where the base's timer records each message box it
' closes. Answer picks the button that the timer presses, and OnDialog lets a test answer a dialog
' itself. Tests that need the main window show an MdiMain and set gg_MdiMain to it, setting it
' back to Nothing at the end.
Imports System.Windows.Forms
Imports NORROTIA
Imports Xunit

Namespace CompanyPeople
    ''' <summary>The company jobs (JOBS.md A), each through its screen as its launcher opens it.</summary>
    Public Class CompanyTests
        Inherits CompanyPeopleBase

        <Fact>
        Public Sub CompanyCreatedAtTheCompanyMasterIsSavedConfirmedAndClosesTheScreen()
            Dim frm As New Frm_CompanyMas
            frm.SendOption(0, False)
            Open(frm)
            Field(Of Control)(frm, "NewCompanyControl1_companyname").Text = "Beta Private Limited"
            Field(Of Control)(frm, "NewCompanyControl1_DisplayName").Text = "Beta"
            Field(Of Control)(frm, "WebText_Username").Text = "user"
            Field(Of Control)(frm, "WebText_Password").Text = "pw"
            Field(Of Button)(frm, "Button_Save").PerformClick()
            Application.DoEvents()
            ' Two rows: the company the base class saves for every test and the one just created.
            Assert.Equal(2, Query("select * from comaster").Rows.Count)
            Assert.Contains(Shown, Function(s) s.Contains("Company saved"))
            ' A successful save hides the screen, so Visible is False once its message box has
            ' been closed.
            Assert.False(frm.Visible)
        End Sub

        ' The update screen as the dashboard's Company button opens it.
        Private Function OpenForUpdate(ByVal main As MdiMain) As Frm_CompanyMas
            ' The dashboard's menu item is clicked instead of building the form here, so the
            ' screen opens as the dashboard opens it, as an MDI child of main.
            Member(Of ToolStripMenuItem)(Member(Of uc_MdiMain)(main, "MainWindoProgress"), "btn_Company").PerformClick()
            ' Last takes the newest Frm_CompanyMas child, the one this click opened.
            Dim frm = main.MdiChildren.OfType(Of Frm_CompanyMas)().Last()
            ' Listing it in UnderTest keeps the base's timer from closing it and has Dispose
            ' dispose it.
            UnderTest.Add(frm)
            ' Its lists load after it shows.
            Do
                ' DoEvents runs at least once, and the loop goes on until the worker is no longer
                ' busy, so the lists are filled before the test reads or types into the form.
                Application.DoEvents()
            Loop While Member(Of System.ComponentModel.BackgroundWorker)(frm, "BackgroundWorker1").IsBusy
            Return frm
        End Function

        <Fact>
        Public Sub CompanyOpenedForUpdateShowsItsValuesAndSaveUpdatesIt()
            Dim main As New MdiMain
            UnderTest.Add(main)
            ' Screens reach the main window through this global, so it must point at this MdiMain
            ' before the dashboard opens anything.
            gg_MdiMain = main
            main.Show()
            Dim typed As New Dictionary(Of String, String) From {
                {"txt_CompanyNameB", "Acme Industries Private Limited"}, {"TextBox4", "U12345MH2020PTC123456"}, {"txt_regadd2", "Baner Road"},
                {"Txt_reg_city", "Pune"}, {"txt_regpin", "411001"}, {"txt_regemailid", "info@acme.in"}, {"Cmb_regoffcontact", "02025550000"},
                {"Txt_corp_tpr_add2", "Nariman Point"}, {"txt_corpcity", "Mumbai"}, {"txt_corppin", "400021"}, {"txt_verifiedby", "R Sharma"},
                {"txt_aadharnum", "123412341234"}, {"txt_numofsub", "2"}, {"txt_regcity", "Pune ROC"}}
            Dim frm = OpenForUpdate(main)
            Assert.Equal("Acme Private Limited", Field(Of Control)(frm, "txt_CompanyNameB").Text)
            For Each kv In typed
                ' Each box must have a size and lie inside its parent before any text is typed
                ' into it.
                AssertPlaced(Field(Of Control)(frm, kv.Key))
                Field(Of Control)(frm, kv.Key).Text = kv.Value
            Next
            ' As the boxes hold what was typed (their case rules applied).
            Dim saved = typed.ToDictionary(Function(kv) kv.Key, Function(kv) Field(Of Control)(frm, kv.Key).Text)
            ' The check box, radio button and both lists are set apart from the text boxes and
            ' checked on their own after reopening.
            Field(Of CheckBox)(frm, "chk_aadhar").Checked = True
            Field(Of RadioButton)(frm, "rdb_vpubliclc").Checked = True
            ' Country index 0 reads back as India below; the state is chosen by its text.
            Field(Of ComboBox)(frm, "cmb_regofcntry").SelectedIndex = 0
            Field(Of ComboBox)(frm, "cmb_regofstate").Text = "MAHARASHTRA"
            Field(Of Button)(frm, "Button_Save").PerformClick()
            frm.Close()
            ' Round 2 leaves the form open so that the blank-name save below runs on it.
            For round As Integer = 1 To 2
                ' Reopened, every value saved is back in its box; a second Save keeps them stored.
                frm = OpenForUpdate(main)
                For Each kv In saved
                    ' The control name is on both sides, so a failing comparison names the box.
                    Assert.Equal(kv.Key & "=" & kv.Value, kv.Key & "=" & Field(Of Control)(frm, kv.Key).Text)
                Next
                Assert.True(Field(Of CheckBox)(frm, "chk_aadhar").Checked AndAlso Field(Of RadioButton)(frm, "rdb_vpubliclc").Checked)
                Assert.Equal("India|MAHARASHTRA", Field(Of Control)(frm, "cmb_regofcntry").Text & "|" & Field(Of Control)(frm, "cmb_regofstate").Text)
                Field(Of Button)(frm, "Button_Save").PerformClick()
                If round = 1 Then frm.Close()
            Next
            ' The city, pin, second line and state typed for the registered office come back from
            ' tblAddress through tblCompanyRegOffAdd.
            Assert.Equal("Pune|411001|Baner Road|MAHARASHTRA", String.Join("|", Query("select a.City, a.Pin, a.Line2, a.StateDetail from tblAddress a inner join tblCompanyRegOffAdd r on r.AddressID = a.Id").Rows(0).ItemArray))
            ' The values typed into txt_verifiedby, txt_numofsub and txt_aadharnum are stored in
            ' FlagC1, SubsdiaryTotNo and FlagC2, in that order.
            Assert.Equal("R Sharma|2|123412341234", String.Join("|", Query("select FlagC1, SubsdiaryTotNo, FlagC2 from tblCompanyMaster").Rows(0).ItemArray))
            ' A blank company name is refused and nothing is stored.
            Field(Of Control)(frm, "txt_CompanyNameB").Text = ""
            Field(Of Button)(frm, "Button_Save").PerformClick()
            Application.DoEvents()
            ' The refusal message names the control, followed by " ?".
            Assert.Contains(Shown, Function(s) s.Contains("txt_CompanyNameB ?"))
            ' comaster still holds one company, under the name the earlier Save stored, so the
            ' blank name was not written.
            Assert.Equal({"Acme Industries Private Limited"}, Query("select CompanyName from comaster").Rows.Cast(Of DataRow)().Select(Function(r) CStr(r(0))))
            ' Listed, Unlisted and the organisation name show their sections to the user logged in.
            Field(Of RadioButton)(frm, "rb_Listed").Checked = True
            Field(Of RadioButton)(frm, "rb_Unlisted").Checked = True
            Field(Of CheckBox)(frm, "chk_Auth_nameoftheorg").Checked = True
            ' After the three clicks above, each of these four sections must be visible.
            For Each section In {"tsTabMonth_Mc_CDDA", "tsTblDate_Mc_CDDA", "tblAuditDetails", "tsTabMonth_Mc_Bank"}
                Assert.True(Field(Of Control)(frm, section).Visible, section)
            Next
            gg_MdiMain = Nothing
        End Sub

        <Fact>
        Public Sub CompanyChoicesTickAsPairsAndComeBackWithSameAsAboveStoredUnchangedBySave()
            Dim main As New MdiMain
            UnderTest.Add(main)
            gg_MdiMain = main
            main.Show()
            Dim frm = OpenForUpdate(main)
            Dim choices = {"rdb_VPrivatey", "rdb_vpubliclc", "rb_Listed", "rb_Unlisted", "rdb_verifiedyes", "rdb_VerifiedYes1", "rdb_IdentityV", "rdb_vsameasabv"}
            ' Gives one digit per name in choices, 1 for checked, so the state of all eight reads
            ' as one string.
            Dim ticked = Function() String.Join("", choices.Select(Function(n) If(Field(Of RadioButton)(frm, n).Checked, 1, 0)))
            ' Each clicked in turn: Public unticks Private only, Unlisted Listed only.
            For Each n In choices
                AssertPlaced(Field(Of RadioButton)(frm, n))
                Field(Of RadioButton)(frm, n).PerformClick()
            Next
            ' Digits 1 and 3, Private and Listed, are the only ones cleared; the last four, each
            ' from a separate choice, stay ticked next to one another.
            Assert.Equal("01011111", ticked())
            Field(Of Button)(frm, "Button_Save").PerformClick()
            frm.Close()
            ' Five stored flags are read as one joined string; FlagN12 is cast to int so that it
            ' prints as the whole number 2.
            Assert.Equal("2|1|1|1|1", String.Join("|", Query("select cast(FlagN12 as int), FlagN9, FlagN3, FlagN4, FlagN5 from tblCompanyMaster").Rows(0).ItemArray))
            ' The whole first row of tblCompanyMaster joined with Login is kept as text to compare
            ' after the unchanged Save.
            Dim stored = String.Join("|", Query("select * from tblCompanyMaster, Login").Rows(0).ItemArray)
            ' Reopened, every stored choice is back (Listed/Unlisted is not stored), and an unchanged Save changes nothing.
            frm = OpenForUpdate(main)
            ' It matches the string before Save except for digit 4: Listed and Unlisted both come
            ' back unticked.
            Assert.Equal("01001111", ticked())
            Field(Of Button)(frm, "Button_Save").PerformClick()
            Assert.Equal(stored, String.Join("|", Query("select * from tblCompanyMaster, Login").Rows(0).ItemArray))
            gg_MdiMain = Nothing
        End Sub

        <Fact>
        Public Sub FirstPasswordSettingIsSavedAndTheCompanyListShowsEveryCompany()
            ' A second company, so the list below has two entries.
            AddCompany("Beta Private Limited")
            ' What MdiMain.CheckPasswordSettings does with no setting stored yet.
            Dim frmSet As New frm_LoginPWSetting
            frmSet.SendOption(1)
            Open(frmSet)
            Field(Of RadioButton)(frmSet, "rb_PWSettingNo").Checked = True
            Field(Of Button)(frmSet, "btn_Save").PerformClick()
            ' IsSavedata is the form's own flag that the save went through.
            Assert.True(frmSet.IsSavedata)
            Assert.Equal(1, Query("select * from LoginPWSetting").Rows.Count)
            Dim list As New frm_CompMasterList
            list.SendOption()
            Open(list)
            ' SubItems(1) is the column holding the company name, and the names are expected in
            ' the order they were saved.
            Dim names = Field(Of ListView)(list, "lst_CompMastList").Items.Cast(Of ListViewItem)().Select(Function(i) i.SubItems(1).Text).ToList()
            Assert.Equal({"Acme Private Limited", "Beta Private Limited"}, names)
        End Sub

        <Fact>
        Public Sub GroupSavedAtTheGroupMasterIsListedAndItsNameNotTakenTwice()
            Dim frm As New frm_GroupMaster
            frm.SendOption()
            Open(frm)
            Field(Of Control)(frm, "txt_GroupName").Text = "Sharma Group"
            ' A state is picked each time, so a refusal can only come from the name.
            Field(Of ComboBox)(frm, "cmb_State").SelectedIndex = 1
            Field(Of Button)(frm, "btnSave").PerformClick()
            Dim list = Field(Of ListView)(frm, "lst_GrpMaster")
            Assert.Equal("Sharma Group", list.Items.Cast(Of ListViewItem)().Single().SubItems(1).Text)
            ' The same name in capitals is refused, so the duplicate check ignores case.
            Field(Of Control)(frm, "txt_GroupName").Text = "SHARMA GROUP"
            Field(Of ComboBox)(frm, "cmb_State").SelectedIndex = 1
            Field(Of Button)(frm, "btnSave").PerformClick()
            Application.DoEvents()
            Assert.Contains(Shown, Function(s) s.Contains("Already Exists"))
            Assert.Equal(1, Query("select * from GroupMaster").Rows.Count)
        End Sub

        <Fact>
        Public Sub GroupNameOfOnlySpacesIsRefusedAtTheGroupMaster()
            Dim frm As New frm_GroupMaster
            frm.SendOption()
            Open(frm)
            ' A name of only spaces counts as blank and is refused, with a state chosen as before.
            Field(Of Control)(frm, "txt_GroupName").Text = "   "
            Field(Of ComboBox)(frm, "cmb_State").SelectedIndex = 1
            Field(Of Button)(frm, "btnSave").PerformClick()
            Application.DoEvents()
            Assert.Contains(Shown, Function(s) s.Contains("Please Fill the Group Name"))
            Assert.Equal(0, Query("select * from GroupMaster").Rows.Count)
        End Sub

        <Fact>
        Public Sub DeletingAYearRemovesTheCompanysDataOfThatYear()
            ' Query runs statements as well as selects; a row for each of two years is written
            ' straight into Form_AOC4.
            Query("insert into Form_AOC4 (FYear) values (2020)")
            Query("insert into Form_AOC4 (FYear) values (2021)")
            Dim frm As New frm_SelectdelFyear
            frm.SendOption()
            Open(frm)
            Dim cmb = Field(Of ComboBox)(frm, "cmb_fyear")
            ' The year is chosen by the text the list shows; an item that is not found would give
            ' SelectedIndex -1.
            cmb.SelectedIndex = cmb.Items.Cast(Of Object)().ToList().FindIndex(Function(i) i.ToString() = "2020-2021")
            Field(Of Button)(frm, "btn_ok").PerformClick()
            ' Choosing 2020-2021 removes the row with FYear 2020 and keeps 2021, so a year is
            ' stored under its first calendar year.
            Assert.Equal({"2021"}, Query("select FYear from Form_AOC4").Rows.Cast(Of DataRow)().Select(Function(r) CStr(r(0))))
        End Sub

        <Fact>
        Public Sub YearChosenAtTheYearDialogIsNamedInTheMainWindowsTitle()
            Dim main As New MdiMain
            UnderTest.Add(main)
            gg_MdiMain = main
            ' Answers the year dialog once it is visible and returns True so the base's timer
            ' leaves it alone; any other window gets False and is closed as usual.
            OnDialog = Function(f)
                           If Not TypeOf f Is frm_SelectFyear OrElse Not f.Visible Then Return False
                           Dim cmb = Field(Of ComboBox)(f, "cmb_fyear")
                           cmb.SelectedIndex = cmb.Items.Cast(Of Object)().ToList().FindIndex(Function(i) i.ToString() = "2023-2024")
                           Field(Of Button)(f, "btn_ok").PerformClick()
                           Return True
                       End Function
            ' The private menu handler is called by reflection with no sender.
            Invoke(main, "mnu_SelectFY_Click", Nothing, EventArgs.Empty)
            ' Choosing 2023-2024 sets FinancialYear to its first year, 2023.
            Assert.Equal(2023, Global.Brasatia.Web.WebUtil23AC.FormUtil.FinancialYear)
            Assert.Contains("[23AC XBRL]   ( F.Y. April 2023-March 2024 )", main.Text)
        End Sub

        <Fact>
        Public Sub PeriodSavedComesBackOnReopenAndASecondSaveUpdatesIt()
            ' No year dialog runs here, so the year is set directly before the period screen
            ' opens.
            Global.Brasatia.Web.WebUtil23AC.FormUtil.FinancialYear = 2023
            For round As Integer = 1 To 2
                Dim frm As New Frm_Period
                frm.SendOption("Period")
                Open(frm)
                If round = 2 Then
                    ' Round 2 first checks that the dates saved in round 1 are loaded, then saves
                    ' again.
                    Assert.Equal(New Date(2023, 4, 1), Field(Of DateTimePicker)(frm, "dt_finyearPeriodFRom").Value.Date)
                    Assert.Equal(New Date(2024, 3, 31), Field(Of DateTimePicker)(frm, "dt_finyearPeriodTo").Value.Date)
                End If
                Field(Of DateTimePicker)(frm, "dt_finyearPeriodFRom").Value = New Date(2023, 4, 1)
                Field(Of DateTimePicker)(frm, "dt_finyearPeriodTo").Value = New Date(2024, 3, 31)
                Field(Of Button)(frm, "btn_Save").PerformClick()
                Assert.False(frm.Visible)
            Next
            Assert.Equal(2, Query("select * from tblGeneralInfo").Rows.Count)
        End Sub

        Private Function ListAfterLoad(ByVal frm As Form, ByVal name As String) As ListView
            Dim lvw = Member(Of ListView)(frm, name)
            ' The list fills after the form shows; this waits up to ten seconds for a first item
            ' and returns the list either way.
            Dim until = Now.AddSeconds(10)
            Do While lvw.Items.Count = 0 AndAlso Now < until
                Application.DoEvents()
            Loop
            Return lvw
        End Function

        <Fact>
        Public Sub CompanyDeletedIsMarkedAndLeavesTheListAndRestoreUnmarksIt()
            AddCompany("Beta Private Limited")
            ' The base's timer answers the delete confirmation with OK.
            Answer = DialogResult.OK
            Dim del As New Frm_DeleteComp
            del.SendOption()
            Open(del)
            Dim lvw = ListAfterLoad(del, "lvw_list")
            ' Each item is joined from its sub-items: name, id, name.
            Assert.Equal({"Acme Private Limited|1|Acme Private Limited", "Beta Private Limited|2|Beta Private Limited"},
                         lvw.Items.Cast(Of ListViewItem)().Select(Function(i) String.Join("|", i.SubItems.Cast(Of ListViewItem.ListViewSubItem)().Select(Function(s) s.Text))))
            ' Ticks the second item, the company with id 2.
            lvw.Items(1).Checked = True
            Member(Of Button)(del, "btn_DeleteComp").PerformClick()
            Assert.Equal({"Acme Private Limited"}, lvw.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text))
            ' Deleting marks the row with Status 'True' and leaves it in comaster.
            Assert.Equal({"2"}, Query("select id from comaster where Status = 'True'").Rows.Cast(Of DataRow)().Select(Function(r) CStr(r(0))))

            ' The restore confirmation is answered with Yes.
            Answer = DialogResult.Yes
            Dim res As New Frm_RestoreDeleteComp
            res.SendOption()
            Open(res)
            Dim deleted = ListAfterLoad(res, "list_vieewRestore")
            ' The restore screen lists the marked companies by id in one list and the remaining
            ' ones in lstview.
            Assert.Equal({"2"}, deleted.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text))
            Assert.Equal({"1"}, Member(Of ListView)(res, "lstview").Items.Cast(Of ListViewItem)().Select(Function(i) i.Text))
            deleted.Items(0).Checked = True
            Member(Of Button)(res, "btn_DeleteComp").PerformClick()
            ' After the restore, the deleted list is empty and no company is marked.
            Assert.Equal(0, deleted.Items.Count)
            Assert.Equal(0, Query("select id from comaster where Status = 'True'").Rows.Count)
        End Sub

        <Fact>
        Public Sub RestoreScreenStaysOpenWhenCIsTypedAndAltCClosesIt()
            Dim res As New Frm_RestoreDeleteComp
            res.SendOption()
            Open(res)
            ' Waits for lstview to fill, so the keys below arrive after loading.
            ListAfterLoad(res, "lstview")
            ' The form previews the keys typed in its lists.
            Invoke(res, "OnKeyDown", New KeyEventArgs(Keys.C))
            Assert.True(res.Visible)
            ' OnKeyDown is protected, so Invoke calls it by reflection; C alone left the form
            ' open, and Alt+C hides it.
            Invoke(res, "OnKeyDown", New KeyEventArgs(Keys.C Or Keys.Alt))
            Assert.False(res.Visible)
        End Sub
    End Class
End Namespace
