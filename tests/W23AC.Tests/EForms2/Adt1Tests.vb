Imports System.IO
Imports System.Windows.Forms
Imports NORROTIA
Imports Xunit

Namespace EForms2
    ''' <summary>ADT-1 as MdiMain.7's launcher opens it, and its add-auditor dialog.</summary>
    Public Class Adt1Tests
        Inherits EFormTestBase

        <Fact>
        Public Sub AddAuditorFillsOneRowAYearSinceTheFirstAppointmentAndAcceptsThem()
            Dim f As New AddAuditorsDetails
            f.SendOption(1, 0, Nothing, "Auditor", 1)
            Open(f)
            Dim first = Field(Of DateTimePicker)(f, "dtp_FirstAppointmentDate")
            first.Value = New Date(2020, 6, 1) : first.Checked = True
            Field(Of Button)(f, "btn_fill").PerformClick()
            ' 2020-21 to 2023-24, the year worked on.
            Assert.Equal(4, Field(Of DataGridView)(f, "grd_finacialyear").Rows.Count)
            Field(Of Button)(f, "btn_Add").PerformClick()
            Assert.Empty(m_Closed)
            Assert.False(f.Visible)
        End Sub

        <Fact>
        Public Sub Adt1WritesItsXmlForTheYearWorkedOn()
            Dim f As New FormADT_1
            f.GetType().GetMethod("SendOption", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f, New Object() {"EDIT", 0})
            Open(f)
            Dim folder = Path.Combine(Application.StartupPath, "XBRLOutput")
            Dim before = If(Directory.Exists(folder), Directory.GetFiles(folder).Length, 0)
            ' Its XML structure is read under hidden names, so the file holds what they give.
            Member(Of Button)(f, "tlb_windows").PerformClick()
            Dim written = Directory.GetFiles(folder).OrderByDescending(Function(x) File.GetLastWriteTime(x)).ToList()
            Assert.Equal(before + 1, written.Count)
            File.Delete(written(0))
        End Sub

        <Fact>
        Public Sub Adt1ChecklistFindsItsShippedTemplates()
            Dim print As New ClsPrintRtf
            print.rtfpath = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "PrintformatXBRL")
            print.GetBookMarklist("Accountant")
            print.GetBookMarklist("AppAuditor")
            Assert.Empty(m_Closed)
            ' A row is filled by the label in its second cell; the value goes into its last cell.
            Dim saved = Path.Combine(m_Folder, "filled.rtf")
            print.AddValueWithCtrl(New Hashtable From {{"Name of the company", "Acme Ltd"}}, Path.Combine(print.rtfpath, "Accountant"), saved)
            Assert.Contains("CompanyName\cell Acme Ltd\cell", File.ReadAllText(saved))
        End Sub

        <Fact>
        Public Sub AccountantChecklistFillsTheShippedAdt1Sample()
            ' The screen reads its sample beside the program that runs it (here the test runner).
            Dim samples = Path.Combine(Application.StartupPath, "Templates", "DEF")
            Directory.CreateDirectory(samples)
            File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Templates", "DEF", "smplADT1.rtf"), Path.Combine(samples, "smplADT1.rtf"), True)
            Dim folder = Path.Combine(Application.StartupPath, "PrintformatXBRL", "XBRLUsingRegistrationForm")
            Dim f As New frm_AcountADT
            m_UnderTest.Add(f)
            Dim print As New ClsPrintRtf With {.rtfpath = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "PrintformatXBRL")}
            f.SendOption(print.GetBookMarklist("Accountant"), New ArrayList)
            Pump()
            Assert.Empty(m_Closed)
            Dim filled = Directory.GetFiles(folder, "*A1.doc")
            Assert.Contains("WorkingPeriod", File.ReadAllText(Assert.Single(filled)))
            File.Delete(filled(0))
        End Sub
    End Class
End Namespace
