Imports System.Windows.Forms
Imports NORROTIA
Imports Xunit

Namespace EForms1
    Public Class GNL3Tests
        Inherits EFormsHarness

        <Fact>
        Public Sub GNL3SaveStopsAtItsCheck()
            Launch(Main, "ITRRIT_GNL3")
            Dim frm = Opened(Of frm_FormGNL3)()
            Field(Of TextBox)(frm, "txt_ResoNo").Text = "R-1"
            ' Its check (Save) starts and ends on hidden values, and its KMP list is hidden too: it answers
            ' once and nothing is written.
            Messages.Clear()
            Field(Of Button)(frm, "btn_save").PerformClick()
            Pump()
            Assert.Single(Messages)
            Assert.Equal(0, Query("SELECT * FROM GNL3").Rows.Count)
        End Sub
    End Class
End Namespace
