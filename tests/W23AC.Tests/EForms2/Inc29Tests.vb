' Six xUnit tests drive INC-29 screens through the EFormTestBase helpers. Each test opens a
' screen, sets its controls by name with Field or Member, and clicks a save button. It then
' queries Tbl_27INC, Tbl_Subscriber or Tbl_Address through Rows to see what was written. Most
' tests then close the screen and open a fresh instance, so the check covers the rows being read
' back and not only what the first instance held. Pump follows each click so that queued handler
' work finishes before the database or m_Closed is inspected; m_Closed gathers closed message
' texts, which are matched by substring or by ending.
Imports System.Windows.Forms
Imports NORROTIA
Imports Xunit

Namespace EForms2
    ''' <summary>The INC-29 screens, opened as their launchers (Mdimain.FormLaunchers) open them.</summary>
    Public Class Inc29Tests
        Inherits EFormTestBase

        <Fact>
        Public Sub Inc29SavesItsAnswersForTheYearAndShowsThemWhenReopened()
            ' The reopened instance below follows the same order of open, SendOption and Pump, so
            ' both instances reach the same state before any value is set or read.
            Dim f = Open(New FormINC_29)
            f.SendOption()
            Pump()
            ' The reopened combo is checked against this same index 2, so the test relies on the
            ' items being listed in the same order in both instances.
            Field(Of WebControl.WebCombo)(f, "cmbmaindiv").SelectedIndex = 2
            Field(Of RadioButton)(f, "rub_yes").Checked = True
            Field(Of RadioButton)(f, "rub_wethN").Checked = True
            Field(Of Button)(f, "btn_save").PerformClick()
            Pump()
            f.Close()
            ' Ordering by Id keeps the row order stable, although only the count of 4 and each
            ' row's year are asserted.
            Dim saved = Rows("SELECT Fyear, TagValue, DataInput FROM Tbl_27INC ORDER BY Id")
            Assert.Equal(4, saved.Rows.Count)
            ' CDbl takes whatever numeric type the Fyear column returns, so the comparison with
            ' 2023.0 does not depend on how the column is stored.
            Assert.All(saved.Rows.Cast(Of DataRow), Sub(r) Assert.Equal(2023.0, CDbl(r("Fyear"))))

            Dim g = Open(New FormINC_29)
            g.SendOption()
            Pump()
            Assert.Equal(2, Field(Of WebControl.WebCombo)(g, "cmbmaindiv").SelectedIndex)
            Assert.True(Field(Of RadioButton)(g, "rub_yes").Checked)
            Assert.True(Field(Of RadioButton)(g, "rub_wethN").Checked)
        End Sub

        <Fact>
        Public Sub Inc29ShowsTheSavedOutcome5511WhenReopened()
            Dim f = Open(New FormINC_29)
            f.SendOption()
            Pump()
            Dim outcome = Field(Of WebControl.WebCombo)(f, "cmbmaindiv")
            ' The item is found by its ItemData value rather than by position; the index found
            ' here is the one the reopened combo must show.
            Dim picked = outcome.ItemData.IndexOf("5511")
            outcome.SelectedIndex = picked
            Field(Of RadioButton)(f, "rub_yes").Checked = True
            Field(Of RadioButton)(f, "rub_wethN").Checked = True
            Field(Of Button)(f, "btn_save").PerformClick()
            Pump()
            f.Close()
            Dim g = Open(New FormINC_29)
            g.SendOption()
            Pump()
            Assert.Equal(picked, Field(Of WebControl.WebCombo)(g, "cmbmaindiv").SelectedIndex)
        End Sub

        <Fact>
        Public Sub ProposedNameSavesForTheYearAndShowsItWhenReopened()
            Dim f = Open(New FormINC29ParposedName)
            f.Sendoption()
            Pump()
            ' The first save, with nothing entered, must be refused: a closed message contains the
            ' quoted phrase and Tbl_27INC stays empty.
            Press(Field(Of Button)(f, "btn_save"))
            Assert.Contains(m_Closed, Function(m) m.Contains("other state language"))
            Assert.Equal(0, Rows("SELECT * FROM Tbl_27INC").Rows.Count)
            ' These four radio buttons are among the answers the second save writes; of the four,
            ' the reopened screen is checked only for rub_IncN.
            For Each n In {"rub_parmotorN", "rub_IncN", "rub_apporbalNo", "rub_basedY"}
                Field(Of RadioButton)(f, n).Checked = True
            Next
            ' The "Name Include LLP" pair that the save writes, where a user sees it.
            AssertPlaced(Field(Of RadioButton)(f, "rub_yesN")) : AssertPlaced(Field(Of Label)(f, "lbl_yesw"))
            ' The boxes the check asks for and the save writes, typed where a user sees them.
            Dim entries = {"Txt_prposed=Acme Widgets", "Txt_signifince=Widgets made here", "Txt_staterr=Acme Yantra", "Txt_Spacify=Acme Tools", "Txt_Finish=Sister firm"}
            For Each entry In entries
                ' Each entry splits on '=' into a control name and its text; no value contains
                ' another '=', so index 1 holds the whole value.
                Dim box = Field(Of TextBox)(f, entry.Split("="c)(0))
                AssertPlaced(box)
                box.Text = entry.Split("="c)(1)
            Next
            Press(Field(Of Button)(f, "btn_save"))
            f.Close()
            Dim saved = Rows("SELECT Fyear, DataInput FROM Tbl_27INC")
            ' After the second save 14 rows are expected for the year, and the Txt_signifince text
            ' is searched for among all DataInput values rather than at a fixed row.
            Assert.Equal(14, saved.Rows.Count)
            Assert.All(saved.Rows.Cast(Of DataRow), Sub(r) Assert.Equal(2023.0, CDbl(r("Fyear"))))
            Assert.Contains("Widgets made here", saved.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("DataInput"))))

            Dim g = Open(New FormINC29ParposedName)
            g.Sendoption()
            Pump()
            ' Both sides are joined as name=text pairs, so a failure shows which box came back
            ' different; for example, a Txt_Finish that reopened empty would end the actual string
            ' with "Txt_Finish=".
            Assert.Equal(String.Join("|", entries), String.Join("|", entries.Select(Function(e) e.Split("="c)(0) & "=" & Field(Of TextBox)(g, e.Split("="c)(0)).Text)))
            Assert.True(Field(Of RadioButton)(g, "rub_IncN").Checked)
        End Sub

        <Fact>
        Public Sub CertificateOfNoIncSavesItsEntriesAndShowsThemWhenReopened()
            ' Here SendOption is called before Open, the reverse of the tests above, and the first
            ' save is made with the screen's initial values.
            Dim f As New FormNoINC
            f.SendOption()
            Open(f)
            Member(Of Button)(f, "btn_save").PerformClick()
            Pump()
            Assert.Contains(m_Closed, Function(m) m.EndsWith(": Data saved successfully."))
            Dim count = Rows("SELECT * FROM Tbl_27INC").Rows.Count
            ' The first save writes more than 90 rows from the initial values; the count is kept
            ' to show that the second save adds none.
            Assert.True(count > 90)
            Dim memo = Field(Of TextBox)(f, "Txt_memo"), stamp = Member(Of RadioButton)(f, "rub_stampN")
            AssertPlaced(memo) : AssertPlaced(stamp) : AssertPlaced(Member(Of Button)(f, "btn_save"))
            memo.Text = "Memo 12"
            stamp.Checked = True
            Field(Of CheckBox)(f, "chkOther").Checked = True
            Member(Of Button)(f, "btn_save").PerformClick()
            Pump()
            ' Saved again, the entries update their rows.
            Assert.Equal(count, Rows("SELECT * FROM Tbl_27INC").Rows.Count)
            ' Each tag is queried on its own and its first DataInput is joined in: the memo text,
            ' then 2 stored under rub_stampY once rub_stampN is checked, then 1 for the ticked
            ' chkOther, giving "Memo 12|2|1".
            Assert.Equal("Memo 12|2|1", String.Join("|", {"Txt_memo", "rub_stampY", "chkOther"}.Select(Function(t) CStr(Rows("SELECT DataInput FROM Tbl_27INC WHERE TagValue = '" & t & "'").Rows(0)(0)))))
            f.Close()
            Dim g As New FormNoINC
            g.SendOption()
            Open(g)
            Assert.Equal("Memo 12", Field(Of TextBox)(g, "Txt_memo").Text)
            Assert.True(Member(Of RadioButton)(g, "rub_stampN").Checked)
            Assert.True(Field(Of CheckBox)(g, "chkOther").Checked)
        End Sub
        <Fact>
        Public Sub CapitalStructureAsksForTheCapitalThenSavesItsCellsForTheYearAndShowsThemAgain()
            Dim f As New FormINC29Capitalstruct
            f.SendOption()
            Open(f)
            ' The screen is built once, and each box its check reads and its save writes is one a user can type into.
            Assert.Single(f.Controls.Find("btnverify1", True))
            For Each n In {"TextCapitalSdm", "txtBanyaknyaSahamBermodal", "TextModalDisetorBanyaknyaSahamBermodal", "TextBanyaknyaSahamDisetor", "TextJumlahNominalPerLembarSaham",
                           "TextModalDisetorJumlahNominalLembarSaham", "TextNominalSahamDisetor", "TextModalditempatkulturKola", "TextModalDisetorModaldiluarSahamModal",
                           "TextModalDisetorModalDitempatkanSahamBermodal", "TextTotalPenyertaan", "Textpenuhi", "TextModalDisetorpenuhi", "TextModalDisetordaritabungan",
                           "TextModalDisetordarideposito", "Textpenyertaanlainnya", "TextModalDisetordaridepositototal", "TextShahamdiperdagangkan", "TextSahamtidakditerbitkan",
                           "TextModaldisetorpenuhiBentukaset", "TextBentukAsetnya"}
                AssertPlaced(Member(Of TextBox)(f, n))
            Next
            ' The save button here is btnverify1; the first press, with no share figures entered,
            ' must be refused with the capital message.
            Dim save = Member(Of Button)(f, "btnverify1")
            Press(save)
            Assert.Contains(m_Closed, Function(m) m.EndsWith(": Please enter the capital."))
            ' With 100 and 10 entered in these two boxes, the test expects 1000, which is 100
            ' times 10, to be saved under TagValue 15 and shown again in TextCapitalSdm.
            Member(Of TextBox)(f, "txtBanyaknyaSahamBermodal").Text = "100"
            Member(Of TextBox)(f, "TextJumlahNominalPerLembarSaham").Text = "10"
            Member(Of TextBox)(f, "TextBanyaknyaSahamDisetor").Text = "40"
            Press(save)
            Assert.Contains(m_Closed, Function(m) m.EndsWith(": Record saved successfully."))
            Dim saved = Rows("SELECT TagValue, Tagvalue1, DataInput FROM Tbl_27INC WHERE Fyear = 2023")
            ' 21 rows are written for the year, as many as the boxes listed above.
            Assert.Equal(21, saved.Rows.Count)
            ' DataTable.Select filters the rows already loaded in memory on the TagValue column;
            ' the first match holds the computed capital.
            Assert.Equal("1000", CStr(saved.Select("TagValue = '15'")(0)("DataInput")))
            ' A second save updates the same rows.
            Press(save)
            ' The count covers the whole table and not only the year, so a second save that
            ' inserted rows under any year would fail here.
            Assert.Equal(21, Rows("SELECT * FROM Tbl_27INC").Rows.Count)
            f.Close()
            Dim g As New FormINC29Capitalstruct
            g.SendOption()
            Open(g)
            Assert.Equal("1000|40", Member(Of TextBox)(g, "TextCapitalSdm").Text & "|" & Member(Of TextBox)(g, "TextBanyaknyaSahamDisetor").Text)
        End Sub
        <Fact>
        Public Sub NonIndividualSubscriberIsAddedShownWhenChosenAndUpdated()
            Dim f As New FrmNonIndividual
            f.Sendoption()
            Open(f)
            ' Saved with none chosen, nothing is written.
            Member(Of Button)(f, "cmdSave").PerformClick()
            Pump()
            Assert.Equal(0, Rows("SELECT * FROM Tbl_Subscriber").Rows.Count)
            ' These five boxes feed btnAddSubscriber; only the body corporate, first name and
            ' equity share columns are checked afterwards in Tbl_Subscriber.
            For Each entry In {"TxtBodyCorporateName=Beta Ltd", "TxtFnameNonINC=Asha", "TxtEquitynomshareNonINC=500", "txtRegoffadd1=1 Hill Road", "txtAuthrdPrsnNonINC1=2 Lake View"}
                Dim box = Field(Of TextBox)(f, entry.Split("="c)(0))
                AssertPlaced(box)
                box.Text = entry.Split("="c)(1)
            Next
            ' State index 2 chosen here is asserted later as StateId 3 on the registered address
            ' row in Tbl_Address.
            Field(Of ComboBox)(f, "cmbRegState").SelectedIndex = 2
            AssertPlaced(Member(Of Button)(f, "btnAddSubscriber"))
            Member(Of Button)(f, "btnAddSubscriber").PerformClick()
            Pump()
            Assert.Contains(m_Closed, Function(m) m.EndsWith(": Subscriber successfully registered!"))
            ' After a successful add the body corporate box is emptied.
            Assert.Equal("", Field(Of TextBox)(f, "TxtBodyCorporateName").Text)
            ' ItemArray holds exactly the three selected columns, so the expected string lists
            ' them in SELECT order.
            Assert.Equal("Beta Ltd|Asha|500", String.Join("|", Rows("SELECT bodycorporate, PromiterFirstName, EquitySubShare FROM Tbl_Subscriber").Rows(0).ItemArray))
            f.Close()

            ' Reopened in a main window the size of a 1280x1024 screen, the subscriber chosen in the list is shown; a change saved updates it.
            Dim main As New Form With {.IsMdiContainer = True, .Size = New Drawing.Size(1280, 1024)}
            ' The container is registered in m_UnderTest and shown before the child is given it as
            ' MdiParent and opened.
            m_UnderTest.Add(main) : main.Show()
            Dim g As New FrmNonIndividual With {.MdiParent = main}
            g.Sendoption()
            Open(g)
            Dim list = Member(Of ListView)(g, "ListView_Sub")
            Assert.Equal("Beta Ltd", list.Items(0).Text)
            list.Items(0).Selected = True
            ' The double-click loads the selected subscriber into the edit boxes, and no frm_wait
            ' window may be left open afterwards.
            DoubleClick(list)
            Assert.Empty(Application.OpenForms.OfType(Of frm_wait)())
            ' Five control texts and the StateId of the matching address row are joined into one
            ' string, so one comparison covers the name, the share, both address lines and the
            ' state picked by index when adding.
            Assert.Equal("Beta Ltd|Asha|500|1 Hill Road|2 Lake View|3", String.Join("|", {"txtBodyCorporate", "txtFirstName", "txtEquitySubShare", "txtRegistAddLine1", "txtAuthPrsnLine1"}.Select(Function(n) Field(Of Control)(g, n).Text)) & "|" & CStr(Rows("SELECT StateId FROM Tbl_Address WHERE Line1 = '1 Hill Road'").Rows(0)(0)))
            Field(Of TextBox)(g, "txtFirstName").Text = "Usha"
            Field(Of TextBox)(g, "txtAuthPrsnLine1").Text = "9 Lake View"
            ' With a subscriber chosen, cmdSave updates it: Single proves Tbl_Subscriber still
            ' holds one row, and the changed authorised-person line is found as its own address
            ' row.
            Member(Of Button)(g, "cmdSave").PerformClick()
            Pump()
            Assert.Contains(m_Closed, Function(m) m.EndsWith(": Subscriber details saved."))
            Assert.Equal("Usha", CStr(Rows("SELECT PromiterFirstName FROM Tbl_Subscriber").Rows.Cast(Of DataRow).Single()(0)))
            Assert.Equal(1, Rows("SELECT * FROM Tbl_Address WHERE Line1 = '9 Lake View'").Rows.Count)
            ' btnSave is refused while cmbPhoneType is empty; the block after it fills that field
            ' and the others its check asks for.
            Member(Of Button)(g, "btnSave").PerformClick()
            Pump()
            Assert.Contains(m_Closed, Function(m) m.EndsWith(": Please select the phone type."))
            ' The boxes its check asks for are on the screen: filled in, the check passes and the subscriber chosen is saved.
            list.Items(0).Selected = True
            DoubleClick(list)
            ' The entries are one string split on spaces, so no value may contain a space; each
            ' piece is then split on '=' into a control name and its text.
            For Each entry In ("cmbPhoneType=Mobile txtAreaCode=022 txtLocalNo=2345 txtExt=12 txtFromTime=9:00 txtOwner=Asha cmbOwnershipValueType=Equity " &
                    "txtBuildingLandNumber=7 txtFloor=2 txtStreetName=Hill txtStreetNumber=1 txtCity=Pune txtPOBox=411 txtPlace=Pune cmbCurrency=INR " &
                    "cmbParent=Relative cmbFromAr=Phone txtShareValue=100 txtFPartnershipDurationInfinite=5 cmbOwnershipAbs=Relative " &
                    "cmbOwnershipRes=Equity txtLegalType=LLP txtAuthCapitalInfinite=1000 txtRegNo=R1 txtNationality=Indian txtOwningRatio=50").Split(" "c)
                Dim box = Member(Of Control)(g, entry.Split("="c)(0))
                ' A control on a TabPage is visible only while its tab is selected, so the tab is
                ' switched first so that AssertPlaced finds the control on screen.
                If TypeOf box.Parent Is TabPage Then Member(Of TabControl)(g, "DefaultData").SelectedTab = DirectCast(box.Parent, TabPage)
                AssertPlaced(box)
                box.Text = entry.Split("="c)(1)
            Next
            AssertPlaced(Member(Of CheckBox)(g, "chkAddDocAttestationCorrect"))
            Member(Of CheckBox)(g, "chkAddDocAttestationCorrect").Checked = True
            AssertPlaced(Member(Of ComboBox)(g, "cmbCountry"))
            Member(Of ComboBox)(g, "cmbCountry").Text = "India"
            Field(Of TextBox)(g, "txtFirstName").Text = "Nila"
            AssertPlaced(Member(Of Button)(g, "btnSave"))
            Member(Of Button)(g, "btnSave").PerformClick()
            Pump()
            ' Two "saved" messages are expected by now: one from the earlier cmdSave and one from
            ' this btnSave.
            Assert.Equal(2, m_Closed.Where(Function(m) m.EndsWith(": Subscriber details saved.")).Count())
            Assert.Equal("Nila", CStr(Rows("SELECT PromiterFirstName FROM Tbl_Subscriber").Rows.Cast(Of DataRow).Single()(0)))
            ' With none chosen, Update Authorised adds the subscriber entered.
            Field(Of TextBox)(g, "TxtBodyCorporateName").Text = "Gamma LLP"
            Field(Of TextBox)(g, "txtCity").Text = "Pune"
            Member(Of ComboBox)(g, "cmbCountry").Text = "India"
            AssertPlaced(Member(Of Button)(g, "cmdUpdateAuth"))
            Member(Of Button)(g, "cmdUpdateAuth").PerformClick()
            Pump()
            ' Ordering by bodycorporate makes the expected string independent of the order in
            ' which rows were inserted.
            Assert.Equal("Beta Ltd|Gamma LLP", String.Join("|", Rows("SELECT bodycorporate FROM Tbl_Subscriber ORDER BY bodycorporate").Rows.Cast(Of DataRow).Select(Function(r) r(0))))
            g.Close()
            Dim h As New FrmNonIndividual
            h.Sendoption()
            Open(h)
            list = Member(Of ListView)(h, "ListView_Sub")
            ' With two subscribers listed, the row is picked by its text rather than by index 0;
            ' the fresh screen must show the name saved by btnSave.
            list.Items.Cast(Of ListViewItem).First(Function(i) i.Text = "Beta Ltd").Selected = True
            DoubleClick(list)
            Assert.Equal("Nila", Field(Of TextBox)(h, "txtFirstName").Text)
        End Sub

        ' With "Absolute" chosen for the ownership value and for the footnote ownership, the from-time and the
        ' owning ratio are left empty (a value there is one to clear), and the subscriber chosen is saved.
        <Fact>
        Public Sub NonIndividualSubscriberWithAbsoluteOwnershipIsSavedWithNoFromTimeOrRatio()
            Dim f As New FrmNonIndividual
            f.Sendoption()
            Open(f)
            For Each entry In {"TxtBodyCorporateName=Beta Ltd", "TxtFnameNonINC=Asha", "TxtEquitynomshareNonINC=500", "txtRegoffadd1=1 Hill Road", "txtAuthrdPrsnNonINC1=2 Lake View"}
                Field(Of TextBox)(f, entry.Split("="c)(0)).Text = entry.Split("="c)(1)
            Next
            Field(Of ComboBox)(f, "cmbRegState").SelectedIndex = 2
            Member(Of Button)(f, "btnAddSubscriber").PerformClick()
            Pump()
            Dim list = Member(Of ListView)(f, "ListView_Sub")
            list.Items(0).Selected = True
            DoubleClick(list)
            ' Unlike the list in the test above, this one leaves out txtFromTime and
            ' txtOwningRatio and sets cmbOwnershipValueAbs and cmbCountry in the same loop; no
            ' AssertPlaced checks are made, only that the save is accepted.
            For Each entry In ("cmbPhoneType=Mobile txtAreaCode=022 txtLocalNo=2345 txtExt=12 cmbOwnershipValueAbs=Absolute txtOwner=Asha cmbOwnershipValueType=Equity " &
                    "txtBuildingLandNumber=7 txtFloor=2 txtStreetName=Hill txtStreetNumber=1 txtCity=Pune txtPOBox=411 txtPlace=Pune cmbCurrency=INR " &
                    "cmbParent=Relative cmbFromAr=Phone txtShareValue=100 txtFPartnershipDurationInfinite=5 cmbOwnershipAbs=Absolute " &
                    "cmbOwnershipRes=Equity txtLegalType=LLP txtAuthCapitalInfinite=1000 txtRegNo=R1 txtNationality=Indian cmbCountry=India").Split(" "c)
                Member(Of Control)(f, entry.Split("="c)(0)).Text = entry.Split("="c)(1)
            Next
            Member(Of CheckBox)(f, "chkAddDocAttestationCorrect").Checked = True
            Member(Of Button)(f, "btnSave").PerformClick()
            Pump()
            Assert.Contains(m_Closed, Function(m) m.EndsWith(": Subscriber details saved."))
        End Sub

        ''' <summary>
        ''' Control.OnDoubleClick is protected, so it is found by reflection with the NonPublic and
        ''' Instance flags and invoked to raise the control's DoubleClick handlers. GetMethod
        ''' searches from the runtime type, so it also reaches the method on a ListView. Pump then
        ''' lets the handlers finish.
        ''' </summary>
        Private Shared Sub DoubleClick(ByVal c As Control)
            c.GetType().GetMethod("OnDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
            Pump()
        End Sub
    End Class
End Namespace
