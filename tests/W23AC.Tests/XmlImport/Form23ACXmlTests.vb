Imports System.IO
Imports System.Windows.Forms
Imports NORROTIA
Imports W23ACDALC
Imports Xunit

Namespace XmlImport
    ' Form 23AC XML (M5:352) on the company's balance sheet and profit and loss, imported through their
    ' launchers for the year chosen and the year before, an auditor and a director.
    Partial Public Class XmlJobsTests

        ' Its Generate button, as its menu item opens the screen (the main window is not shown, so the
        ' button is pressed through its own click).
        Private Sub Generate23AC(ByVal main As MdiMain)
            GetType(MdiMain).GetMethod("GenerateXMLToolStripMenuItem_Click", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(main, {main, EventArgs.Empty})
            Pump(800)
            Dim frm As Form = main.MdiChildren.First(Function(f) TypeOf f Is frm_GenerateXml)
            Dim button = Field(Of Button)(frm, "btn_generate")
            Assert.Equal("Generate", button.Text)
            Assert.Equal(DockStyle.Bottom, button.Dock)
            GetType(frm_GenerateXml).GetMethod("btn_generate_Click", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frm, {frm, EventArgs.Empty})
            Pump(800)
        End Sub

        <Fact>
        Public Sub GenerateWritesTheFiguresSavedForTheYear()
            Exec("INSERT INTO DesignationMas (Designation, IsActive) VALUES ('Director', 'A')")
            ' The year chosen is 2023, the year 2023-24: its balance sheet ends 2024-03-31. A balance
            ' sheet a year earlier, imported first, has its year 2022-23 updated by the later one's.
            Dim earlier As String = Path.Combine(m_Folder, "Earlier.xbrl")
            File.WriteAllText(earlier, File.ReadAllText(Fixture("BalanceSheet23AC.xbrl")).Replace("2023-03-31", "2022-03-31").Replace("2024-03-31", "2023-03-31"))
            m_PickFile = earlier
            Call New cls_ImportForm23AC().ImportBalanceSheet()
            Pump(300)
            m_PickFile = Fixture("BalanceSheet23AC.xbrl")
            Call New cls_ImportForm23AC().ImportBalanceSheet()
            Pump(300)
            m_PickFile = Fixture("ProfitLoss.xml")
            Call New cls_ImportForm23AC().ImportProfitLoss()
            Pump(300)
            Assert.Equal(1, Rows("SELECT ID FROM FinancialTag WHERE ElementName = 'Assets' AND FYear = 2022").Rows.Count)
            Exec("INSERT INTO AuditorMaster (auditor_name, display_name) VALUES ('R Shah', 'R Shah')")
            Dim main As New MdiMain
            m_UnderTest.Add(main)
            gg_MdiMain = main
            Dim result As String = Path.Combine(Application.StartupPath, "Result" & Date.Now.ToString("yyyyMMdd") & ".xml")
            If File.Exists(result) Then File.Delete(result)
            ' With no director saved, the check lists what is missing instead.
            Generate23AC(main)
            Assert.False(File.Exists(result))
            Dim list = main.MdiChildren.OfType(Of frm_Validationsumlist)().Single()
            Dim items = Field(Of ListView)(list, "lvw_Errorlist").Items.Cast(Of ListViewItem)().Select(Function(i) i.Text).ToList()
            Assert.Equal({"Please enter the directors of the company in the director master.", "Please enter the particulars of each director in the director master."}, items)
            list.Close()
            Exec("INSERT INTO DirectorMast (DIN, FName, LName) VALUES ('01234567', 'Asha', 'Rao')")
            Generate23AC(main)
            Assert.True(File.Exists(result), String.Join("|", m_Messages) & " / " & String.Join(",", Application.OpenForms.Cast(Of Form)().Select(Function(f) f.GetType().Name)))
            Dim root = Xml.Linq.XDocument.Load(result).Root
            Assert.Equal("Form23AC", root.Name.LocalName)
            Assert.Equal("1,500,000.00", root.Element("Revenue").Value)
            Assert.Equal("500,000.00", root.Element("Assets").Value)
            Assert.Equal("120,000.00", root.Element("PropertyPlantAndEquipment").Value)
            File.Delete(result)
        End Sub
    End Class
End Namespace
