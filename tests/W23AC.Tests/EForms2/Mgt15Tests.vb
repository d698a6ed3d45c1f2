' Two xUnit tests run the MGT-15 screen. The first refuses an empty save, saves a full set of
' answers to Form_MGT_15, reads them back in a new instance, saves a change over the same rows,
' and then generates the XML and the PDF. The second checks that an ampersand typed into an answer
' survives into the generated XML. Generate writes an XML file under Temp_Form\MGT15 beside the
' application before a file dialog appears, so the tests read that folder and then delete what was
' written.
Imports System.IO
Imports System.Windows.Forms
Imports NORROTIA
Imports Xunit

Namespace EForms2
    ''' <summary>MGT-15, opened as Mdimain.FormLaunchers's launcher opens it.</summary>
    Public Class Mgt15Tests
        Inherits EFormTestBase

        <Fact>
        Public Sub Mgt15SavesForTheCompanyAndYearShowsItAgainAndWritesItsXml()
            ' As Mdimain.FormLaunchers's launcher does: the option is sent before the screen is shown.
            Dim f As New FormMGT_15vb
            f.SendOption(0)
            Open(f)
            Field(Of Button)(f, "btn_save").PerformClick()
            ' Assert.Single requires that the refused save produced exactly one closed message,
            ' the meeting-date one, and no row.
            Assert.Equal(": Please enter the date of the meeting.", Assert.Single(m_Closed))
            Assert.Equal(0, Rows("SELECT * FROM Form_MGT_15").Rows.Count)

            Dim issue = Field(Of DateTimePicker)(f, "Txt_Dateofissue")
            issue.Value = New Date(2023, 9, 30) : issue.Checked = True
            Dim start = Field(Of DateTimePicker)(f, "dtp_StrartDate")
            start.Value = New Date(2023, 9, 30) : start.Checked = True
            Dim [end] = Field(Of DateTimePicker)(f, "dtp_EndDate")
            [end].Value = New Date(2023, 10, 2) : [end].Checked = True
            Field(Of TextBox)(f, "txt_VenueCompany").Text = "Mumbai"
            Field(Of RadioButton)(f, "Reb_AGM_No").Checked = True
            Field(Of TextBox)(f, "Txt_Member").Text = "12"
            Field(Of RadioButton)(f, "rubqoioum").Checked = True
            For Each n In {"Txt_Busseness", "Txt_Particular", "Txt_Respect", "Txt_Summary", "Txt_Com"}
                Dim box = Field(Of TextBox)(f, n)
                ' Each answer box must lie inside its parent's client area with a width above zero
                ' before it is filled with its own name plus " text".
                Assert.True(box.Parent.ClientRectangle.Contains(box.Bounds) AndAlso box.Width > 0)
                box.Text = n & " text"
            Next
            Field(Of Button)(f, "btn_save").PerformClick()
            Assert.Contains(m_Closed, Function(m) m.Contains("Record saved successfully."))
            ' Rows are keyed by a label name in DataInput, while ElementName holds the answer;
            ' lblAnnualMe carries the venue.
            Dim saved = Rows("SELECT FYear, DataInput, ElementName FROM Form_MGT_15 WHERE DataInput = 'lblAnnualMe'")
            Assert.Equal(2023L, CLng(saved.Rows(0)("FYear")))
            Assert.Equal("Mumbai", saved.Rows(0)("ElementName"))
            ' The AGM answer is saved once.
            Assert.Equal(1, Rows("SELECT * FROM Form_MGT_15 WHERE DataInput = 'lblName'").Rows.Count)
            f.Close()

            Dim g As New FormMGT_15vb
            g.SendOption(0)
            Open(g)
            Assert.Equal("Mumbai", Field(Of TextBox)(g, "txt_VenueCompany").Text)
            Assert.Equal(New Date(2023, 10, 2), Field(Of DateTimePicker)(g, "dtp_EndDate").Value.Date)
            Assert.True(Field(Of RadioButton)(g, "Reb_AGM_No").Checked)
            Assert.Equal("Txt_Com text", Field(Of TextBox)(g, "Txt_Com").Text)
            ' A second save updates the rows it read back, and says it saved.
            Field(Of TextBox)(g, "txt_VenueCompany").Text = "Pune"
            ' m_Closed is cleared so that Assert.Single below sees only this save's message.
            m_Closed.Clear()
            Field(Of Button)(g, "btn_save").PerformClick()
            Assert.Equal(": Record saved successfully.", Assert.Single(m_Closed))
            ' Single over the lblAnnualMe rows shows that the save replaced the venue rather than
            ' adding a second row.
            Assert.Equal("Pune", Assert.Single(Rows("SELECT ElementName FROM Form_MGT_15 WHERE DataInput = 'lblAnnualMe'").Rows.Cast(Of Data.DataRow)())(0))
            ' Generate writes its XML under Temp_Form\MGT15 (each answer under its key, as saved for the
            ' year), then fills the MGT-14 template (beside the exe) with it, saved where the user says.
            File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "XIV_TemplateForm_MGT-14_GL_Bus_Form_4_4.pdf"), Path.Combine(Application.StartupPath, "XIV_TemplateForm_MGT-14_GL_Bus_Form_4_4.pdf"), True)
            Dim folder = Path.Combine(Application.StartupPath, "Temp_Form", "MGT15")
            Dim pdf = Path.Combine(m_Folder, "Form_MGT_15.pdf"), xml As Global.System.Xml.Linq.XElement = Nothing
            ' The hook acts only on windows whose type name contains CommonDialog. At that point
            ' it loads the newest XML in the folder, by last write time, and then answers the
            ' dialog with the PDF path.
            Drive = Function(d)
                        If Not d.GetType().FullName.Contains("CommonDialog") Then Return False
                        xml = Global.System.Xml.Linq.XDocument.Load(Directory.GetFiles(folder).OrderByDescending(Function(x) File.GetLastWriteTime(x)).First()).Root
                        XmlImport.XmlJobsTests.AnswerFileDialog(d, pdf)
                        Return True
                    End Function
            Field(Of Button)(g, "btn_GeneratePDF").PerformClick()
            Pump(2000)
            Assert.Equal("Pune", xml.Element("lblAnnualMe").Value)
            ' The XML holds the meeting date in year-month-day form with dashes.
            Assert.Equal("2023-09-30", xml.Element("bl_DateAnuMeeting").Value)
            Assert.Equal("Txt_Com text", xml.Element("lblcom").Value)
            ' The saved file must begin with "%PDF", the header a PDF file opens with.
            Assert.StartsWith("%PDF", File.ReadAllText(pdf))
            ' The files Generate wrote to Temp_Form\MGT15 are deleted here at the end.
            For Each w In Directory.GetFiles(folder)
                File.Delete(w)
            Next
        End Sub

        <Fact>
        Public Sub Mgt15XmlKeepsAnAmpersandTypedInAnAnswer()
            Dim f As New FormMGT_15vb
            f.SendOption(0)
            Open(f)
            For Each n In {"Txt_Dateofissue", "dtp_StrartDate", "dtp_EndDate"}
                Field(Of DateTimePicker)(f, n).Value = If(n = "dtp_EndDate", New Date(2023, 10, 2), New Date(2023, 9, 30))
                Field(Of DateTimePicker)(f, n).Checked = True
            Next
            Field(Of TextBox)(f, "txt_VenueCompany").Text = "Hall A & B, Mumbai"
            Field(Of RadioButton)(f, "Reb_AGM_No").Checked = True
            Field(Of TextBox)(f, "Txt_Member").Text = "12"
            Field(Of RadioButton)(f, "rubqoioum").Checked = True
            For Each n In {"Txt_Busseness", "Txt_Particular", "Txt_Respect", "Txt_Summary", "Txt_Com"}
                Field(Of TextBox)(f, n).Text = "None"
            Next
            Field(Of Button)(f, "btn_save").PerformClick()
            Assert.Contains(m_Closed, Function(m) m.Contains("Record saved successfully."))
            ' Generate writes its XML under Temp_Form\MGT15 before asking where the PDF goes (closed here).
            Dim folder = Path.Combine(Application.StartupPath, "Temp_Form", "MGT15")
            Directory.CreateDirectory(folder)
            ' Listing the folder before Generate lets Except pick out only the files this click
            ' made; Single then requires exactly one.
            Dim before = Directory.GetFiles(folder)
            Field(Of Button)(f, "btn_GeneratePDF").PerformClick()
            Pump(2000)
            Dim made = Directory.GetFiles(folder).Except(before).ToList()
            Try
                Dim xml = Global.System.Xml.Linq.XDocument.Load(made.Single()).Root
                ' An unescaped ampersand would make XDocument.Load throw, and Value returns the
                ' decoded text, so the typed string must come back unchanged.
                Assert.Equal("Hall A & B, Mumbai", xml.Element("lblAnnualMe").Value)
            Finally
                ' Finally removes the new files even when the load or the comparison fails.
                For Each w In made
                    File.Delete(w)
                Next
            End Try
        End Sub
    End Class
End Namespace
