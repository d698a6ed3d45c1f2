' Checks the AOC-4 single-file import and the AOC-4 XML screen against the database and the file
' it writes. Each import test sets the importer's non-public tempSourceFolder, passes the input
' file through m_PickFile, runs ImportSingle_MGT7_Aoc4, then reads back the rows it saved. The
' screen test fills controls found by reflection, saves twice, generates, and compares the new
' XmlData file and a reopened screen with what was entered. The partial class shares m_Folder,
' m_PickFile, m_Messages and m_UnderTest across these tests.
Imports System.IO
Imports System.Windows.Forms
Imports NORROTIA
Imports W23ACDALC
Imports Xunit

Namespace XmlImport
    ' AOC-4: the XML screen (M9:324) and the single-file import's auditors (M9:843).
    Partial Public Class XmlJobsTests

        <Fact>
        Public Sub AOC4ImportWritesTheFilingsAuditors()
            StartMcaHost()
            Dim objImport As New ClsImportMultiXMLFormAoc4
            ' The field is set by reflection before the import runs; if it were renamed, GetField
            ' would return Nothing and SetValue would throw.
            GetType(ClsImportMultiXMLFormAoc4).GetField("tempSourceFolder", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(objImport, Path.Combine(m_Folder, "aoc_4.xml"))
            m_PickFile = Fixture("Aoc4Auditors.xml")
            objImport.ImportSingle_MGT7_Aoc4()
            Pump(300)
            ' Each auditor is in the auditor master, its filing details beside it, and its SRN is saved.
            Dim auditors = Rows("SELECT a.display_name, d.EngagementName, d.SoftwareName, d.FlagAud FROM AuditorMaster a JOIN AuditorFilingDetail d ON d.AuditorMasId = a.id ORDER BY a.id")
            ' On failure, the joined m_Messages show what the import reported instead of just a
            ' wrong count.
            Assert.True(auditors.Rows.Count = 2, String.Join("|", m_Messages))
            Assert.Equal("Shah and Co", auditors.Rows(0)(0))
            Assert.Equal("R Shah", auditors.Rows(0)(1))
            Assert.Equal("SAP", auditors.Rows(1)(2))
            ' CLng accepts whatever integer type the column returns, so the comparison with 0L
            ' does not depend on it.
            Assert.Equal(0L, CLng(auditors.Rows(1)(3)))
            Assert.Equal(2, Rows("SELECT s.SRN FROM tblAuditorSRN s JOIN AuditorMaster a ON a.id = s.AuditorMasId").Rows.Count)
        End Sub

        <Fact>
        Public Sub AOC4ImportWithoutQualificationsSavesItsIndicators()
            StartMcaHost()
            ' A filing whose auditor made no qualifications: no qualification details.
            Dim doc = Global.System.Xml.Linq.XDocument.Load(Fixture("AOC4.xml"))
            ' Removing every qualification detail and setting the indicator to false builds the
            ' no-qualification case from the full fixture; Single throws unless the fixture holds
            ' exactly one indicator.
            doc.Descendants("AuditorQualificationDetails").Remove()
            doc.Descendants("AuditorQualificationIndicator").Single().Value = "false"
            doc.Save(Path.Combine(m_Folder, "NoQualifications.xml"))
            Dim objImport As New ClsImportMultiXMLFormAoc4
            GetType(ClsImportMultiXMLFormAoc4).GetField("tempSourceFolder", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(objImport, Path.Combine(m_Folder, "aoc_4.xml"))
            m_PickFile = Path.Combine(m_Folder, "NoQualifications.xml")
            objImport.ImportSingle_MGT7_Aoc4()
            Pump(300)
            Dim saved = Rows("SELECT Data FROM tblGeneralInfo WHERE Elementname = 'AuditorQualificationIndicator'")
            Assert.True(saved.Rows.Count = 1, String.Join("|", m_Messages))
            ' The indicator saved as "false" in the file is stored as "0".
            Assert.Equal("0", CStr(saved.Rows(0)(0)))
        End Sub
        ' A control of the screen by its field name (its designer gives the controls no names).
        Private Shared Function Ctl(Of T As Control)(ByVal frm As Form, ByVal name As String) As T
            ' The lookup asks for a property, not a field, and includes non-public members; a
            ' wrong name makes GetProperty return Nothing and GetValue throw.
            Return DirectCast(frm.GetType().GetProperty(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance).GetValue(frm), T)
        End Function

        <Fact>
        Public Sub AOC4XmlHoldsTheValuesSavedOnItsScreen()
            ' As its menu item (M9:324) opens it.
            Dim frm As New frm_GenerateXmlNew
            m_UnderTest.Add(frm)
            frm.SendOption("Equity Capital")
            frm.Show()
            Pump()
            Ctl(Of TextBox)(frm, "txtInfo14").Text = "Acme Auditors"
            Ctl(Of TextBox)(frm, "txtInfo15").Text = "first"
            ' The second option of item 29 is written as "2", as the assertion on Info29 checks.
            Ctl(Of RadioButton)(frm, "rdoInfo29b").Checked = True
            Ctl(Of TextBox)(frm, "txt_frmAuthCapital").Text = "500000"
            ' A date is written only when ticked.
            Dim agm = Ctl(Of DateTimePicker)(frm, "ctlInfo02")
            agm.Checked = True
            ' This date is written as 20230920, in yyyyMMdd form.
            agm.Value = New Date(2023, 9, 20)
            Ctl(Of Button)(frm, "btn_Save").PerformClick()
            Pump(500)
            ' A second save with a changed value checks that only the latest value is written and
            ' that it appears once.
            Ctl(Of TextBox)(frm, "txtInfo15").Text = "second"
            Ctl(Of Button)(frm, "btn_Save").PerformClick()
            Pump(500)
            Assert.Contains("Data saved successfully.", m_Messages)
            ' Files present before generation are remembered so that only the one it makes is
            ' found afterwards.
            Dim before = Directory.GetFiles(Application.StartupPath, "XmlData_*.xml")
            Ctl(Of Button)(frm, "BtnGenerate").PerformClick()
            Pump(500)
            ' ToList copies the open summary forms first, because closing a form while enumerating
            ' OpenForms would change the collection.
            For Each f As Form In Application.OpenForms.OfType(Of frm_ViewSummary)().ToList()
                f.Close()
            Next
            Dim made = Directory.GetFiles(Application.StartupPath, "XmlData_*.xml").Except(before).ToList()
            Assert.True(made.Count = 1, String.Join("|", m_Messages))
            Dim xml As String = File.ReadAllText(made(0))
            File.Delete(made(0))
            ' The latest value of each item saved for the year, under the item's name.
            Dim root = Global.System.Xml.Linq.XDocument.Parse(xml).Root
            Assert.Equal("FormAOC4", root.Name.LocalName)
            Assert.Equal("Acme Auditors", root.Element("Info14").Value.Trim())
            Assert.Equal("second", root.Element("Info15").Value.Trim())
            Assert.Single(root.Elements("Info15"))
            Assert.Equal("2", root.Element("Info29").Value.Trim())
            Assert.Equal("500000", root.Element("frmAuthCapital").Value.Trim())
            Assert.Equal("20230920", root.Element("Info02").Value.Trim())
            ' Info01 was never ticked, so its element exists but is empty.
            Assert.Equal("", root.Element("Info01").Value.Trim())
            ' Opened again for the year, the screen shows the values saved last.
            frm.Close()
            Dim again As New frm_GenerateXmlNew
            m_UnderTest.Add(again)
            again.SendOption("Equity Capital")
            again.Show()
            Pump()
            Assert.Equal("second", Ctl(Of TextBox)(again, "txtInfo15").Text)
            Assert.True(Ctl(Of RadioButton)(again, "rdoInfo29b").Checked)
            Assert.Equal("500000", Ctl(Of TextBox)(again, "txt_frmAuthCapital").Text)
            ' On reopening, the ticked date stays ticked and the unticked one stays unticked.
            Assert.True(Ctl(Of DateTimePicker)(again, "ctlInfo02").Checked AndAlso Not Ctl(Of DateTimePicker)(again, "ctlInfo01").Checked)
        End Sub
    End Class
End Namespace
