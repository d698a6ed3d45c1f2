Imports System.Windows.Forms
Imports NORROTIA
Imports Xunit

Namespace Meetings
    ''' <summary>The board-meeting screens frmWrdAutomation opens when the company has meetings.</summary>
    Public Class BoardMeetingTests
        Inherits MeetingsHarness

        Private Sub SeedMeetings()
            Exec("INSERT INTO BoardMeeting (CompanyCode, BoardMeeting_Date, BoardMeeting_Time, BoardMeeting_Place) VALUES ('1', 20240115, 143000, 'Mumbai')")
            Exec("INSERT INTO BoardMeeting (CompanyCode, BoardMeeting_Place) VALUES ('2', 'Other company')")
        End Sub

        <Fact>
        Public Sub BoardMeetingListShowsTheCompanysMeetingsAndDeletes()
            SeedMeetings()
            Dim host = Shown(New frmWrdAutomation)
            host.SendOption(0)
            Assert.True(New W23ACBLL.BoardMeeting_Word_BLL().IsData("CompanyCode=1", BrasatiaException.BrasatiaException.getNewObject(), 1))
            Dim f As New frm_BoardMeetingList
            f.Sendoption()
            Shown(f)
            Dim list = Field(Of ListView)(f, "lvw_BoardMasterList")
            Assert.Equal({"Mumbai"}, Texts(list, 3))
            Assert.Equal({"1"}, Texts(list, 4))
            list.Items(0).Focused = True
            Run(f, "DeleteRow", 1)
            Assert.Empty(list.Items)
        End Sub

        ' Company 1's list leaves out company 10's meetings, whose id only starts with the same digit.
        <Fact>
        Public Sub BoardMeetingListLeavesOutACompanyWhoseIdStartsTheSame()
            SeedMeetings()
            Exec("INSERT INTO BoardMeeting (CompanyCode, BoardMeeting_Place) VALUES ('10', 'Company ten')")
            Dim host = Shown(New frmWrdAutomation)
            host.SendOption(0)
            Dim f As New frm_BoardMeetingList
            f.Sendoption()
            Shown(f)
            Assert.Equal({"Mumbai"}, Texts(Field(Of ListView)(f, "lvw_BoardMasterList"), 3))
        End Sub

        ' Enter deletes the clicked meeting; pressed again after the list reloads, it has no meeting to
        ' delete and only warns, keeping the other meeting.
        <Fact>
        Public Sub BoardMeetingListEnterAfterADeleteActsOnNoDeletedMeeting()
            SeedMeetings()
            Exec("INSERT INTO BoardMeeting (CompanyCode, BoardMeeting_Place) VALUES ('1', 'Pune')")
            Dim host = Shown(New frmWrdAutomation)
            host.SendOption(0)
            Dim f As New frm_BoardMeetingList
            f.Sendoption()
            Shown(f)
            Dim list = Field(Of ListView)(f, "lvw_BoardMasterList")
            list.Items.Cast(Of ListViewItem)().Single(Function(i) i.SubItems(3).Text = "Mumbai").Focused = True
            Run(f, "lvw_BoardMasterList_Click", list, EventArgs.Empty)
            Run(f, "lvw_BoardMasterList_KeyDown", list, New KeyEventArgs(Keys.Enter))
            Assert.Equal({"Pune"}, Texts(list, 3))
            Run(f, "lvw_BoardMasterList_KeyDown", list, New KeyEventArgs(Keys.Enter))
            Assert.Equal({"Pune"}, Texts(list, 3))
        End Sub

        <Fact>
        Public Sub ExportListShowsTheCompanysMeetingsAndDeletes()
            SeedMeetings()
            Dim host = Shown(New frmWrdAutomation)
            host.SendOption(0)
            Dim f As New frm_ExportList
            f.Sendoption()
            Shown(f)
            Dim list = Field(Of ListView)(f, "lvw_BoardMasterList")
            Assert.Equal({"Mumbai"}, Texts(list, 3))
            Assert.Equal("14:30", Texts(list, 2)(0))
            list.Items(0).Focused = True
            Run(f, "DeleteRecord", 1)
            Assert.Empty(list.Items)
        End Sub

        ' Delete removes the meeting the arrow keys moved to, not the one clicked before.
        <Fact>
        Public Sub ExportListDeleteKeyDeletesTheFocusedMeeting()
            SeedMeetings()
            Exec("INSERT INTO BoardMeeting (CompanyCode, BoardMeeting_Place) VALUES ('1', 'Pune')")
            Dim host = Shown(New frmWrdAutomation)
            host.SendOption(0)
            Dim f As New frm_ExportList
            f.Sendoption()
            Shown(f)
            Dim list = Field(Of ListView)(f, "lvw_BoardMasterList")
            list.Items.Cast(Of ListViewItem)().Single(Function(i) i.SubItems(3).Text = "Mumbai").Focused = True
            Run(f, "lvw_BoardMasterList_Click", list, EventArgs.Empty)
            list.Items.Cast(Of ListViewItem)().Single(Function(i) i.SubItems(3).Text = "Pune").Focused = True
            Run(f, "lvw_BoardMasterList_KeyDown", list, New KeyEventArgs(Keys.Delete))
            Assert.Equal({"Mumbai"}, Texts(list, 3))
        End Sub

        ' The board meeting document opens from the drafting window with what Sendoption loaded into its
        ' controls; showing it builds no second set over them. (Its save stops at the hidden Isvalid.)
        <Fact>
        Public Sub BoardMeetingDocumentShowsTheControlsItsSendoptionFilled()
            Dim host = Shown(New frmWrdAutomation)
            host.SendOption(0)
            Dim f As New frm_BoardMeeting
            f.MdiParent = host
            f.Sendoption()
            Dim count As Integer = f.Controls.Count
            Shown(f)
            Assert.Equal(count, f.Controls.Count)
            Assert.Single(f.Controls.Find("_btnClose", True))
        End Sub

        ' The extract opens frm_ExtractMinutBM, whose showTemp stops at the hidden A.k.sj(915104): the
        ' launcher keeps no form that failed to load, so the next click tries again rather than focus it.
        <Fact>
        Public Sub ExtractMinutesKeepsNoFormThatFailedToLoad()
            Dim host = Shown(New frmWrdAutomation)
            host.SendOption(0)
            Dim item = DirectCast(host.GetType().GetProperty("ExtractMinutesToolStripMenuItem", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(host), ToolStripMenuItem)
            Assert.Throws(Of NullReferenceException)(Sub() item.PerformClick())
            Assert.Throws(Of NullReferenceException)(Sub() item.PerformClick())
        End Sub

        ' Load meeting on the extract screen before any meeting data is there leaves it as it is.
        <Fact>
        Public Sub ExtractMinutesLoadMeetingWithNoMeetingDataDoesNotFail()
            Dim f As New frm_ExtractMinutBM
            m_UnderTest.Add(f)
            Dim ex = Record.Exception(Sub() Run(f, "subloadBoardMeetingData"))
            Assert.Null(ex)
        End Sub

        ' The committee launcher asks for the company's committee meetings of the year chosen; with none
        ' it opens a blank committee master in the main window. (Saving one stops at the committee
        ' entities' hidden table names.)
        <Fact>
        Public Sub CommitteeLauncherOpensABlankMasterInTheMainWindowWhenThereAreNone()
            Dim main As New MdiMain
            m_UnderTest.Add(main)
            gg_MdiMain = main
            main.OpenCommiteemas()
            Application.DoEvents()
            Dim master = main.MdiChildren.OfType(Of Frm_CommiteeMaster)().Single()
            m_UnderTest.Add(master)
            Assert.Same(main, master.MdiParent)
            Assert.Equal("SAVE", Field(Of Button)(master, "btnSave").Text)
        End Sub

        ' A committee double-clicked in the update list opens in the committee master for editing, not
        ' as a blank new one. (The list is filled as its loader fills it: name shown, id in Tag.)
        <Fact>
        Public Sub CommitteeDoubleClickedInTheListOpensThatCommittee()
            Dim main As New MdiMain
            m_UnderTest.Add(main)
            gg_MdiMain = main
            Dim f As New CommiteeUpdate
            f.Sendoption("CommiteemasMenu")
            Shown(f)
            Dim list = Field(Of ListView)(f, "listCommiteeMaster")
            list.Items.Add("Audit Committee").Tag = 7
            list.Items(0).Selected = True
            GetType(ListView).GetMethod("OnMouseDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(list, {New MouseEventArgs(MouseButtons.Left, 2, 5, 5, 0)})
            Application.DoEvents()
            Dim master = main.MdiChildren.OfType(Of Frm_CommiteeMaster)().Single()
            m_UnderTest.Add(master)
            Assert.Equal(7, CInt(GetType(Frm_CommiteeMaster).GetField("CommEditId", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(master)))
        End Sub

        ' The board-meeting screen lists the company's directors for attendance. (Saving stops at the
        ' board-meeting entities' hidden table names.)
        <Fact>
        Public Sub BoardMeetingScreenListsTheCompanysDirectors()
            Exec("INSERT INTO DirectorMast (FName, MName, LName) VALUES ('Asha', '', 'Rao')")
            Dim main As New MdiMain
            m_UnderTest.Add(main)
            gg_MdiMain = main
            main.OpenBoardMeetingMaster()
            Dim f = main.MdiChildren.OfType(Of Frm_BoaeMeeting)().Single()
            m_UnderTest.Add(f)
            Dim grid = Field(Of DataGridView)(f, "gdv_BalSheet")
            Run(f, "LoadFormData")
            Assert.Equal({"Asha Rao"}, grid.Rows.Cast(Of DataGridViewRow)().Where(Function(r) Not r.IsNewRow).Select(Function(r) CStr(r.Cells(0).Value).Replace("  ", " ")))
        End Sub
    End Class
End Namespace
