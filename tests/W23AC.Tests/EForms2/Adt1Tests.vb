' Drives the ADT-1 screens against the temp database EFormTestBase builds: the add-auditor
' dialog's year filling, the main form's save, its reload through the chooser and its XML export,
' and the accountant checklist's printed and filled templates. Each test registers the forms it
' works in m_UnderTest, so the base class's timer leaves them open while it closes every other
' modal box and records its caption and text in m_Closed. Messages are then pumped so that loads
' and clicks run. Screens are read by field name and the database through Rows, and files written
' beside the test runner are deleted once checked.
Imports System.IO
Imports System.Windows.Forms
Imports NORROTIA
Imports Xunit

Namespace EForms2
    ''' <summary>ADT-1 as MdiMain.EFormLaunchers's launcher opens it, and its add-auditor dialog.</summary>
    Public Class Adt1Tests
        Inherits EFormTestBase

        <Fact>
        Public Sub AddAuditorFillsOneRowAYearSinceTheFirstAppointmentAndAcceptsThem()
            Dim f As New AddAuditorsDetails
            f.SendOption(1, 0, Nothing, "Auditor", 1)
            ' Open adds the dialog to m_UnderTest before showing it, so the timer never closes it,
            ' and pumps so its load runs.
            Open(f)
            Dim first = Field(Of DateTimePicker)(f, "dtp_FirstAppointmentDate")
            ' Both the date and the tick are set, so the picker holds a chosen first appointment
            ' date for the fill to start from.
            first.Value = New Date(2020, 6, 1) : first.Checked = True
            ' The fill stops at the year the base class chose (2023), so a June 2020 start gives
            ' four rows: 2020-21, 2021-22, 2022-23 and 2023-24.
            Field(Of Button)(f, "btn_fill").PerformClick()
            ' 2020-21 to 2023-24, the year worked on.
            Assert.Equal(4, Field(Of DataGridView)(f, "grd_finacialyear").Rows.Count)
            Field(Of Button)(f, "btn_Add").PerformClick()
            ' Nothing was recorded in m_Closed, so adding the rows raised no message box, and the
            ' dialog hides itself rather than closing.
            Assert.Empty(m_Closed)
            Assert.False(f.Visible)
        End Sub

        <Fact>
        Public Sub Adt1SavesItsAnswersAndAuditorShowsThemThroughTheChooserAndWritesItsXml()
            ' An auditor row is written straight into the temp database; the grid row added later
            ' gives 1 as its auditor, and the saved row is looked up by AuditorId = 1.
            Using con As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & Path.Combine(m_Folder, "DataBase", "CompositionLayer.mdb"))
                con.Open()
                Using cmd As New Mono.Data.Sqlite.SqliteCommand("INSERT INTO AuditorMaster (auditor_name, display_name) VALUES ('R K and Co', 'R K and Co')", con)
                    cmd.ExecuteNonQuery()
                End Using
            End Using
            Dim main As New MdiMain
            m_UnderTest.Add(main)
            ' gg_MdiMain is pointed at this window for screens that look up the main window, and
            ' it is cleared at the end of the test.
            gg_MdiMain = main
            main.Show()
            ' The menu handler is private, so it is invoked through reflection; wrapping it in an
            ' Action lets the same launch run twice, first for a fresh filing and then, once one
            ' is saved, for the chooser.
            Dim launch As Action = Sub() GetType(MdiMain).GetMethod("MnuADT1_Click", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(main, Nothing)
            launch()
            Pump()
            Dim f = main.MdiChildren.OfType(Of FormADT_1)().Single()
            m_UnderTest.Add(f)
            Dim save = Member(Of Button)(f, "adt1_cmdInsert")
            ' A save with nothing filled in must stop at its check and report it in a message box
            ' that the timer closes and records.
            save.PerformClick()
            Assert.Contains(m_Closed, Function(m) m.Contains("Please add the auditor appointed to the list."))
            Dim reason = Member(Of TextBox)(f, "txtbox27b")
            Dim grid = Member(Of DataGridView)(f, "grd_AuditorDetails")
            ' Each control the test types into must lie inside the form's client area, have a
            ' width and sit directly on the form; the failure message carries both rectangles to
            ' show where it went.
            For Each c As Control In {reason, grid, save}
                Assert.True(f.ClientRectangle.Contains(c.Bounds) AndAlso c.Width > 0 AndAlso c.Parent Is f, f.ClientRectangle.ToString() & c.Bounds.ToString() & (c.Parent Is f))
            Next
            reason.Text = "Board resolution"
            Member(Of RadioButton)(f, "rdobx23bb").Checked = True
            Member(Of TextBox)(f, "txtbox47").Text = "Mumbai"
            ' The cells in column order: True in the first, the auditor id, the appointment's
            ' start and end dates, then two text cells.
            grid.Rows.Add(True, 1, New Date(2023, 4, 1), New Date(2028, 3, 31), "5", "")
            Member(Of CheckBox)(f, "chk_Asociatia").Checked = True
            Member(Of CheckBox)(f, "cbo_aie").Checked = True
            Member(Of TextBox)(f, "rtxt_TxtBdA").Text = "Appointed at the AGM"
            Member(Of TextBox)(f, "cboaieA").Text = "A"
            save.PerformClick()
            Pump()
            Assert.Contains(m_Closed, Function(m) m.Contains("Record saved successfully."))
            ' The text box's answer is stored against the tag lbl28 in the DataInput1 column.
            Assert.Equal("Board resolution", Rows("SELECT DataInput1 FROM FormADT_1 WHERE TagId = 'lbl28'").Rows(0)(0))
            Assert.Equal(1, Rows("SELECT * FROM ADT1_AuditorDetails WHERE AuditorId = 1").Rows.Count)
            f.Close()

            launch()
            Pump()
            ' With a saved filing the launcher opens the chooser instead of a fresh form, and it
            ' is registered so the timer leaves it open.
            Dim chooser = Application.OpenForms.OfType(Of Form_Update_ADT1)().Single()
            m_UnderTest.Add(chooser)
            Dim list = Member(Of ListView)(chooser, "lvw_Form2_Data")
            ' Assert.Single checks that exactly one saved filing is listed and returns it, and
            ' that item is then selected by its index.
            list.Items(Assert.Single(list.Items.Cast(Of ListViewItem)).Index).Selected = True
            Member(Of Button)(chooser, "btn_update").PerformClick()
            Pump()
            ' The reopened form is the MDI child that is not the first, closed one.
            Dim g = main.MdiChildren.OfType(Of FormADT_1)().Single(Function(x) x IsNot f)
            m_UnderTest.Add(g)
            Assert.Equal("Board resolution", Member(Of TextBox)(g, "txtbox27b").Text)
            Assert.True(Member(Of RadioButton)(g, "rdobx23bb").Checked)
            Dim shown = Member(Of DataGridView)(g, "grd_AuditorDetails")
            ' The auditor id comes back as a 64-bit number, so it is compared with 1L; column 3
            ' holds the end date.
            Assert.Equal(1L, CLng(shown.Rows(0).Cells(1).Value))
            Assert.Equal(New Date(2028, 3, 31), CDate(shown.Rows(0).Cells(3).Value))
            ' The explanation, the option and the ticks the save's check asks for come back, so a second
            ' save passes it and updates the filing.
            Assert.Equal("Appointed at the AGM", Member(Of TextBox)(g, "rtxt_TxtBdA").Text)
            Assert.Equal("A", Member(Of TextBox)(g, "cboaieA").Text)
            Assert.True(Member(Of CheckBox)(g, "chk_Asociatia").Checked AndAlso Member(Of CheckBox)(g, "cbo_aie").Checked)
            ' Cleared so that the next assertion sees only the second save's message.
            m_Closed.Clear()
            Member(Of Button)(g, "adt1_cmdInsert").PerformClick()
            Pump()
            Assert.Contains(m_Closed, Function(m) m.Contains("Record saved successfully."))
            ' The whole table still holds one auditor row, so the second save updated the filing
            ' rather than adding another.
            Assert.Equal(1, Rows("SELECT * FROM ADT1_AuditorDetails").Rows.Count)

            Dim folder = Path.Combine(Application.StartupPath, "XBRLOutput")
            ' Before the first export the folder may not exist, so the count starts at zero.
            Dim before = If(Directory.Exists(folder), Directory.GetFiles(folder).Length, 0)
            ' Its XML structure is read under hidden names, so the file holds what they give.
            Member(Of Button)(g, "tlb_windows").PerformClick()
            ' Sorted newest first, so written(0) is the file this export just made, and it is
            ' deleted.
            Dim written = Directory.GetFiles(folder).OrderByDescending(Function(x) File.GetLastWriteTime(x)).ToList()
            Assert.Equal(before + 1, written.Count)
            File.Delete(written(0))
            gg_MdiMain = Nothing
        End Sub

        <Fact>
        Public Sub Adt1ChecklistAccountantPrintPreviewsItsShippedTemplateAndFillsIt()
            ' The screens read their templates beside the program that runs them (here the test runner).
            For Each folder In {"PrintformatXBRL", "Reports"}
                ' The templates shipped with the test output are copied to
                ' Application.StartupPath, overwriting any copy an earlier run left.
                Directory.CreateDirectory(Path.Combine(Application.StartupPath, folder))
                For Each t In Directory.GetFiles(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, folder))
                    File.Copy(t, Path.Combine(Application.StartupPath, folder, Path.GetFileName(t)), True)
                Next
            Next
            ' The company name set here must appear in the filled copy; it is reset at the end so
            ' that other tests do not see it.
            CLSCompny.c_CoName = "R K Textiles Ltd"
            Dim checklist As New Frm_chklist
            m_UnderTest.Add(checklist)
            checklist.Show()
            Field(Of CheckBox)(checklist, "Chk_3").Checked = True
            Field(Of Button)(checklist, "btn_print").PerformClick()
            Pump()
            ' With Chk_3 ticked, printing must find its template, so no "Cannot find the Template"
            ' box may have been closed.
            Assert.DoesNotContain(m_Closed, Function(m) m.Contains("Cannot find the Template"))
            Dim print = Application.OpenForms.OfType(Of frm_ACCADT)().Single()
            m_UnderTest.Add(print)
            ' A loaded ActiveDocument in the framer control shows that the template opened in the
            ' preview.
            Assert.NotNull(Member(Of AxDSOFramer.AxFramerControl)(print, "AxFramerControl1").ActiveDocument)
            ' PDFs are counted before and after the print button, so exactly one new file must
            ' appear.
            Dim before = Directory.GetFiles(Application.StartupPath, "*.PDF").Length
            Member(Of Button)(print, "btn_print").PerformClick()
            Pump()
            ' The filled copy is made before the save dialog asks where to put it.
            Dim filled = Directory.GetFiles(Application.StartupPath, "*.PDF")
            Assert.Equal(before + 1, filled.Length)
            Dim newest = filled.OrderByDescending(Function(x) File.GetLastWriteTime(x)).First()
            ' It carries the values of its rows: the company worked on and its year.
            Assert.Contains("R K Textiles Ltd", File.ReadAllText(newest))
            ' The chosen year 2023 shows as the period from 1 April 2023 to 31 March 2024, in
            ' day/month/year form.
            Assert.Contains("01/04/2023 to 31/03/2024", File.ReadAllText(newest))
            File.Delete(newest)
            CLSCompny.c_CoName = ""
        End Sub

        <Fact>
        Public Sub AccountantChecklistFillsTheShippedAdt1Sample()
            ' The screen reads its sample beside the program that runs it (here the test runner).
            Dim samples = Path.Combine(Application.StartupPath, "Templates", "DEF")
            ' The sample is copied beside the runner, overwriting an older copy, because the
            ' screen reads it from there.
            Directory.CreateDirectory(samples)
            File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Templates", "DEF", "smplADT1.rtf"), Path.Combine(samples, "smplADT1.rtf"), True)
            Dim folder = Path.Combine(Application.StartupPath, "PrintformatXBRL", "XBRLUsingRegistrationForm")
            Dim f As New frm_AcountADT
            m_UnderTest.Add(f)
            ' The bookmark list is read from the templates shipped beside the test output, and
            ' SendOption fills the sample with it and an empty list.
            Dim print As New ClsPrintRtf With {.rtfpath = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "PrintformatXBRL")}
            f.SendOption(print.GetBookMarklist("Accountant"), New ArrayList)
            Pump()
            Assert.Empty(m_Closed)
            ' Exactly one filled copy ending in A1.doc must be in the registration-form folder,
            ' and it must hold the WorkingPeriod text.
            Dim filled = Directory.GetFiles(folder, "*A1.doc")
            Assert.Contains("WorkingPeriod", File.ReadAllText(Assert.Single(filled)))
            File.Delete(filled(0))
        End Sub
    End Class
End Namespace
