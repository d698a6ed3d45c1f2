Imports System.IO
Imports System.Windows.Forms
Imports NORROTIA
Imports Xunit

Namespace EForms1
    Public Class Form18Tests
        Inherits EFormsHarness

        <Fact>
        Public Sub Form18SaveStopsAtItsCheckAndGenerateWritesTheFilingXmlForTheYear()
            Launch(Main, "ITRRIT_Form18")
            Dim frm = Opened(Of frm_Form18)()
            ' The answer boxes sit on the form's first page beside their labels; New and Save above them.
            Dim box = Field(Of TextBox)(frm, "txt_018")
            Dim page = Field(Of TabControl)(frm, "tb_ف").TabPages(0)
            Assert.Same(page, box.Parent.Parent)
            Assert.True(page.ClientRectangle.Contains(box.Parent.Bounds) AndAlso box.Width > 0)
            box.Text = "Acme House"
            Field(Of RadioButton)(frm, "rad_new").PerformClick()
            ' Save runs the form's check first (aaqq), whose answer is a hidden value: it stops there.
            Messages.Clear()
            Field(Of Button)(frm, "btn_Save").PerformClick()
            Pump()
            Assert.Single(Messages)
            Assert.Equal(0, Query("SELECT * FROM Form18").Rows.Count)
            Dim before = Directory.GetDirectories(Application.StartupPath, "Tempfolder*").ToList()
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
