Imports System.Windows.Forms
Imports NORROTIA
Imports Xunit

Namespace EForms1
    Public Class Form1ATests
        Inherits EFormsHarness

        <Fact>
        Public Sub Form1ASavesForTheCompanyAndASecondSaveUpdates()
            ' The E-Forms menu's INC-1 launcher (M7 CompanyMst) passes its company check and opens a blank form.
            Launch(Main, "CompanyMst")
            Dim frm = Opened(Of frm_Form1A)()
            Assert.NotNull(frm)
            ' Generate XML, the promoter and director lists the save reads, and what the check before Submit's save reads are reachable.
            For Each name In {"btnGenerateXML", "dgPrommember", "dgDirMaster", "btnDirectors", "rb_State_Proposed", "lstv_Statn_Promotr_registred"}
                AssertPlaced(Field(Of Control)(frm, name))
            Next
            Dim save = Field(Of CheckBox)(frm, "chk_Save_Form1A")
            Press(save)
            Assert.Equal(1, Query("SELECT * FROM tblForm1A").Rows.Count)
            AssertPlaced(Field(Of TextBox)(frm, "txtField17A")).Text = "Acme Private Limited"
            AssertPlaced(Field(Of TextBox)(frm, "txtField33")).Text = "Mumbai"
            AssertPlaced(Field(Of ComboBox)(frm, "cmbField06")).Text = "Listed"
            Press(Field(Of RadioButton)(frm, "rdoField02No"))
            Press(save)
            Dim head = Query("SELECT * FROM tblForm1A")
            Assert.Equal(1, head.Rows.Count)
            Assert.Equal("Acme Private Limited", head.Rows(0)("DataInput1"))
            Assert.Equal(CDbl(Year), CDbl(head.Rows(0)("FlagN1")))
            ' Every field staged is a detail row of the filing, in the save's order.
            Dim rows = Query("SELECT * FROM Form1A ORDER BY ID").Rows
            Assert.True(rows.Count > 50)
            Assert.Equal("0", rows(1)("DataInput").ToString)
            Assert.Contains(rows.Cast(Of DataRow), Function(r) r("DataInput").ToString = "Mumbai")
            Assert.Contains(rows.Cast(Of DataRow), Function(r) r("DataInput").ToString = "Listed")
            ' The next press saves again and updates the same rows.
            Press(save)
            Assert.Equal(1, Query("SELECT * FROM tblForm1A").Rows.Count)
            Assert.Equal(rows.Count, Query("SELECT * FROM Form1A").Rows.Count)
            ' Generate XML writes the filing's XML beside the exe and fills the INC-1 template with it, saved where the user says.
            Dim exe As String = Application.StartupPath, pdf As String = IO.Path.Combine(m_Folder, "Form1A.pdf")
            If IO.Directory.Exists(IO.Path.Combine(exe, "XBRLOutput")) Then IO.Directory.Delete(IO.Path.Combine(exe, "XBRLOutput"), True)
            IO.Directory.CreateDirectory(IO.Path.Combine(exe, "XBRLOutput"))
            IO.Directory.CreateDirectory(IO.Path.Combine(exe, "AttachmentPDFForm"))
            IO.File.Copy(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "AttachmentPDFForm", "Ahframe1.pdf"), IO.Path.Combine(exe, "AttachmentPDFForm", "Ahframe1.pdf"), True)
            SaveAs = pdf
            Press(Field(Of Button)(frm, "btnGenerateXML"))
            Pump(2000)
            Dim xml = IO.File.ReadAllText(IO.Directory.GetFiles(IO.Path.Combine(exe, "XBRLOutput")).Single())
            IO.Directory.Delete(IO.Path.Combine(exe, "XBRLOutput"), True)
            Dim reader As New iTextSharp.text.pdf.PdfReader(pdf)
            Dim data = reader.AcroFields.Xfa.DatasetsNode.InnerXml
            reader.Close()
            For Each value In {"<Field17>Acme Private Limited</Field17>", "<Field33>Mumbai</Field33>", "<Field06>Listed</Field06>"}
                Assert.Contains(value, xml)
                Assert.Contains(value, data)
            Next
            ' Submit with "state proposed" ticked and no promoter: the check turns to the list's page and says so.
            Press(Field(Of RadioButton)(frm, "rb_State_Proposed"))
            Messages.Clear()
            Press(Field(Of Button)(frm, "btn_Submit_XBRL"))
            Assert.Single(Messages)
            Assert.True(Field(Of TabControl)(frm, "tabctrl_Appointment").SelectedTab.Contains(Field(Of Control)(frm, "lstv_Statn_Promotr_registred")))
        End Sub

        <Fact>
        Public Sub Form1ASavesTheMemorandumChargeStatusAsItself()
            ' The "Memorandum of satisfaction only" charge status is saved under its own text, not as "Partially satisfied".
            Launch(Main, "CompanyMst")
            Dim frm = Opened(Of frm_Form1A)()
            Press(Field(Of RadioButton)(frm, "drpChargeInMCA_Memorandumofsatisfactiononly"))
            Press(Field(Of CheckBox)(frm, "chk_Save_Form1A"))
            Dim rows = Query("SELECT * FROM Form1A").Rows.Cast(Of DataRow)()
            Assert.Contains(rows, Function(r) r("DataInput").ToString = "Memorandum of satisfaction only")
            Assert.DoesNotContain(rows, Function(r) r("DataInput").ToString = "Partially satisfied")
        End Sub
    End Class
End Namespace
