Imports System.Windows.Forms
Imports NORROTIA
Imports Xunit

Namespace EForms1
    Public Class GNL2Tests
        Inherits EFormsHarness

        <Fact>
        Public Sub GNL2SavesReopensThroughTheChooserAndUpdates()
            Launch(Main, "ITRRIT_GN1")
            Dim frm = Opened(Of frm_FormGNL2)()
            Field(Of TextBox)(frm, "tbxCodfisc").Text = "AAACA1234B"
            Field(Of TextBox)(frm, "tbxNomeRap").Text = "Annual return"
            ' The signature is typed a key at a time and shows in capitals, in the order typed.
            Dim signature = Field(Of TextBox)(frm, "txt_signature")
            For Each key In "rao"
                signature.SelectedText = key
            Next
            Assert.Equal("RAO", signature.Text)
            ' The filing's date, which the chooser lists it by (saved as yyyyMMdd).
            Dim dated = Field(Of DateTimePicker)(frm, "RadioButton2")
            dated.Value = New Date(2020, 6, 30)
            dated.Checked = True
            Field(Of Button)(frm, "__n67586e98fad27da0b9968bc0").PerformClick()
            Pump()
            Dim head = Query("SELECT * FROM Tbl_FormGNL2_2")
            Assert.Equal(1, head.Rows.Count)
            Assert.Equal(CLng(Year), CLng(head.Rows(0)("A6")))
            Assert.Equal("ITR_GNL2", head.Rows(0)("A7"))
            Assert.Equal(12, Query("SELECT * FROM Tbl_FormGNL2").Rows.Count)
            Field(Of TextBox)(frm, "tbxNomeRap").Text = "Annual return 2"
            Field(Of Button)(frm, "__n67586e98fad27da0b9968bc0").PerformClick()
            Pump()
            Assert.Equal(1, Query("SELECT * FROM Tbl_FormGNL2_2").Rows.Count)
            Assert.Equal(12, Query("SELECT * FROM Tbl_FormGNL2").Rows.Count)
            ' Its XML is written into the program's XML folder.
            Dim xml = IO.Path.Combine(Application.StartupPath, "XML", Date.Now.ToString("yyyyMMdd") & "_8833.xml")
            IO.File.Delete(xml)
            Field(Of Button)(frm, "btn_xbrl").PerformClick()
            Pump()
            Assert.True(IO.File.Exists(xml))
            IO.File.Delete(xml)
            frm.Close()

            ' Reopened: the chooser lists the record, and choosing it shows what was saved.
            Launch(Main, "ITRRIT_GN1")
            Dim chooser = Opened(Of frm_FormGNL2_NewOrUpdate)()
            Pump(1000)
            Dim list = Field(Of ListView)(chooser, "lvw_FormGNL2_2_Data")
            Assert.Equal(1, list.Items.Count)
            Assert.Equal("30/06/2020", list.Items(0).SubItems(1).Text)
            list.Items(0).Selected = True
            Field(Of Button)(chooser, "btn_update").PerformClick()
            Pump(1500)
            Dim again = Opened(Of frm_FormGNL2)()
            Assert.NotSame(frm, again)
            Assert.Equal("AAACA1234B", Field(Of TextBox)(again, "tbxCodfisc").Text)
            Assert.Equal("Annual return 2", Field(Of TextBox)(again, "tbxNomeRap").Text)

            ' The E-forms panel's GNL-2 launcher (U3 Form28) checks the same year and form type.
            chooser = Nothing
            Launch(Field(Of Object)(Main, "MainWindoProgress"), "Form28")
            chooser = Opened(Of frm_FormGNL2_NewOrUpdate)()
            Assert.NotNull(chooser)
        End Sub
    End Class
End Namespace
