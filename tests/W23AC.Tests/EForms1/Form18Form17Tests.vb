Imports System.IO
Imports System.Windows.Forms
Imports System.Xml
Imports NORROTIA
Imports Xunit

Namespace EForms1
    Public Class Form18Form17Tests
        Inherits EFormsHarness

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
