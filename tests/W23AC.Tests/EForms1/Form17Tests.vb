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
            Field(Of Button)(frm, "btn_save").PerformClick()
            Pump(2000)
            Assert.Equal(1, Query("SELECT * FROM tbl_Form17_2").Rows.Count)
            Dim rows = Query("SELECT * FROM tbl_Form17 WHERE DataInput = 'U12345MH2020PTC123456'")
            Assert.Equal(1, rows.Rows.Count)
        End Sub
    End Class
End Namespace
