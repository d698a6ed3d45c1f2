Imports System.IO
Imports System.Windows.Forms
Imports NORROTIA
Imports Xunit

Namespace XmlImport
    ' The import jobs: MGT-7 (M9:843), the multi-file import (M9:889) and Form 23AC's many files (M6:578).
    Partial Public Class XmlJobsTests

        ' A control a user reaches: shown, with a size, inside the form's client area.
        Private Shared Sub AssertReachable(ByVal frm As Form, ByVal ctl As Control)
            Dim r As Drawing.Rectangle = frm.RectangleToClient(ctl.RectangleToScreen(ctl.ClientRectangle))
            Assert.True(ctl.Visible AndAlso r.Width > 0 AndAlso r.Height > 0 AndAlso frm.ClientRectangle.Contains(r), ctl.Name & " at " & r.ToString())
        End Sub

        ' Runs the multi-file import as its menu item (M9:889) does, on a folder holding the files: its
        ' dialog lists them, Check All ticks them and Import imports them; the list is handed back.
        Private Function ImportMany(ParamArray files() As String) As ListView
            Dim folder As String = Path.Combine(m_Folder, "Multi")
            Directory.CreateDirectory(folder)
            For Each f As String In files
                File.Copy(f, Path.Combine(folder, Path.GetFileName(f)))
            Next
            Dim list As ListView = Nothing
            m_Drive = Function(dialog As Form)
                          If Not TypeOf dialog Is frm_multi_import Then Return False
                          list = Field(Of ListView)(dialog, "lvw_files")
                          For Each ctl As Control In {list, Field(Of CheckBox)(dialog, "ChkAll"), Field(Of Button)(dialog, "BtnImport")}
                              AssertReachable(dialog, ctl)
                          Next
                          Field(Of CheckBox)(dialog, "ChkAll").Checked = True
                          Field(Of Button)(dialog, "BtnImport").PerformClick()
                          dialog.BeginInvoke(New MethodInvoker(AddressOf dialog.Close)) ' after the import
                          Return True
                      End Function
            m_PickFile = folder
            Call New ClsImportMultiXMLFormAoc4().ImportMultiAoc_4()
            Return list
        End Function

        <Fact>
        Public Sub MultiFileImportImportsTheTickedFilesAndMarksTheirRows()
            StartMcaHost()
            ' An AOC-4 file as the single import takes it: known by its Samples, with no FormType.
            File.WriteAllText(Path.Combine(m_Folder, "AOC4.xml"), File.ReadAllText(Fixture("AOC4.xml")).Replace("<FormType>FORM_AOC_4</FormType>", ""))
            Dim list = ImportMany(Path.Combine(m_Folder, "AOC4.xml"))
            Assert.True(list.Items(0).SubItems(3).Text = "Data Imported Successfully.", String.Join("|", m_Messages))
            Assert.Equal(Drawing.Color.LightGreen, list.Items(0).BackColor)
            Assert.Equal("2023-03-31", Rows("SELECT Data FROM tblGeneralInfo WHERE Elementname = 'YearEndDateDuringReportedPeriodAuditingStarted'").Rows(0)(0))
            Assert.Contains("Import multiform is complete.", m_Messages)
        End Sub

        <Fact>
        Public Sub MGT7ImportMakesTheCompanyAndItsDirectors()
            StartMcaHost()
            Dim objImport As New ClsImportMultiXMLFormAoc4
            GetType(ClsImportMultiXMLFormAoc4).GetField("tempSourceFolder", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(objImport, Path.Combine(m_Folder, "aoc_4.xml"))
            m_PickFile = Fixture("MGT7.xml")
            objImport.ImportSingle_MGT7_Aoc4()
            Pump(300)
            Dim company = Rows("SELECT Id FROM tblCompanyMaster WHERE CompanyCIN = 'U72200MH2009PTC191234'")
            Assert.True(company.Rows.Count = 1, String.Join("|", m_Messages))
            Assert.Contains("Successfully imported", m_Messages)
            ' The filing's directors, and each one's KMP row under its designation, for the filing's year.
            Dim kmp = Rows("SELECT d.FName, d.LName, k.FlagC1 FROM tbl_detailsKMP k JOIN DirectorMast d ON d.ID = k.DirId ORDER BY k.Id")
            Assert.Equal(2, kmp.Rows.Count)
            Assert.Equal("Shah", kmp.Rows(0)(1))
            Assert.Equal("Managing Director", kmp.Rows(1)(2))
            Assert.Equal("U72200MH2009PTC191234", Rows("SELECT Data FROM tblGeneralInfo WHERE Elementname = 'DF_CIN'").Rows(0)(0))
        End Sub

        <Fact>
        Public Sub FinancialStatementWithoutLastAgmDateStillMakesTheCompany()
            StartMcaHost()
            ' A company that has held no AGM yet: the file has no last AGM date.
            File.WriteAllText(Path.Combine(m_Folder, "FinancialStatement.xml"), File.ReadAllText(Fixture("FinancialStatement.xml")).Replace("<LastAgmDate>20230930</LastAgmDate>", ""))
            ImportMany(Path.Combine(m_Folder, "FinancialStatement.xml"))
            Assert.True(Rows("SELECT Id FROM tblCompanyMaster WHERE CompanyCIN = 'U72200MH2009PTC191234'").Rows.Count = 1, String.Join("|", m_Messages))
            Assert.Empty(Application.OpenForms.OfType(Of frm_wait)())
        End Sub

        <Fact>
        Public Sub MultiFileImportOfAnMgt73FileWithoutItsReportClosesTheWaitWindow()
            ' Taken as an MGT-7/3 file by its class, but holding no report for the importer to read.
            File.WriteAllText(Path.Combine(m_Folder, "MGT73.xml"), "<xbrl xmlns:fi=""http://example.org/fi""><fi:class>FORM_MGT_7_3</fi:class></xbrl>")
            Dim list = ImportMany(Path.Combine(m_Folder, "MGT73.xml"))
            Assert.Equal("Failed", list.Items(0).SubItems(2).Text)
            Assert.Empty(Application.OpenForms.OfType(Of frm_wait)())
        End Sub

        <Fact>
        Public Sub Form23ACManyFilesImportSavesEachFilesValuesAndMovesTheOthers()
            ' The chosen folder: a zipped warehouse file, and a file that is no zip.
            Dim folder As String = Path.Combine(m_Folder, "Many")
            Directory.CreateDirectory(folder)
            Using zip = Compression.ZipFile.Open(Path.Combine(folder, "Warehouse.zip"), Compression.ZipArchiveMode.Create)
                Compression.ZipFileExtensions.CreateEntryFromFile(zip, Fixture("Art62.xml"), "Art62.xml")
            End Using
            File.Copy(Fixture("ProfitLoss.xml"), Path.Combine(folder, "Other.xml"))
            m_PickFile = folder
            Call New cls_ImportForm23AC().ImportDataFromMultipleFiles() ' as its menu item (M6:578)
            Pump(300)
            Dim saved = Rows("SELECT ElementName, Amount, FYear FROM FinancialTag WHERE FrmType = 'CONTAB_GIORNALI' ORDER BY ID")
            Assert.True(saved.Rows.Count = 2, String.Join("|", m_Messages))
            Assert.Equal("TradeReceivables", saved.Rows(1)(0))
            Assert.Equal(185000.0, CDbl(saved.Rows(1)(1)))
            Assert.Equal(2023, CInt(saved.Rows(1)(2)))
            Assert.True(File.Exists(Path.Combine(folder, "Imported", "Other.xml")))
            Assert.True(File.Exists(Path.Combine(folder, "Warehouse.zip")))
            Assert.Contains(m_Messages, Function(m) m.StartsWith("Import terminato"))
        End Sub

        <Fact>
        Public Sub Form23ACManyFilesImportSaysWhenItBreaksOff()
            ' The chosen folder holds a zip whose file is no well-formed XML: the import stops there.
            Dim folder As String = Path.Combine(m_Folder, "Broken")
            Directory.CreateDirectory(folder)
            Using zip = Compression.ZipFile.Open(Path.Combine(folder, "Broken.zip"), Compression.ZipArchiveMode.Create)
                Using w As New StreamWriter(zip.CreateEntry("Art62.xml").Open())
                    w.Write("<ART62_DATI><unclosed></ART62_DATI>")
                End Using
            End Using
            m_PickFile = folder
            Call New cls_ImportForm23AC().ImportDataFromMultipleFiles() ' as its menu item (M6:578)
            Pump(300)
            Assert.Contains(m_Messages, Function(m) m.StartsWith("Import interrotto"))
            Assert.DoesNotContain(m_Messages, Function(m) m.StartsWith("Import terminato"))
        End Sub
    End Class
End Namespace
