Imports System.IO
Imports System.Windows.Forms
Imports NORROTIA
Imports Xunit

Namespace EForms2
    ''' <summary>Second round of issue 21: the ADT-1 accountant checklist viewer, the MGT-7 shareholding.</summary>
    Public Class EForms2Round2Tests
        Inherits EFormTestBase

        <Fact>
        Public Sub AccountantChecklistOpensTheFilledCopyInItsViewer()
            Dim samples = Path.Combine(Application.StartupPath, "Templates", "DEF")
            Directory.CreateDirectory(samples)
            File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Templates", "DEF", "smplADT1.rtf"), Path.Combine(samples, "smplADT1.rtf"), True)
            Dim f As New frm_AcountADT
            m_UnderTest.Add(f)
            Dim print As New ClsPrintRtf With {.rtfpath = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "PrintformatXBRL")}
            f.SendOption(print.GetBookMarklist("Accountant"), New ArrayList)
            Pump()
            Dim viewer = Member(Of AxDSOFramer.AxFramerControl)(f, "AxFramerControl1")
            Assert.NotNull(viewer.ActiveDocument)
            For Each x In Directory.GetFiles(Path.Combine(Application.StartupPath, "PrintformatXBRL", "XBRLUsingRegistrationForm"), "*A1.doc")
                File.Delete(x)
            Next
        End Sub
    End Class
End Namespace
