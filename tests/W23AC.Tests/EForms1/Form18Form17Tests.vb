Imports System.IO
Imports System.Windows.Forms
Imports System.Xml
Imports NORROTIA
Imports Xunit

Namespace EForms1
    Public Class Form18Form17Tests
        Inherits EFormsHarness

        <Fact>
        Public Sub Form18GenerateWritesTheSavedAnswersIntoTheLayout()
            ' Saved as the screen's save (hqe) stages its answers: its own Save stops on the hidden pass value of aaqq.
            Dim bll As New W23ACBLL.Form18_BLL
            For Each answer In {New String() {"006", CStr(WebControlCS.UtilHelper.DateToNumber(New Date(2020, 5, 1)))}, New String() {"018", "Acme House"}}
                bll.Data_Form18.ID = 0
                bll.Data_Form18.ElementName = answer(0)
                bll.Data_Form18.DataInput = answer(1)
                bll.AddForm18List()
            Next
            bll.Data_Form18_2.ID = 0
            bll.AddForm18_2_List()
            Dim wex = BrasatiaException.BrasatiaException.getNewObject()
            Dim id = bll.Insert(1, wex)
            Assert.True(id > 0, wex.Message)

            ' Opened as the chooser's Update opens a saved form.
            Dim frm As New frm_Form18
            m_UnderTest.Add(frm)
            frm.Sendoption("", id)
            frm.MdiParent = Main
            frm.Show()
            Pump()
            Dim before = Directory.GetDirectories(Application.StartupPath, "Tempfolder*").ToList()
            Field(Of RadioButton)(frm, "rad_new").Checked = True
            Field(Of Button)(frm, "btn_Generate").PerformClick()
            Pump(3000)
            Dim made = Directory.GetDirectories(Application.StartupPath, "Tempfolder*").Except(before).ToList()
            Try
                Dim xml = File.ReadAllText(Path.Combine(made.Single(), "Form18INC221PDF.pdf"))
                ' One XML document, which the PDF's form is filled from.
                Dim doc As New XmlDocument
                doc.LoadXml(xml)
                Assert.Equal("Form18", doc.DocumentElement.Name)
                Assert.Equal("2020-05-01", doc.DocumentElement("Field006").InnerText)
                Assert.Equal("Acme House", doc.DocumentElement("Field018").InnerText)
                Assert.Equal("", doc.DocumentElement("Field033").InnerText)
            Finally
                For Each d In made
                    Directory.Delete(d, True)
                Next
            End Try
        End Sub

        <Fact>
        Public Sub Form17XmlHoldsTheSavedValues()
            Launch(Main, "ITRRIT_Form17")
            Dim frm = Opened(Of frm_Form17)()
            Field(Of TextBox)(frm, "txtBCIN").Text = "U12345MH2020PTC123456"
            Field(Of DateTimePicker)(frm, "dtpFinYear").Value = New Date(2020, 4, 1)
            Field(Of DateTimePicker)(frm, "dtpFinYear").Checked = True
            Field(Of Button)(frm, "btn_save").PerformClick()
            Pump(2000)
            Dim temp = Path.Combine(Application.StartupPath, "TempDoc")
            Dim before = If(Directory.Exists(temp), Directory.GetFiles(temp, "XBRLFile*.xml").ToList(), New List(Of String))
            Field(Of Button)(frm, "btnsubmit").PerformClick()
            Pump(2000)
            ' The XML goes into TempDoc before the save dialog (closed here) asks where the PDF goes.
            Dim made = Directory.GetFiles(temp, "XBRLFile*.xml").Except(before).ToList()
            Try
                Assert.Single(made)
                Dim doc As New XmlDocument
                doc.Load(made(0))
                Assert.Equal("U12345MH2020PTC123456", doc.DocumentElement.SelectSingleNode("//*[local-name()='BCIN']").InnerText)
                Assert.Equal("2020-04-01", doc.DocumentElement.SelectSingleNode("//*[local-name()='FinYear']").InnerText)
            Finally
                For Each f In made
                    File.Delete(f)
                Next
            End Try
        End Sub

        <Fact>
        Public Sub Form8CompanyDocumentsSaveHasItsBusinessObject()
            Launch(Main, "ITRRIT_Form8")
            Dim frm = Opened(Of frm_Form8)()
            ' The rows are stepped through by hidden bounds (A.j.re), which stop the loop; the button no
            ' longer fails for want of the object it stages the rows on.
            Dim ex = Record.Exception(Sub() Field(Of Button)(frm, "btn_part8_company_docs_save").PerformClick())
            Assert.False(TypeOf ex Is NullReferenceException, If(ex Is Nothing, "", ex.ToString()))
            Assert.NotNull(Field(Of W23ACBLL.Form8_BLL)(frm, "form8_bll"))
        End Sub
    End Class
End Namespace
