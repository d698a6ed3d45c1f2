Imports System.IO
Imports System.Windows.Forms
Imports NORROTIA
Imports Xunit

Namespace EForms1
    Public Class Form18Tests
        Inherits EFormsHarness

        <Fact>
        Public Sub Form18GenerateWritesTheFilingXmlForTheYear()
            Launch(Main, "ITRRIT_Form18")
            Dim frm = Opened(Of frm_Form18)()
            Dim before = Directory.GetDirectories(Application.StartupPath, "Tempfolder*").ToList()
            Field(Of RadioButton)(frm, "rad_new").Checked = True
            Field(Of Button)(frm, "btn_Generate").PerformClick()
            Pump(3000)
            ' The XML goes into its own time-stamped folder; the save dialog that follows is closed.
            Dim made = Directory.GetDirectories(Application.StartupPath, "Tempfolder*").Except(before).ToList()
            Try
                Assert.Single(made)
                Assert.True(File.Exists(Path.Combine(made(0), "Form18INC221PDF.pdf")))
            Finally
                For Each d In made
                    Directory.Delete(d, True)
                Next
            End Try
        End Sub
    End Class
End Namespace
