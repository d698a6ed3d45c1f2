' Three xUnit tests run MBP-1 along the main window's menu path. OpenWithTwoDirectors writes two
' directors straight into the SQLite director table, shows an MdiMain, and keeps a reflection call
' to its private launcher as an Action so the test can launch again. The first launch yields an
' MBP-1 child to fill and save; the later launch yields the chooser, whose update button opens the
' saved notice in a new child. Printing passes through a company list and a folder dialog, which a
' short-lived timer answers while the base class's closer timer is stopped, and the resulting PDFs
' are read back with iTextSharp.
Imports System.Windows.Forms
Imports NORROTIA
Imports Xunit

Namespace EForms2
    ''' <summary>MBP-1, opened as MdiMain.EFormLaunchers's launcher opens a new notice and, once saved, its chooser.</summary>
    Public Class Mbp1Tests
        Inherits EFormTestBase

        ' Two directors at the director master, and MBP-1 opened from its menu item.
        Private Function OpenWithTwoDirectors(ByRef main As MdiMain, ByRef launch As Action) As frm_FormMBP1
            ' One multi-row VALUES list adds both directors; the first director's DIN is the one
            ' the online lookup test expects in its request.
            Using con As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & IO.Path.Combine(m_Folder, "DataBase", "CompositionLayer.mdb"))
                con.Open()
                Using cmd As New Mono.Data.Sqlite.SqliteCommand("INSERT INTO DirectorMast (DIN, FName, LName) VALUES ('01234567', 'Asha', 'Rao'), ('07654321', 'Vikram', 'Sen')", con)
                    cmd.ExecuteNonQuery()
                End Using
            End Using
            Dim shown As New MdiMain
            m_UnderTest.Add(shown)
            ' gg_MdiMain is pointed at this window before launching, and each test sets it back to
            ' Nothing at its end.
            gg_MdiMain = shown
            shown.Size = New Drawing.Size(1280, 1024)
            shown.Show()
            ' ITRRIT_Form1 is private on MdiMain, so it is called by reflection; keeping the call
            ' in launch lets a test run the same menu path again after saving.
            launch = Sub() GetType(MdiMain).GetMethod("ITRRIT_Form1", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(shown, Nothing)
            launch()
            Pump()
            main = shown
            ' Single requires exactly one MBP-1 child after the first launch, and that child is
            ' added to m_UnderTest alongside the main window.
            Dim f = main.MdiChildren.OfType(Of frm_FormMBP1)().Single()
            m_UnderTest.Add(f)
            Return f
        End Function

        <Fact>
        Public Sub Mbp1SavesTheChosenDirectorsNoticeForTheYearAndShowsItAgainThroughTheChooser()
            Dim main As MdiMain = Nothing, launch As Action = Nothing
            Dim f = OpenWithTwoDirectors(main, launch)
            Dim director = Member(Of WebControl.WebCombo)(f, "cmb_NameOfDir")
            Assert.Equal(2, director.Items.Count)
            ' FindStringExact needs the trailing space to match the director's item text exactly;
            ' the chooser later shows this director with each name followed by " - ".
            director.SelectedIndex = director.FindStringExact("Vikram Sen ")
            ' A date typed day first, as the screen's users write it.
            Member(Of DataGridView)(f, "grd_NoticeDetails").Rows.Add("Beta Private Limited", "U12345MH2010PTC012345", "Director", "15/06/2014", Nothing, "")
            Member(Of DataGridView)(f, "grd_NoticeDetails").Rows.Add("Gamma LLP", "AAB-1234", "Partner", "01/04/2015", Nothing, "")
            Member(Of TextBox)(f, "txt_Place").Text = "Mumbai"
            Member(Of DateTimePicker)(f, "dtp_Date").Checked = True
            Member(Of Button)(f, "btn_save").PerformClick()
            Pump()
            Assert.Contains(m_Closed, Function(m) m.Contains("Record saved successfully."))
            ' The grid's day-first dd/MM/yyyy entry is stored as yyyyMMdd digits, and the year
            ' column is compared as a Long.
            Assert.Equal("20140615", Rows("SELECT DateIntrstChanged FROM tbl_FormMBP1").Rows(0)(0))
            Assert.Equal(2023L, Rows("SELECT FYear FROM tbl_FormMBP1").Rows(0)(0))
            f.Close()

            ' Once a notice is saved, the same launch opens the chooser, which is looked up among
            ' Application.OpenForms rather than among the MDI children.
            launch()
            Pump()
            Dim chooser = Application.OpenForms.OfType(Of frm_FormMBP1_NewOrUpdate)().Single()
            m_UnderTest.Add(chooser)
            Dim list = Member(Of ListView)(chooser, "lvw_FormMBP1_2_Data")
            Assert.Equal("Vikram - Sen - ", list.Items(0).Text)
            Assert.Equal("Mumbai", list.Items(0).SubItems(1).Text)
            list.Items(0).Selected = True
            Member(Of Button)(chooser, "btn_update").PerformClick()
            Pump()
            ' The first child is excluded by reference in case it is still listed among the MDI
            ' children after Close.
            Dim g = main.MdiChildren.OfType(Of frm_FormMBP1)().Single(Function(x) x IsNot f)
            m_UnderTest.Add(g)
            Assert.Equal("Mumbai", Member(Of TextBox)(g, "txt_Place").Text)
            Assert.Equal("Vikram Sen ", Member(Of WebControl.WebCombo)(g, "cmb_NameOfDir").Text)
            Dim grid = Member(Of DataGridView)(g, "grd_NoticeDetails")
            Assert.Equal("Beta Private Limited", CStr(grid.Rows(0).Cells(0).Value))
            Assert.Equal("U12345MH2010PTC012345", CStr(grid.Rows(0).Cells(1).Value))

            ' The printout: the notice's companies are listed, the user ticks them and prints into a folder.
            Member(Of Button)(g, "btn_GeneratePDF").PerformClick()
            Pump()
            ' btn_GeneratePDF opens FormMBP1_CompnyList, and every item in its list is ticked
            ' before printing.
            Dim pick = Application.OpenForms.OfType(Of FormMBP1_CompnyList)().Single()
            m_UnderTest.Add(pick)
            For Each item As ListViewItem In Member(Of ListView)(pick, "lvw_FormMBP1_CompanyList").Items
                item.Checked = True
            Next
            Dim folder = IO.Path.Combine(m_Folder, "Print")
            IO.Directory.CreateDirectory(folder)
            ' The folder dialog is answered as a user would: the screens' closer waits meanwhile.
            Dim closer = DirectCast(GetType(EFormTestBase).GetField("_m_Closer", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(Me), Timer)
            closer.Stop()
            ' The answer timer ticks every 50 ms while the print click runs. On each tick it
            ' answers a Browse For Folder window with the target folder and closes any other modal
            ' window that is not under test.
            Using answer As New Timer With {.Interval = 50}
                AddHandler answer.Tick, Sub()
                                            ' ToList takes a snapshot first, because answering or
                                            ' closing a dialog changes Application.OpenForms while
                                            ' it is being walked.
                                            For Each d In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Modal AndAlso Not m_UnderTest.Contains(x)).ToList()
                                                If d.Text = "Browse For Folder" Then XmlImport.XmlJobsTests.AnswerFileDialog(d, folder) Else d.Close()
                                            Next
                                        End Sub
                answer.Start()
                Member(Of Button)(pick, "btn_Print").PerformClick()
                Pump()
            End Using
            ' The closer starts again only after the answer timer has been disposed, so the two
            ' never act on the same dialog.
            closer.Start()
            Dim reader As New iTextSharp.text.pdf.PdfReader(IO.Path.Combine(folder, "MBP 1-Gamma LLP.pdf"))
            ' In a PDF content stream a TJ array can split text with spacing numbers, for example
            ' (Ab)-20(cd); removing each ")number(" rejoins it as (Abcd), so whole phrases can be
            ' searched. ASCII decoding is enough for the plain-ASCII strings being looked for.
            Dim page As String = Text.RegularExpressions.Regex.Replace(Text.Encoding.ASCII.GetString(reader.GetPageContent(1)), "\)-?\d+\(", "")
            reader.Close()
            For Each printed In {"Gamma LLP", "Beta Private Limited", "U12345MH2010PTC012345", "Director"}
                Assert.Contains(printed, page)
            Next
            ' Printed with none ticked, the user agreeing to both questions: a company without a shareholding
            ' is ticked, named and printed with the others.
            Using con As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & IO.Path.Combine(m_Folder, "DataBase", "CompositionLayer.mdb"))
                con.Open()
                ' Blanking one company's Shareholding in the saved table sets up the second print,
                ' which is run with nothing ticked.
                Using cmd As New Mono.Data.Sqlite.SqliteCommand("UPDATE tbl_FormMBP1 SET Shareholding = '' WHERE NameOfCompany = 'Gamma LLP'", con)
                    cmd.ExecuteNonQuery()
                End Using
            End Using
            Member(Of Button)(g, "btn_GeneratePDF").PerformClick()
            Pump()
            pick = Application.OpenForms.OfType(Of FormMBP1_CompnyList)().Single()
            m_UnderTest.Add(pick)
            Dim all = IO.Path.Combine(m_Folder, "All")
            IO.Directory.CreateDirectory(all)
            closer.Stop()
            Using answer As New Timer With {.Interval = 50}
                AddHandler answer.Tick, Sub()
                                            For Each d In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Modal AndAlso Not m_UnderTest.Contains(x)).ToList()
                                                ' This time any dialog with a Yes button is answered
                                                ' Yes, after the "&" mnemonic is stripped for the
                                                ' comparison; dialogs without one are closed, and
                                                ' the folder dialog is given the All folder.
                                                Dim yes = d.Controls.OfType(Of Button)().FirstOrDefault(Function(b) b.Text.Replace("&", "") = "Yes")
                                                If d.Text = "Browse For Folder" Then XmlImport.XmlJobsTests.AnswerFileDialog(d, all) Else If yes IsNot Nothing Then yes.PerformClick() Else d.Close()
                                            Next
                                        End Sub
                answer.Start()
                Member(Of Button)(pick, "btn_Print").PerformClick()
                Pump()
            End Using
            closer.Start()
            ' Both files are expected, sorted by name, each named "MBP 1-" followed by the company
            ' name.
            Assert.Equal({"MBP 1-Beta Private Limited.pdf", "MBP 1-Gamma LLP.pdf"}, IO.Directory.GetFiles(all).Select(Function(x) IO.Path.GetFileName(x)).OrderBy(Function(x) x))
            gg_MdiMain = Nothing
        End Sub

        <Fact>
        Public Sub Mbp1PrintedForOneCompanyWritesThatCompanysPdfWithItsName()
            Dim main As MdiMain = Nothing, launch As Action = Nothing
            Dim f = OpenWithTwoDirectors(main, launch)
            Dim director = Member(Of WebControl.WebCombo)(f, "cmb_NameOfDir")
            director.SelectedIndex = director.FindStringExact("Vikram Sen ")
            Member(Of DataGridView)(f, "grd_NoticeDetails").Rows.Add("Beta Private Limited", "U12345MH2010PTC012345", "Director", "15/06/2014", Nothing, "")
            Member(Of DataGridView)(f, "grd_NoticeDetails").Rows.Add("Gamma LLP", "AAB-1234", "Partner", "01/04/2015", Nothing, "")
            Member(Of TextBox)(f, "txt_Place").Text = "Mumbai"
            Member(Of DateTimePicker)(f, "dtp_Date").Checked = True
            Member(Of Button)(f, "btn_save").PerformClick()
            Pump()
            f.Close()
            launch()
            Pump()
            Dim chooser = Application.OpenForms.OfType(Of frm_FormMBP1_NewOrUpdate)().Single()
            m_UnderTest.Add(chooser)
            Member(Of ListView)(chooser, "lvw_FormMBP1_2_Data").Items(0).Selected = True
            Member(Of Button)(chooser, "btn_update").PerformClick()
            Pump()
            Dim g = main.MdiChildren.OfType(Of frm_FormMBP1)().Single(Function(x) x IsNot f)
            m_UnderTest.Add(g)
            Member(Of Button)(g, "btn_GeneratePDF").PerformClick()
            Pump()
            Dim pick = Application.OpenForms.OfType(Of FormMBP1_CompnyList)().Single()
            m_UnderTest.Add(pick)
            ' Only Gamma LLP ticked.
            For Each item As ListViewItem In Member(Of ListView)(pick, "lvw_FormMBP1_CompanyList").Items
                ' Each item's Checked is set to whether its text is the second company, so the
                ' rest are unticked.
                item.Checked = item.Text = "Gamma LLP"
            Next
            Dim folder = IO.Path.Combine(m_Folder, "One")
            IO.Directory.CreateDirectory(folder)
            Dim closer = DirectCast(GetType(EFormTestBase).GetField("_m_Closer", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(Me), Timer)
            closer.Stop()
            Using answer As New Timer With {.Interval = 50}
                AddHandler answer.Tick, Sub()
                                            For Each d In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Modal AndAlso Not m_UnderTest.Contains(x)).ToList()
                                                If d.Text = "Browse For Folder" Then XmlImport.XmlJobsTests.AnswerFileDialog(d, folder) Else d.Close()
                                            Next
                                        End Sub
                answer.Start()
                Member(Of Button)(pick, "btn_Print").PerformClick()
                Pump()
            End Using
            closer.Start()
            ' GetFiles must return only that one name, so no file is written for the unticked
            ' company.
            Assert.Equal({"MBP 1-Gamma LLP.pdf"}, IO.Directory.GetFiles(folder).Select(Function(x) IO.Path.GetFileName(x)))
            Dim reader As New iTextSharp.text.pdf.PdfReader(IO.Path.Combine(folder, "MBP 1-Gamma LLP.pdf"))
            Dim page As String = Text.RegularExpressions.Regex.Replace(Text.Encoding.ASCII.GetString(reader.GetPageContent(1)), "\)-?\d+\(", "")
            reader.Close()
            Assert.Contains("Gamma LLP", page)
            gg_MdiMain = Nothing
        End Sub

        <Fact>
        Public Sub Mbp1UpdateSelectedListFillsTheFirstDirectorsCompaniesFromTheMcaHostAndSavesThem()
            Dim requests As New List(Of String)
            ' StartMcaHost records each request it receives into requests, which is checked below
            ' for the director lookup.
            CompanyPeople.PeopleTests.StartMcaHost(requests)
            Dim main As MdiMain = Nothing, launch As Action = Nothing
            Dim f = OpenWithTwoDirectors(main, launch)
            ' Only the first director is looked up online, by the DIN the director master holds.
            Member(Of WebControl.WebCombo)(f, "cmb_NameOfDir").SelectedIndex = 0
            Press(Member(Of Button)(f, "btn_GetDetails"))
            Assert.Contains(m_Closed, Function(m) m.Contains("Prefilled data are added to List."))
            ' The request must name DirectorDetails and carry din=01234567, the DIN inserted for
            ' the first director in OpenWithTwoDirectors.
            Assert.Contains(requests, Function(r) r.Contains("DirectorDetails") AndAlso r.Contains("din=01234567"))
            Dim grid = Member(Of DataGridView)(f, "grd_NoticeDetails")
            ' Cells 0, 1 and 3 of the first grid row are compared with values from the host's
            ' reply; cell 2 is not checked.
            Assert.Equal({"Beta Private Limited", "U11111MH2001PTC111111", "04/01/2020"}, {0, 1, 3}.Select(Function(i) CStr(grid.Rows(0).Cells(i).Value)))
            Member(Of TextBox)(f, "txt_Place").Text = "Pune"
            Member(Of DateTimePicker)(f, "dtp_Date").Checked = True
            Press(Member(Of Button)(f, "btn_save"))
            ' The prefilled company from the lookup is what btn_save writes to tbl_FormMBP1.
            Assert.Equal("Beta Private Limited", Rows("SELECT NameOfCompany FROM tbl_FormMBP1").Rows(0)(0))
            gg_MdiMain = Nothing
        End Sub
    End Class
End Namespace
