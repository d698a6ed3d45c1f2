' One test drives Form 17 from first save to filed PDF, all through the harness in a fresh
' database folder. Controls are found by name through Field and typed into, or clicked with Press.
' Query then reads back the summary table tbl_Form17_2 and the detail table tbl_Form17 after each
' save. Reopening goes through the frm_NewOrUpdate chooser, and SaveAs answers the save dialog
' that submit raises.
Imports System.Windows.Forms
Imports NORROTIA
Imports Xunit

Namespace EForms1
    Public Class Form17Tests
        Inherits EFormsHarness

        <Fact>
        Public Sub Form17SaveButtonRunsTheSaveWorker()
            ' With nothing saved yet the launcher opens frm_Form17 itself. Opened adds it to
            ' m_UnderTest, so the dialog-closing timer leaves it open.
            Launch(Main, "ITRRIT_Form17")
            Dim frm = Opened(Of frm_Form17)()
            ' AssertPlaced fails unless the box is visible, sized, inside every parent and under
            ' no earlier sibling, then returns it to be typed into.
            AssertPlaced(Field(Of TextBox)(frm, "txtBCIN")).Text = "U12345MH2020PTC123456"
            AssertPlaced(Field(Of DateTimePicker)(frm, "dtpaudfilatlrn")).Value = New Date(2020, 6, 30)
            Press(Field(Of RadioButton)(frm, "rchoicenfra"))
            For Each name In {"txtspacein", "txtFY", "txtfinadvisName", "txtFinadvisEmail"}
                ' Each box gets "Typed " and its name's length: txtspacein gives "Typed 10", txtFY
                ' "Typed 5".
                AssertPlaced(Field(Of TextBox)(frm, name)).Text = "Typed " & name.Length
            Next
            Press(Field(Of Button)(frm, "btn_save"))
            Pump(2000)
            Assert.Equal(1, Query("SELECT * FROM tbl_Form17_2").Rows.Count)
            Dim rows = Query("SELECT * FROM tbl_Form17 WHERE DataInput = 'U12345MH2020PTC123456' AND ElementName = 'BCIN'")
            Assert.Equal(1, rows.Rows.Count)
            ' The detail-row total after the first save; the later saves must leave it unchanged.
            Dim count = Query("SELECT * FROM tbl_Form17").Rows.Count

            ' A second save updates the rows the first one wrote.
            Field(Of TextBox)(frm, "txtBCIN").Text = "U12345MH2020PTC654321"
            Press(Field(Of Button)(frm, "btn_save"))
            Pump(2000)
            Assert.Equal(1, Query("SELECT * FROM tbl_Form17_2").Rows.Count)
            Assert.Equal(count, Query("SELECT * FROM tbl_Form17").Rows.Count)
            Assert.Equal(1, Query("SELECT * FROM tbl_Form17 WHERE DataInput = 'U12345MH2020PTC654321'").Rows.Count)
            frm.Close()

            ' Run again from the launcher, the chooser lists the form saved for the company and year;
            ' its update opens that form with the saved values, and a save there updates it.
            Launch(Main, "ITRRIT_Form17")
            Dim chooser = Opened(Of frm_NewOrUpdate)()
            Pump(1000)
            Dim list = Field(Of ListView)(chooser, "lvw_Form17_2_Data")
            Assert.Equal(1, list.Items.Count)
            ' btn_update acts on the selected item, so the only entry is selected first.
            list.Items(0).Selected = True
            Press(Field(Of Button)(chooser, "btn_update"))
            Pump(1500)
            frm = Opened(Of frm_Form17)()
            Assert.Equal("U12345MH2020PTC654321", Field(Of TextBox)(frm, "txtBCIN").Text)
            ' Only the date part is compared, so a time of day on the reloaded picker does not
            ' matter.
            Assert.Equal(New Date(2020, 6, 30), Field(Of DateTimePicker)(frm, "dtpaudfilatlrn").Value.Date)
            Assert.True(Field(Of RadioButton)(frm, "rchoicenfra").Checked)
            For Each name In {"txtspacein", "txtFY", "txtfinadvisName", "txtFinadvisEmail"}
                Assert.Equal("Typed " & name.Length, Field(Of TextBox)(frm, name).Text)
            Next
            Field(Of TextBox)(frm, "txtBCIN").Text = "U12345MH2020PTC111111"
            Press(Field(Of Button)(frm, "btn_save"))
            Pump(2000)
            Assert.Equal(1, Query("SELECT * FROM tbl_Form17_2").Rows.Count)
            Assert.Equal(count, Query("SELECT * FROM tbl_Form17").Rows.Count)
            Assert.Equal(1, Query("SELECT * FROM tbl_Form17 WHERE DataInput = 'U12345MH2020PTC111111'").Rows.Count)

            ' Submit fills the template (beside the exe) with the saved values and saves it where the user says.
            Dim template = IO.Path.Combine(Application.StartupPath, "Template", "Form17CHG4.pdf"), xbrl = IO.Path.Combine(m_Folder, "Form17.xbrl")
            ' Submit reads the template beside the exe, so it is copied there from the test
            ' output; True overwrites a copy left by an earlier run.
            IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(template))
            IO.File.Copy(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Template", "Form17CHG4.pdf"), template, True)
            ' The harness timer types this path into the next modal common dialog, then clears
            ' SaveAs.
            SaveAs = xbrl
            Press(Field(Of Button)(frm, "btnsubmit"))
            Pump(2000)
            ' The output is read as a PDF whose XFA datasets hold the values: the third BCIN, and
            ' "Typed 10" from txtspacein.
            Dim reader As New iTextSharp.text.pdf.PdfReader(xbrl)
            Dim data = reader.AcroFields.Xfa.DatasetsNode.InnerXml
            reader.Close()
            Assert.Contains(">U12345MH2020PTC111111<", data)
            Assert.Contains(">Typed 10<", data)
            frm.Close()

            ' The main window's other launcher (U2) finds it too.
            Launch(Field(Of Object)(Main, "MainWindoProgress"), "Form17_Menu_Click")
            chooser = Opened(Of frm_NewOrUpdate)()
            Pump(1000)
            Assert.Equal(1, Field(Of ListView)(chooser, "lvw_Form17_2_Data").Items.Count)
        End Sub
    End Class
End Namespace
