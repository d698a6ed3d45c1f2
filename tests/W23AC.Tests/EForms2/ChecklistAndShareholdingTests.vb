' Checks two screens against the temp database from EFormTestBase. The first is the ADT-1
' accountant checklist, which fills a shipped sample and shows the result in its document viewer.
' The second is the MGT-7 shareholding spreadsheet, whose investor rows are saved for the year and
' read back by a second instance. The checklist test deletes the filled copies it leaves.
Imports System.IO
Imports System.Windows.Forms
Imports NORROTIA
Imports Xunit

Namespace EForms2
    ''' <summary>The ADT-1 accountant checklist viewer and the MGT-7 shareholding.</summary>
    Public Class ChecklistAndShareholdingTests
        Inherits EFormTestBase

        <Fact>
        Public Sub AccountantChecklistOpensTheFilledCopyInItsViewer()
            Dim samples = Path.Combine(Application.StartupPath, "Templates", "DEF")
            Directory.CreateDirectory(samples)
            ' The sample is copied beside the runner because the screen reads it from there.
            File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Templates", "DEF", "smplADT1.rtf"), Path.Combine(samples, "smplADT1.rtf"), True)
            Dim f As New frm_AcountADT
            m_UnderTest.Add(f)
            Dim print As New ClsPrintRtf With {.rtfpath = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "PrintformatXBRL")}
            f.SendOption(print.GetBookMarklist("Accountant"), New ArrayList)
            Pump()
            Dim viewer = Member(Of AxDSOFramer.AxFramerControl)(f, "AxFramerControl1")
            ' A loaded ActiveDocument shows that the filled copy opened in the viewer, not only
            ' that it was written.
            Assert.NotNull(viewer.ActiveDocument)
            ' Filled copies ending in A1.doc are removed so that later runs start without them.
            For Each x In Directory.GetFiles(Path.Combine(Application.StartupPath, "PrintformatXBRL", "XBRLUsingRegistrationForm"), "*A1.doc")
                File.Delete(x)
            Next
        End Sub

        <Fact>
        Public Sub ShareholdingSavesItsInvestorRowsForTheYearAndShowsThemAgain()
            Dim f As New Frm_ShareHolding
            f.SendOption()
            Open(f)
            Dim sheet = Member(Of AxOWC11.AxSpreadsheet)(f, "WebSpreadsheet1").ActiveSheet
            sheet("A7").Value = "Globe Fund"
            sheet("H7").Value = "Mauritius"
            sheet("G7").Value = "01-May-2010"
            sheet("I7").Value = 1500
            sheet("J7").Value = 15
            ' An investor named without its shares is saved with none, not stopped by a cast.
            sheet("A8").Value = "Delta Trust"
            Member(Of Button)(f, "btn_save").PerformClick()
            Pump()
            Assert.Contains(m_Closed, Function(m) m.EndsWith("Data saved successfully."))
            ' Fyear 2023 is the year the base class chose, so the rows were saved under it.
            Assert.Equal("Globe Fund", Rows("SELECT Inve_Name FROM FIIdetailMGT7 WHERE Fyear = 2023").Rows(0)(0))
            Assert.Equal(0.0, CDbl(Rows("SELECT Noofshare FROM FIIdetailMGT7 WHERE Inve_Name = 'Delta Trust'").Rows(0)(0)))
            ' A new instance shows that the rows come back from the database and not from the
            ' first form.
            Dim again As New Frm_ShareHolding
            again.SendOption()
            Open(again)
            Dim shown = Member(Of AxOWC11.AxSpreadsheet)(again, "WebSpreadsheet1").ActiveSheet
            Assert.Equal("Globe Fund", CStr(shown("A7").Value))
            Assert.Equal(1500.0, CDbl(shown("I7").Value))
            Assert.Equal("Delta Trust", CStr(shown("A8").Value))
        End Sub
    End Class
End Namespace
