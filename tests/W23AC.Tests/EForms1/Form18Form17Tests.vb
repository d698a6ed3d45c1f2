' Four tests, each with its own database folder from the harness, check what the e-forms write to
' disk or hold in memory. Each output is found by listing the folder before and after the action
' and keeping only the new entries. A Finally block then deletes those entries. Form 18's
' generated layout and Form 17's XML in TempDoc are parsed with XmlDocument. The Form 8 test only
' checks that its button does not fail for want of its business object.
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
            Launch(Main, "ITRRIT_Form18")
            Dim frm = Opened(Of frm_Form18)()
            Field(Of DateTimePicker)(frm, "dtp_006").Value = New Date(2020, 5, 1)
            ' The picker is ticked as well as set, and the layout is expected to hold this date as
            ' "2020-05-01".
            Field(Of DateTimePicker)(frm, "dtp_006").Checked = True
            Field(Of TextBox)(frm, "txt_018").Text = "Acme House"
            ' The screen's save routine; its Save button's check (aaqq) passes only on a hidden value.
            frm.GetType().GetMethod("SaveData", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frm, Nothing)
            Pump()
            Assert.Equal(1, Query("SELECT * FROM Form18 WHERE ElementName = '018' AND DataInput = 'Acme House'").Rows.Count)
            ' Tempfolder directories left from earlier runs are listed first, so Except yields
            ' only the one this generate makes.
            Dim before = Directory.GetDirectories(Application.StartupPath, "Tempfolder*").ToList()
            Field(Of RadioButton)(frm, "rad_new").Checked = True
            ' PerformClick skips the placement checks that Press makes.
            Field(Of Button)(frm, "btn_Generate").PerformClick()
            Pump(3000)
            Dim made = Directory.GetDirectories(Application.StartupPath, "Tempfolder*").Except(before).ToList()
            Try
                ' Single fails unless exactly one new folder appeared; the file, though named
                ' .pdf, is read as text and loaded as XML.
                Dim xml = File.ReadAllText(Path.Combine(made.Single(), "Form18INC221PDF.pdf"))
                ' One XML document, which the PDF's form is filled from.
                Dim doc As New XmlDocument
                doc.LoadXml(xml)
                Assert.Equal("Form18", doc.DocumentElement.Name)
                Assert.Equal("2020-05-01", doc.DocumentElement("Field006").InnerText)
                Assert.Equal("Acme House", doc.DocumentElement("Field018").InnerText)
                ' Nothing was typed for this answer, so its element is present but empty.
                Assert.Equal("", doc.DocumentElement("Field033").InnerText)
            Finally
                ' The new folders sit beside the exe, outside the test's own folder, so they are
                ' removed even when an assertion fails.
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
            ' When TempDoc does not exist yet, the baseline is empty and any XBRLFile found
            ' afterwards counts as new.
            Dim before = If(Directory.Exists(temp), Directory.GetFiles(temp, "XBRLFile*.xml").ToList(), New List(Of String))
            Field(Of Button)(frm, "btnsubmit").PerformClick()
            Pump(2000)
            ' The XML goes into TempDoc before the save dialog (closed here) asks where the PDF goes.
            Dim made = Directory.GetFiles(temp, "XBRLFile*.xml").Except(before).ToList()
            Try
                Assert.Single(made)
                Dim doc As New XmlDocument
                doc.Load(made(0))
                ' local-name() matches the element whatever namespace the XML gives it.
                Assert.Equal("U12345MH2020PTC123456", doc.DocumentElement.SelectSingleNode("//*[local-name()='BCIN']").InnerText)
                ' The April 1 picker value comes out as "2020-04-01".
                Assert.Equal("2020-04-01", doc.DocumentElement.SelectSingleNode("//*[local-name()='FinYear']").InnerText)
            Finally
                For Each f In made
                    File.Delete(f)
                Next
            End Try
        End Sub

        <Fact>
        Public Sub Form17XmlHoldsAnAdviserNameWithAnAmpersand()
            Launch(Main, "ITRRIT_Form17")
            Dim frm = Opened(Of frm_Form17)()
            Field(Of TextBox)(frm, "txtBCIN").Text = "U12345MH2020PTC123456"
            ' The ampersand must be written escaped: a bare one would make Load throw, and
            ' InnerText turns the escaped form back into "&".
            Field(Of TextBox)(frm, "txtfinadvisName").Text = "Shah & Co"
            Field(Of Button)(frm, "btn_save").PerformClick()
            Pump(2000)
            Dim temp = Path.Combine(Application.StartupPath, "TempDoc")
            Dim before = If(Directory.Exists(temp), Directory.GetFiles(temp, "XBRLFile*.xml").ToList(), New List(Of String))
            Field(Of Button)(frm, "btnsubmit").PerformClick()
            Pump(2000)
            Dim made = Directory.GetFiles(temp, "XBRLFile*.xml").Except(before).ToList()
            Try
                Dim doc As New XmlDocument
                ' Assert.Single returns the one new file and fails on none or several.
                doc.Load(Assert.Single(made))
                Assert.Equal("Shah & Co", doc.DocumentElement.SelectSingleNode("//*[local-name()='finadvisName']").InnerText)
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
            ' The business object must be in place after the click.
            Assert.NotNull(Field(Of W23ACBLL.Form8_BLL)(frm, "form8_bll"))
        End Sub
    End Class
End Namespace
