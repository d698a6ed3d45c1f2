' Drives the share registry screens: authorised and paid-up capital, folio settings, share
' applications and their chooser, allotments, share payment, transfers, add detail and the ledger
' folio. Each test seeds what it needs, either on a screen through base-class helpers or directly
' through business-layer objects, and then opens the screen with the mode argument its launcher
' passes to Sendoption. Tests that save twice check that the second save updates the stored row.
' The test that sets the shared main-window field clears it again at its end.
Imports System.Windows.Forms
Imports NORROTIA
Imports WebControl
Imports Xunit

Namespace Registers
    ''' <summary>The share registry screens (JOBS.md G), each opened as its M10 launcher opens it.</summary>
    Public Class ShareRegistryTests
        Inherits RegisterTestBase

        <Fact>
        Public Sub AuthorisedCapitalSavesAShareClassAndListsIt()
            ' Saves the class on its own screen. The assertions then pin the stored name and the
            ' 1000 shares the screen records for it.
            SaveClassOnScreen("Equity A")
            Dim saved = Rows("SELECT * FROM AuthCapitalMaster")
            Assert.Equal(1, saved.Rows.Count)
            Assert.Equal("Equity A", CStr(saved.Rows(0)("shrclassname")))
            Assert.Equal(1000.0, CDbl(saved.Rows(0)("NoofShare")))

            ' A second instance of the screen is opened to show that the list is read from the
            ' database, not kept from the first form; the class name is sub-item 3 of the single
            ' list item.
            Dim again = OpenChild(New frm_AuthorisedCapital)
            again.Sendoption()
            Dim list = Field(Of ListView)(again, "lst_AuthCap")
            Assert.Equal(1, list.Items.Count)
            Assert.Equal("Equity A", list.Items(0).SubItems(3).Text)
        End Sub
        <Fact>
        Public Sub AuthorisedCapitalSavedAgainAfterAChangeUpdatesTheClassItShows()
            Dim frm = SaveClassOnScreen("Equity A")
            ' Changes the share count on the same screen and ticks the meeting date before saving
            ' again; the one stored row must now hold 2000 shares.
            Field(Of WebControl.WebTextBox)(frm, "txt_Noofshares").Text = "2000"
            Field(Of DateTimePicker)(frm, "dtp_MeetingDate").Checked = True
            Field(Of Button)(frm, "btn_save").PerformClick()
            Pump()
            Dim saved = Rows("SELECT * FROM AuthCapitalMaster")
            Assert.Equal(1, saved.Rows.Count)
            Assert.Equal(2000.0, CDbl(saved.Rows(0)("NoofShare")))
        End Sub
        <Fact>
        Public Sub FolioSettingFromTheAuthorisedCapitalIsSavedAsNewAndReopensForUpdate()
            Dim capital = SaveClassOnScreen("Equity A")
            OnFolioSetting(capital, Sub(dialog)
                                        ' The dialog's date, folio, certificate and distinctive
                                        ' number fields and its save button are each checked for
                                        ' placement before the setting is typed in.
                                        For Each name In {"dtp_MeetingDate", "txt_ShareFolioNo", "txt_ShareCertificateNo", "txt_ShareDistinctiveNo", "btn_save"}
                                            AssertPlaced(Field(Of Control)(dialog, name))
                                        Next
                                        SetFolio(dialog, "F001", "7", "101")
                                    End Sub)
            Dim saved = Rows("SELECT AuthcapialMasterId, ShareFolioNo, ShareCertificNo, ShareDistinctNo FROM ShareFolioSetting")
            ' The saved setting holds class id 1 with folio, certificate and distinctive numbers
            ' exactly as typed, read back as strings.
            Assert.Equal({"1", "F001", "7", "101"}, saved.Rows.Cast(Of DataRow).Single().ItemArray.Select(Function(v) CStr(v)).ToArray())
            ' The class picked again in the list, Share Folio Setting on its menu: the setting comes back, and a change is saved over it.
            Field(Of ListView)(capital, "lst_AuthCap").Items(0).Selected = True
            OnFolioSetting(capital, Sub(dialog)
                                        Assert.Equal({"Ordinary Share Capital", "Equity A", "F001", "7", "101", "Update"}, {"txt_TypeOfShare", "txt_CatOfShare", "txt_ShareFolioNo", "txt_ShareCertificateNo", "txt_ShareDistinctiveNo", "btn_save"}.Select(Function(n) Field(Of Control)(dialog, n).Text).ToArray())
                                        SetFolio(dialog, "F001", "8", "101")
                                    End Sub, menu:=True)
            Assert.Equal("8", CStr(Rows("SELECT ShareCertificNo FROM ShareFolioSetting").Rows.Cast(Of DataRow).Single()(0)))
        End Sub

        ''' <summary>
        ''' Seeds a class of 1000 shares through the business layer without opening a screen, for
        ''' tests that only need a class to exist.
        ''' </summary>
        Private Sub SaveShareClass(ByVal name As String)
            Dim bll As New W23ACBLL.AuthCapital_BLL
            bll.DataAuthcapialMaster.shrclassname = name
            bll.DataAuthcapialMaster.shrtype = 1
            bll.DataAuthcapialMaster.NoofShare = 1000
            bll.AddAuthcapialMaster()
            bll.AddAuthCapital()
            Assert.True(bll.Insert(BrasatiaException.BrasatiaException.getNewObject(), 1))
        End Sub

        <Fact>
        Public Sub PaidUpCapitalSavesPerShareClassAndListsIt()
            SaveShareClass("Equity A")
            Dim frm = OpenChild(New frm_PaidUpShareCapital)
            frm.Sendoption()
            frm.Show()
            ' Index 0 is the only class seeded. The stored paid-up total is the share count times
            ' the paid-up value: 500 times 10 gives 5000.
            Field(Of ComboBox)(frm, "cmb_ShareClass").SelectedIndex = 0
            Field(Of TextBox)(frm, "txt_NoofShares").Text = "500"
            Field(Of TextBox)(frm, "txt_PaidUpVal").Text = "10"
            Field(Of Button)(frm, "btn_save").PerformClick()
            Dim saved = Rows("SELECT * FROM PaidUpShareCapital")
            Assert.Equal(1, saved.Rows.Count)
            Assert.Equal(5000.0, CDbl(saved.Rows(0)("PaidUpTotal")))

            Dim again = OpenChild(New frm_PaidUpShareCapital)
            again.Sendoption()
            Dim list = Field(Of ListView)(again, "lst_PaidUp")
            ' A second screen instance lists the class by name in the item text and the share
            ' count in sub-item 1.
            Assert.Equal("Equity A", list.Items(0).Text)
            Assert.Equal("500", list.Items(0).SubItems(1).Text)
        End Sub
        <Fact>
        Public Sub ShareApplicationSavedOnItsScreenIsListedByTheLaunchersChooserAndReopensForUpdate()
            SaveClassOnScreen("Equity A")
            Dim bll As New W23ACBLL.ShareAppMas_BLL
            ' IsData for company 1 is checked before and after the save, so it must turn from
            ' False to True because of this one application.
            Assert.False(bll.IsData(1, BrasatiaException.BrasatiaException.getNewObject()))
            Dim frm = ApplyOnScreen("R Sharma", "A-1", "100", "1000", "600", "400")
            For Each name In {"txtApplicantName", "txtApplicationNo", "cmlcategoryofshare", "txtSharesApplied", "txtAmtPayable", "ButtonCustom1"}
                AssertPlaced(Member(Of Control)(frm, name))
            Next
            Dim saved = Rows("SELECT ApplicationNo, ShareApplied, SAppl_Amt_Pable FROM ShareApplicationMaster")
            Assert.Equal({"A-1", "100", "1000"}, saved.Rows.Cast(Of DataRow).Single().ItemArray.Select(Function(v) CStr(v)).ToArray())
            Assert.True(bll.IsData(1, BrasatiaException.BrasatiaException.getNewObject()))
            ' With data, the launcher's chooser lists the application; Edit opens it in the main window.
            Dim main As New MdiMain
            UnderTest.Add(main)
            ' The shared main-window field is pointed at this window so that Edit opens the
            ' application inside it. It is cleared at the end of the test.
            gg_MdiMain = main
            main.Show()
            Dim chooser = OpenChild(New frm_ShareApplicationMaster_NewOrUpdate)
            chooser.Sendoption(CommonConstants.appformUpdate)
            chooser.Show()
            Dim item = Member(Of ListView)(chooser, "listShareApplicationMaster").Items.Cast(Of ListViewItem).Single()
            ' The chooser row shows the applicant in sub-item 1, the class in 3, the shares
            ' applied in 4 and the application number in 6.
            Assert.Equal({"R Sharma", "Equity A", "100", "A-1"}, {1, 3, 4, 6}.Select(Function(i) item.SubItems(i).Text).ToArray())
            item.Selected = True
            Member(Of Button)(chooser, "btn_update").PerformClick()
            ' The application form opened by Edit is found among all open forms as the one
            ' parented by this main window, and it is registered for cleanup.
            Dim opened = Application.OpenForms.OfType(Of frm_ShareApplicationMaster)().Single(Function(f) f.MdiParent Is main)
            UnderTest.Add(opened)
            Assert.Equal({"R Sharma", "U-A-1", "A-1", "Equity A", "100", "1000", "600", "400"}, {"txtApplicantName", "txtUniqueid", "txtApplicationNo", "cmlcategoryofshare", "txtSharesApplied", "txtAmtPayable", "txtAmtPaid", "txtAmtDue"}.Select(Function(n) Member(Of Control)(opened, n).Text).ToArray())
            ' Saved again, the application and its applicant are updated, not added.
            Member(Of WebTextBox)(opened, "txtSharesApplied").Text = "150"
            Member(Of Button)(opened, "ButtonCustom1").PerformClick()
            Pump()
            Assert.Equal("150", CStr(Rows("SELECT ShareApplied FROM ShareApplicationMaster").Rows.Cast(Of DataRow).Single()(0)))
            ' One applicant row after the second save shows the applicant was updated, not
            ' inserted again.
            Assert.Equal(1, Rows("SELECT * FROM ApplicantMaster").Rows.Count)
            gg_MdiMain = Nothing
        End Sub
        <Fact>
        Public Sub AllotmentLauncherFindsNoMeetingAndTheNewAllotmentScreenOpens()
            ' With no board meeting for company 1 the launcher's check returns False, and that is
            ' the case in which the new-allotment mode is used below.
            Assert.False(New W23ACBLL.ShareBoardMeeting_MBP1_BLL().IsDataExist(1, BrasatiaException.BrasatiaException.getNewObject()))
            Dim frm = OpenChild(New frm_ShareAllotment)
            frm.Sendoption(CommonConstants.AllotformNew, 0)
            frm.Show()
            Pump()
            Assert.True(frm.Visible)
        End Sub

        <Fact>
        Public Sub AllotmentListsTheShareClassesAndItsSaveAndCreateNewButtonsRunTheFormsOwnRoutines()
            SaveShareClass("Equity A")
            Dim frm = OpenChild(New frm_ShareAllotment)
            frm.Sendoption(CommonConstants.AllotformNew, 0)
            frm.Show()
            Pump()
            ' The capital combo lists the single seeded class by name.
            Dim capital = Member(Of WebCombo)(frm, "__n4d7b3ef7300acf70c892d832")
            Assert.Equal({"Equity A"}, capital.Items.Cast(Of String)().ToArray())
            capital.SelectedIndex = 0
            Member(Of Button)(frm, "btnsave").PerformClick()
            Pump()
            ' Saving with a class picked but no applications ticked raises exactly one message and
            ' stores no allotment.
            Assert.Single(Messages)
            Assert.Equal(0, Rows("SELECT * FROM Share_Allotment").Rows.Count)
            Member(Of WebTextBox)(frm, "__n01ba4719c80b6fe911b091a7").Text = "BM-1"
            ' Cancel clears the meeting number typed just before it, so the form resets its own
            ' fields.
            Member(Of Button)(frm, "btncancel").PerformClick()
            Assert.Equal("", Member(Of WebTextBox)(frm, "__n01ba4719c80b6fe911b091a7").Text)

            ' Seeds a meeting for class 1 with 500 shares actually allotted, without any allotment
            ' child, so the list screen has one row to show.
            Dim bll As New W23ACBLL.ShareBoardMeeting_MBP1_BLL
            bll.DataShareBoardMeeting.AuthcapialMasterId = 1
            bll.DataShareBoardMeeting.ActualShrAllot = 500
            bll.AddShareBoardMeeting_AsParent()
            bll.AddShareBoardMeeting_MBP1()
            Assert.True(bll.Insert(BrasatiaException.BrasatiaException.getNewObject(), 1))
            Dim list = OpenChild(New frm_ShareAllotmentList)
            list.Sendoption(CommonConstants.AllotformUpdate)
            Dim item = Field(Of ListView)(list, "lst_ShareAllotmentList").Items.Cast(Of ListViewItem).Single()
            ' The list item shows the class name in sub-item 2 and the 500 allotted shares in
            ' sub-item 3.
            Assert.Equal({"Equity A", "500"}, {item.SubItems(2).Text, item.SubItems(3).Text})
        End Sub

        <Fact>
        Public Sub AllotmentListsTheClasssApplicationsSavesTheTickedOnesAndShowsThemAsAllotted()
            SaveClassOnScreen("Equity A")
            ApplyOnScreen("R Sharma", "A-1", "100")
            Dim frm = AllotOnScreen("BM-1")
            For Each name In {"__n4d7b3ef7300acf70c892d832", "__n01ba4719c80b6fe911b091a7", "__n1f18d650d205d71d934c3646", "btnsave", "btndelete"}
                AssertPlaced(Member(Of Control)(frm, name))
            Next
            Assert.Equal("BM-1", CStr(Rows("SELECT BoardMeetingNumber FROM SBMeet").Rows(0)(0)))
            ' The allotment stores all 100 shares applied for under application 1.
            Assert.Equal(100.0, CDbl(Rows("SELECT ShareAllotted FROM Share_Allotment WHERE ShareAppMasterId = 1").Rows(0)(0)))
            Dim applicants = Member(Of DataGridView)(frm, "__necabcf9456f655b8133caeb0")
            ' Once the only application is allotted, the not-yet-allotted grid is empty and the
            ' allotted grid holds one row with the applicant in cell 2 and the shares in cell 4.
            Assert.Equal(0, applicants.Rows.Count)
            Dim allotted = Member(Of DataGridView)(frm, "__ndffc5883aeb580c84ea339b2").Rows.Cast(Of DataGridViewRow).Single()
            Assert.Equal({"R Sharma", "100"}, {CStr(allotted.Cells(2).Value), CStr(allotted.Cells(4).Value)})
            ' Delete removes the class's allotments and meeting; the applicant is listed again as not allotted.
            Member(Of Button)(frm, "btndelete").PerformClick()
            Pump()
            Assert.Equal(0, Rows("SELECT * FROM Share_Allotment").Rows.Count + Rows("SELECT * FROM SBMeet").Rows.Count)
            Assert.Equal("R Sharma", CStr(applicants.Rows.Cast(Of DataGridViewRow).Single().Cells(2).Value))
        End Sub

        <Fact>
        Public Sub SharePaymentDetailOpensOnce()
            Dim frm = OpenChild(New frm_SharePaymentDetail)
            ' The control count is taken before Sendoption and Show and compared after a refresh,
            ' so loading and repainting must not build the form's controls a second time.
            Dim count As Integer = frm.Controls.Count
            frm.Sendoption(CommonConstants.sharepayupdate, 0)
            frm.Show()
            Pump()
            frm.Refresh()
            Pump()
            Assert.Equal(count, frm.Controls.Count)
        End Sub

        <Fact>
        Public Sub TransferLauncherReadsTheCompanysTransfersAndAddDetailListsTheShareClasses()
            ' The transfer data set for company 1 has an empty applicant table, which is the
            ' no-transfer case the launcher handles by opening the details screen.
            Dim ds As DataSet = New W23ACBLL.Transfershare_BLL().Getformdata(1)
            Assert.Equal(0, ds.Tables("Applicantmasterid").Rows.Count)
            ' With no transfer yet, the launcher opens the transfer details screen.
            Dim details = OpenChild(New Frm_Transdetails)
            details.Sendoption(0, 1)
            Dim count As Integer = details.Controls.Count
            details.Show()
            Pump()
            Assert.True(details.Visible)
            ' Load's worker fills the lists once (Loaddata); the form is not built again.
            Dim sts = Member(Of WebCombo)(details, "Cmb_sts")
            ' Polls up to 40 times, 50 ms apart, until the status combo holds any item; it must
            ' then hold only the select entry.
            For i As Integer = 1 To 40
                Pump()
                If sts.Items.Count > 0 Then Exit For
                Threading.Thread.Sleep(50)
            Next
            Assert.Equal({"---Select---"}, sts.Items.Cast(Of Object).Select(Function(x) CStr(x)).ToArray())
            Assert.Equal(count, details.Controls.Count)
            SaveShareClass("Equity A")
            Dim frm = OpenChild(New fmAdddetail)
            frm.Show()
            Dim combo = Field(Of WebCombo)(frm, "cmb_CategoryOfShare")
            For i As Integer = 1 To 40
                Pump()
                If combo.Items.Count > 1 Then Exit For
                Threading.Thread.Sleep(50)
            Next
            Assert.Contains("Equity A", combo.Items.Cast(Of Object).Select(Function(x) CStr(x)))
            ' The holder list: the folios of the class picked, by their holder's name.
            Dim classId = CLng(Rows("SELECT Id FROM AuthCapitalMaster").Rows(0)(0))
            Dim ex = BrasatiaException.BrasatiaException.getNewObject()
            Assert.True(New W23ACDALC.BaseDALC(1).Delete("INSERT INTO ApplicantMaster (FirstApplicantName, DelFlag) VALUES ('S Menon', 0)", ex))
            Assert.True(New W23ACDALC.BaseDALC(1).Delete("INSERT INTO ShareLedgerFolio (AuthcapialMasterId, ApplicantMasterId, FolioNo, Delflag) VALUES (" & classId & ", 1, 'F-1', 0)", ex))
            ' The first add-detail screen is closed and a new one opened, so the class list and
            ' folios are read again after the seed.
            frm.Close()
            frm = OpenChild(New fmAdddetail)
            frm.Show()
            combo = Field(Of WebCombo)(frm, "cmb_CategoryOfShare")
            For i As Integer = 1 To 40
                Pump()
                If combo.Items.Count > 1 Then Exit For
                Threading.Thread.Sleep(50)
            Next
            ' ItemData holds the class ids in the same order as Items, so FindIndex turns the
            ' class id into the combo index to select. Selecting it fills the holder combo.
            combo.SelectedIndex = combo.ItemData.Cast(Of Object).ToList().FindIndex(Function(x) CLng(x) = classId)
            Assert.Equal({"S Menon"}, Member(Of WebCombo)(frm, "Cmb_CtNm").Items.Cast(Of Object).Select(Function(x) CStr(x)).ToArray())
        End Sub
        <Fact>
        Public Sub LedgerFolioListsTheShareClasses()
            SaveShareClass("Equity A")
            Dim frm = OpenChild(New frm_LedgerFolio)
            ' Opened in the "Update" mode with 0; the class combo is checked right after Show with
            ' no pumping, so the list is already filled by then.
            frm.Sendoption("Update", 0)
            frm.Show()
            Dim combo = Member(Of WebCombo)(frm, "cmb_CategoryOfShare")
            Assert.Contains("Equity A", combo.Items.Cast(Of Object).Select(Function(x) CStr(x)))
        End Sub
    End Class
End Namespace
