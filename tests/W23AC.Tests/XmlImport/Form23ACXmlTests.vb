Imports System.IO
Imports System.Windows.Forms
Imports NORROTIA
Imports W23ACDALC
Imports Xunit

Namespace XmlImport
    ' Form 23AC XML (M5:352) on the company's figures for the year chosen and the year before (as the Form 23AC
    ' imports save them), an auditor and a director.
    Partial Public Class XmlJobsTests

        <Fact>
        Public Sub GenerateWritesTheFiguresSavedForTheYear()
            Exec("INSERT INTO DesignationMas (Designation, IsActive) VALUES ('Director', 'A')")
            Exec("INSERT INTO FinancialTag (ElementName, Amount, FYear, FrmType) VALUES ('EquityAndLiabilities', 500000, 2023, 'Form23AC'), ('Assets', 500000, 2023, 'Form23AC'), " &
                 "('EquityAndLiabilities', 400000, 2022, 'Form23AC'), ('Assets', 400000, 2022, 'Form23AC'), ('PropertyPlantAndEquipment', 120000, 2023, 'Form23AC'), ('Revenue', 1500000, 2023, 'ProfitLoss')")
            Exec("INSERT INTO AuditorMaster (auditor_name, display_name) VALUES ('R Shah', 'R Shah')")
            Exec("INSERT INTO DirectorMas (DIN, FName, LName) VALUES ('01234567', 'Asha', 'Rao')")
            Dim main As New MdiMain
            m_UnderTest.Add(main)
            gg_MdiMain = main
            GetType(MdiMain).GetMethod("GenerateXMLToolStripMenuItem_Click", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(main, {main, EventArgs.Empty})
            Pump(800)
            Dim frm As Form = main.MdiChildren.First(Function(f) TypeOf f Is frm_GenerateXml)
            Dim result As String = Path.Combine(Application.StartupPath, "Result" & Date.Now.ToString("yyyyMMdd") & ".xml")
            If File.Exists(result) Then File.Delete(result)
            ' Its Generate button's click (the main window is not shown, so the button can't be clicked).
            Assert.Equal("Generate", frm.Controls.Find("btn_generate", True)(0).Text)
            GetType(frm_GenerateXml).GetMethod("btn_generate_Click", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frm, {frm, EventArgs.Empty})
            Pump(800)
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
