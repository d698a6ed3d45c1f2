Imports System.IO
Imports System.Windows.Forms
Imports NORROTIA
Imports W23ACDALC
Imports Xunit

Namespace XmlImport
    ''' <summary>
    ''' The Form 66, Form 20B and MGT-7 XML menus, each started as its launcher starts it, on a temp
    ''' database holding one saved company and a chosen year: the values saved on the screen reach
    ''' the XML file. Needs a display (Xvfb).
    ''' </summary>
    Public Class FormXmlGeneratorsTests
        Implements IDisposable

        Private ReadOnly m_Folder As String
        Private ReadOnly m_OldPath As String
        Private WithEvents m_Closer As New Timer With {.Interval = 300}
        Private ReadOnly m_UnderTest As New List(Of Form)
        Private ReadOnly m_Messages As New List(Of String)
        Private m_SaveAs As String ' the file the next save dialog is answered with

        Public Sub New()
            m_Folder = Path.Combine(Path.GetTempPath(), "FormXml_" & Guid.NewGuid().ToString("N"))
            Directory.CreateDirectory(Path.Combine(m_Folder, "DataBase"))
            File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "DataBase", "CompositionLayer.sql"),
                      Path.Combine(m_Folder, "DataBase", "CompositionLayer.sql"))
            m_OldPath = DatabaseSetup.DBPath
            DatabaseSetup.DBPath = Path.Combine(m_Folder, "DataBase", "CompositionLayer.mdb")
            ' Names registered by earlier tests point at their own folders: this test's database replaces them.
            ConClass.CreateAccessConnection(DatabaseSetup.DBPath, "", DatabaseSetup.DBCompPwd, DatabaseSetup.DBOrganisation)
            SavedCompany.Save(setFields:=Sub(bll) bll.Data_CompanyMaster.CompanyCIN = "U12345MH2010PTC123456")
            CLSCompny.c_CompId = 1
            Global.Brasatia.Web.WebUtil23AC.FormUtil.FinancialYear = 2023
            m_Closer.Start()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            m_Closer.Stop()
            For Each f As Form In m_UnderTest
                If Not f.IsDisposed Then f.Close()
            Next
            DatabaseSetup.DBPath = m_OldPath
        End Sub

        ' Modal message boxes and dialogs are closed, and their text kept.
        Private Sub CloseDialogs() Handles m_Closer.Tick
            For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                If Not m_UnderTest.Contains(f) AndAlso f.Modal AndAlso m_SaveAs IsNot Nothing AndAlso f.GetType().FullName.Contains("CommonDialog") Then
                    XmlJobsTests.AnswerFileDialog(f, m_SaveAs)
                    m_SaveAs = Nothing
                ElseIf Not m_UnderTest.Contains(f) AndAlso f.Modal Then
                    Dim text = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                    m_Messages.Add(If(text Is Nothing, f.Text, CStr(text.GetValue(f))))
                    ' A question is answered Yes, as the user going on with the job.
                    Dim yes = f.Controls.OfType(Of Button)().FirstOrDefault(Function(b) b.Text.Replace("&", "") = "Yes")
                    If yes IsNot Nothing Then yes.PerformClick() Else f.Close()
                End If
            Next
        End Sub

        Private Shared Function Field(Of T As Control)(ByVal form As Form, ByVal name As String) As T
            Dim found = form.Controls.Find(name, True)
            If found.Length > 0 Then Return DirectCast(found(0), T)
            ' A control the designer adds without a name, read through its field.
            Return DirectCast(form.GetType().GetProperty(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(form), T)
        End Function

        Private Shared Sub Exec(ByVal sql As String)
            ConClass.CreateAccessConnection(DatabaseSetup.DBPath, "", DatabaseSetup.DBCompPwd, "FormXmlGeneratorsTests")
            Dim con As New ConClass("FormXmlGeneratorsTests")
            Assert.True(con.Open())
            Dim cmd As Object = Activator.CreateInstance(GetType(ConClass).Assembly.GetType("System.Data.OleDb.OleDbCommand"))
            cmd.CommandText = sql
            con.ExecuteNonQuery(cmd)
            con.Close()
        End Sub

        Private Shared Sub Pump(Optional ByVal ms As Integer = 1500)
            Dim stopAt As Date = Date.Now.AddMilliseconds(ms)
            Do While Date.Now < stopAt
                Application.DoEvents()
                Threading.Thread.Sleep(20)
            Loop
        End Sub

        ' The XML files a click writes into a folder (pattern: their names).
        Private Function Written(ByVal folder As String, ByVal pattern As String, ByVal click As Action) As List(Of String)
            Directory.CreateDirectory(folder)
            Dim before = Directory.GetFiles(folder, pattern)
            click()
            Pump(800)
            Return Directory.GetFiles(folder, pattern).Except(before).ToList()
        End Function

        <Fact>
        Public Sub Form66XmlHoldsTheValuesSavedOnItsScreen()
            Exec("INSERT INTO AuditorMaster (auditor_name, display_name) VALUES ('R Shah', 'R Shah')")
            ' As M6:205 opens it, past its ChkValue check.
            Dim frm As New frm_FORM66
            m_UnderTest.Add(frm)
            frm.SendOption("FORM66")
            frm.Show()
            Pump()
            Dim year As Integer = Global.Brasatia.W23ACLib.fnGetCurrentYear()
            For Each name In {"dt_finyearPeriodFRom", "dt_finyearPeriodTo", "dt_frmAGMDate", "txt_frmAuthCapital", "cmb_signdby", "dtp_dated", "btn_Save", "Button1"}
                XmlJobsTests.AssertPlaced(Field(Of Control)(frm, name))
            Next
            ' The signatory list holds the company's auditor, the first chosen.
            Assert.Equal("R Shah", Field(Of ComboBox)(frm, "cmb_signdby").Text.Trim)
            Assert.Equal("", Field(Of TextBox)(frm, "txt_frmAuthCapital").Text)
            Dim fromDate = Field(Of DateTimePicker)(frm, "dt_finyearPeriodFRom")
            fromDate.Checked = True
            fromDate.Value = New Date(year, 4, 1)
            Dim toDate = Field(Of DateTimePicker)(frm, "dt_finyearPeriodTo")
            toDate.Checked = True
            toDate.Value = New Date(year + 1, 3, 31)
            Field(Of RadioButton)(frm, "rb_frmWhthrAGMHeldYes").Checked = True
            Dim agm = Field(Of DateTimePicker)(frm, "dt_frmAGMDate")
            agm.Checked = True
            agm.Value = New Date(year + 1, 9, 20)
            Field(Of DateTimePicker)(frm, "dt_frmDueDateAGM").Checked = True
            Dim dated = Field(Of DateTimePicker)(frm, "dtp_dated")
            dated.Checked = True
            dated.Value = New Date(year + 1, 9, 25)
            Field(Of TextBox)(frm, "txt_frmAuthCapital").Text = "50"
            Field(Of Button)(frm, "btn_Save").PerformClick()
            Pump(800)
            Assert.Contains("Record saved successfully.", m_Messages)
            ' Reopened, the screen shows what was saved.
            Dim again As New frm_FORM66
            m_UnderTest.Add(again)
            again.SendOption("FORM66")
            again.Show()
            Pump()
            Assert.Equal("50", Field(Of TextBox)(again, "txt_frmAuthCapital").Text)
            Assert.Equal(New Date(year + 1, 9, 20), Field(Of DateTimePicker)(again, "dt_frmAGMDate").Value.Date)
            Assert.Equal("R Shah", Field(Of ComboBox)(again, "cmb_signdby").Text.Trim)
            Assert.Equal(New Date(year + 1, 9, 25), Field(Of DateTimePicker)(again, "dtp_dated").Value.Date)
            again.Close()
            Dim made = Written(Application.StartupPath, "Temp*.xml", Sub() Field(Of Button)(frm, "Button1").PerformClick())
            Assert.True(made.Count = 1, String.Join("|", m_Messages))
            Dim xml = Global.System.Xml.Linq.XDocument.Load(made(0)).Root
            File.Delete(made(0))
            Assert.Equal("Form66", xml.Name.LocalName)
            Assert.Equal((year + 1) & "-09-20", xml.Element("AGMDATE").Value)
            Assert.Equal(year & "-04-01", xml.Element("FINSTARTDATE").Value)
            Assert.Equal("YES", xml.Element("QQQQG").Value)
            Assert.Equal("50", xml.Element("AUTHCAPDIR").Value)
            ' The signatory (the auditor's id, as the screen saves it) and the declaration's date.
            Assert.Equal("1", xml.Element("SIGNEDBY").Value)
            Assert.Equal((year + 1) & "-09-25", xml.Element("DECLDATE").Value)
        End Sub

        <Fact>
        Public Sub Form20BXmlHoldsTheCompanysSavedValuesForTheYear()
            ' The authorised capital saved for the year on the MGT-7 share capital screen (M9:462).
            Dim capital As New Frm_Share_Capital
            m_UnderTest.Add(capital)
            capital.Sendopetion()
            capital.Show()
            Pump()
            Field(Of TextBox)(capital, "txtShare_Capital_Total_D3").Text = "500000"
            Field(Of Button)(capital, "BtnSave").PerformClick()
            Pump(800)
            Exec("INSERT INTO DirectorMast (DIN, FName, LName) VALUES ('01234567', 'Asha', 'Rao'), ('07654321', 'Ravi', 'Nair')")
            ' As M6:298 opens the screen: the entries its save checks, then its save, then Generate.
            Dim frm As New frm_XMLGen20B
            m_UnderTest.Add(frm)
            frm.SendOption("AOC1")
            frm.Show()
            Pump()
            For Each name In {"CBasic_directors_confirmation", "TXBasic_name_of_director_person_authorized", "TX_NumShare_Sub", "DG_Basic_Info", "DB_Save", "btn_genlexcel"}
                XmlJobsTests.AssertPlaced(Field(Of Control)(frm, name))
            Next
            Field(Of CheckBox)(frm, "CBasic_directors_confirmation").Checked = True
            Field(Of TextBox)(frm, "TXBasic_name_of_director_person_authorized").Text = "Asha Rao"
            Field(Of TextBox)(frm, "TX_NumShare_Sub").Text = "1000"
            Dim approved = Field(Of DateTimePicker)(frm, "DTBasic_report_approved_on").Value.Date
            Dim director = Field(Of DataGridView)(frm, "DG_Basic_Info").Rows(0)
            Assert.Equal("Asha Rao", director.Cells(8).Value)
            director.Cells(0).Value = True
            director.Cells(3).Value = approved
            director.Cells(5).Value = "100"
            Field(Of TextBox)(frm, "TXDir34_number_of_fully_paid_bonus_share").Text = "0"
            Field(Of CheckBox)(frm, "CBDir35").Checked = True
            Field(Of TextBox)(frm, "CBDir36").Text = "Asha Rao"
            Field(Of TextBox)(frm, "CBDir37").Text = "None"
            Field(Of Button)(frm, "DB_Save").PerformClick()
            Pump(800)
            Assert.True(m_Messages.Contains("Record saved successfully."), String.Join("|", m_Messages))
            Assert.Equal("Asha Rao", XmlJobsTests.Rows("SELECT Data FROM A20AC_GENM WHERE Elementname = 'Basic_name_of_director_person_authorized'").Rows(0)(0))

            ' Reopened as M6:298 opens it: the saved entries and the chosen director come back.
            frm = New frm_XMLGen20B
            m_UnderTest.Add(frm)
            frm.SendOption("AOC1")
            frm.Show()
            Pump()
            Assert.Equal("Asha Rao", Field(Of TextBox)(frm, "TXBasic_name_of_director_person_authorized").Text)
            Assert.Equal("None", Field(Of TextBox)(frm, "CBDir37").Text)
            Assert.True(Field(Of CheckBox)(frm, "CBDir35").Checked)
            Assert.False(Field(Of CheckBox)(frm, "CBasic_report_approved").Checked)
            director = Field(Of DataGridView)(frm, "DG_Basic_Info").Rows(0)
            Assert.Equal(True, director.Cells(0).Value)
            Assert.Equal(approved, director.Cells(3).Value)
            Assert.Equal("100", director.Cells(5).Value.ToString)
            Assert.Equal("1000", Field(Of TextBox)(frm, "TX_NumShare_Sub").Text)
            ' Generate on the reopened screen fills the Form 20B template (beside the exe) with its XML, into the file the user names.
            Directory.CreateDirectory(Path.Combine(Application.StartupPath, "Template"))
            IO.File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Template", "Form 20B.pdf"), Path.Combine(Application.StartupPath, "Template", "Form 20B.pdf"), True)
            m_SaveAs = Path.Combine(m_Folder, "Form20B.pdf")
            For Each made In Written(Application.StartupPath, "*_f20B.pdf", Sub() Field(Of Button)(frm, "btn_genlexcel").PerformClick())
                IO.File.Delete(made)
            Next
            Dim reader As New iTextSharp.text.pdf.PdfReader(Path.Combine(m_Folder, "Form20B.pdf"))
            Dim xml = Global.System.Xml.Linq.XElement.Parse(reader.AcroFields.Xfa.DatasetsNode.FirstChild.InnerXml).Element("Form20B")
            reader.Close()
            Assert.Equal("U12345MH2010PTC123456", xml.Element("CIN").Value)
            Assert.Equal("Acme Private Limited", xml.Element("CompanyName").Value)
            Assert.Equal("2023-04-01", xml.Element("FinancialYearFrom").Value)
            Assert.Equal("500000", xml.Element("AuthorisedCapital").Value)
            ' The entries typed on the screen are in it too.
            Assert.Equal("Asha Rao", xml.Element("Basic_name_of_director_person_authorized").Value)
            Assert.Equal(approved.ToString("yyyy-MM-dd"), xml.Element("Basic_report_approved_on").Value)
            Assert.Equal("None", xml.Element("Dir37_general_manager").Value)
            ' And the director chosen in the grid.
            Assert.Equal("Asha Rao|100|" & approved.ToString("yyyy-MM-dd"), String.Join("|", {"DirectorName", "NumberOfShares", "ReportApprovedOn"}.Select(Function(n) xml.Element("DirectorDetails").Element(n).Value)))
            If Not frm.IsDisposed Then frm.Close() ' (it closes itself once the PDF viewer opens)
            frm = New frm_XMLGen20B
            m_UnderTest.Add(frm)
            frm.SendOption("AOC1")
            frm.Show()
            Pump()
            director = Field(Of DataGridView)(frm, "DG_Basic_Info").Rows(0)
            ' Saved again with the other director chosen instead: the entries are updated, not added, and the first one's row goes.
            Dim saved = XmlJobsTests.Rows("SELECT * FROM A20AC_GENM").Rows.Count
            director.Cells(0).Value = False
            Dim other = Field(Of DataGridView)(frm, "DG_Basic_Info").Rows(1)
            other.Cells(0).Value = True
            other.Cells(3).Value = approved
            Field(Of Button)(frm, "DB_Save").PerformClick()
            Pump(800)
            Assert.Equal(saved, XmlJobsTests.Rows("SELECT * FROM A20AC_GENM").Rows.Count)
            Assert.Equal("2", XmlJobsTests.Rows("SELECT DirectorMasterId FROM A20AC_DETD").Rows.Cast(Of DataRow).Single()(0).ToString)
        End Sub

        <Fact>
        Public Sub MGT7XmlHoldsTheCompanysSavedValuesForTheYear()
            ' A share capital figure saved for the year on the MGT-7 share capital screen (M9:462).
            Dim capital As New Frm_Share_Capital
            m_UnderTest.Add(capital)
            capital.Sendopetion()
            capital.Show()
            Pump()
            Field(Of TextBox)(capital, "txtNoofAuthorised_D1").Text = "1000"
            Field(Of Button)(capital, "BtnSave").PerformClick()
            Pump(800)
            ' As M9:585 opens it (OpenFormMGT7), past its adoption question.
            Dim frm As New Frm_genrateMGT7
            m_UnderTest.Add(frm)
            frm.SendOption("Equity Capital")
            ' Its loader, started by the load, runs to its end without an error.
            Dim loader = DirectCast(GetType(Frm_genrateMGT7).GetProperty("BackgroundWorker1", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(frm), System.ComponentModel.BackgroundWorker)
            Dim loaded As Exception = New TimeoutException()
            AddHandler loader.RunWorkerCompleted, Sub(s, e) loaded = e.Error
            frm.Show()
            Pump()
            Assert.Null(loaded)
            ' A click in the second grid (its tab chosen) leaves the screen open.
            Field(Of TabControl)(frm, "TabControl1").SelectedTab = Field(Of TabPage)(frm, "TabPage2")
            Pump(300)
            Dim secretaries = Field(Of DataGridView)(frm, "DataGridView2")
            GetType(DataGridView).GetMethod("OnCellMouseClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(secretaries, {New DataGridViewCellMouseEventArgs(0, 0, 1, 1, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))})
            Pump(300)
            Assert.False(frm.IsDisposed)
            XmlJobsTests.AssertPlaced(Field(Of Button)(frm, "cmd_Generate"))
            ' Made once, and in the maximised window still below the tab control that grows with it.
            Dim gen = Field(Of Button)(frm, "cmd_Generate")
            frm.WindowState = FormWindowState.Normal
            frm.Size = New Drawing.Size(1280, 980)
            Pump(300)
            Assert.Single(frm.Controls.OfType(Of Button)().Where(Function(b) b.Text = gen.Text))
            Assert.True(frm.ClientRectangle.Contains(gen.Bounds) AndAlso Not frm.Controls.Cast(Of Control)().TakeWhile(Function(c) c IsNot gen).Any(Function(c) c.Visible AndAlso c.Bounds.IntersectsWith(gen.Bounds)), gen.Bounds.ToString())
            Dim made = Written(Path.Combine(Application.StartupPath, "Layout"), "*.xml", Sub() Field(Of Button)(frm, "cmd_Generate").PerformClick())
            Assert.True(made.Count = 1, String.Join("|", m_Messages))
            Dim xml = Global.System.Xml.Linq.XDocument.Load(made(0)).Root
            File.Delete(made(0))
            Dim value = Function(id As String) xml.Elements("data").Single(Function(d) d.Attribute("id").Value = id).Value
            Assert.Equal("U12345MH2010PTC123456", value("CIN"))
            Assert.Equal("Acme Private Limited", value("CompanyName"))
            Assert.Equal("2023-04-01", value("FinancialYearFrom"))
            Assert.Equal("2024-03-31", value("FinancialYearTo"))
            Assert.Equal("1000", value("NoOfAuthorisedShares"))
        End Sub
    End Class
End Namespace
