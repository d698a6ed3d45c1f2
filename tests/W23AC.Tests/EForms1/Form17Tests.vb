Imports System.Windows.Forms
Imports NORROTIA
Imports Xunit

Namespace EForms1
    Public Class Form17Tests
        Inherits EFormsHarness

        <Fact>
        Public Sub Form17SaveButtonRunsTheSaveWorker()
            Launch(Main, "ITRRIT_Form17")
            Dim frm = Opened(Of frm_Form17)()
            Field(Of TextBox)(frm, "txtBCIN").Text = "U12345MH2020PTC123456"
            Field(Of DateTimePicker)(frm, "dtpFinYear").Checked = True
            Field(Of Button)(frm, "btn_save").PerformClick()
            Pump(2000)
            Assert.Equal(1, Query("SELECT * FROM tbl_Form17_2").Rows.Count)
            Dim rows = Query("SELECT * FROM tbl_Form17 WHERE DataInput = 'U12345MH2020PTC123456' AND ElementName = 'BCIN'")
            Assert.Equal(1, rows.Rows.Count)
            Dim count = Query("SELECT * FROM tbl_Form17").Rows.Count

            ' A second save updates the rows the first one wrote.
            Field(Of TextBox)(frm, "txtBCIN").Text = "U12345MH2020PTC654321"
            Field(Of Button)(frm, "btn_save").PerformClick()
            Pump(2000)
            Assert.Equal(1, Query("SELECT * FROM tbl_Form17_2").Rows.Count)
            Assert.Equal(count, Query("SELECT * FROM tbl_Form17").Rows.Count)
            Assert.Equal(1, Query("SELECT * FROM tbl_Form17 WHERE DataInput = 'U12345MH2020PTC654321'").Rows.Count)
            frm.Close()

            ' Opened with the saved form's id, as the chooser's update does, the values come back.
            Dim id = CInt(Query("SELECT ID FROM tbl_Form17_2").Rows(0)(0))
            frm = New frm_Form17()
            frm.Sendoption("ADD", id)
            frm.Show()
            m_UnderTest.Add(frm)
            Pump(1500)
            Assert.Equal("U12345MH2020PTC654321", Field(Of TextBox)(frm, "txtBCIN").Text)
            Assert.True(Field(Of DateTimePicker)(frm, "dtpFinYear").Checked)
        End Sub
    End Class
End Namespace
