Imports System.Windows.Forms
Imports NORROTIA
Imports Xunit

Namespace EForms1
    Public Class Form1ATests
        Inherits EFormsHarness

        <Fact>
        Public Sub Form1ASavesForTheCompanyAndASecondSaveUpdates()
            ' A blank INC-1, as the launcher opens it when none is saved (U3 Company_Master_Click).
            Dim frm As New frm_Form1A
            m_UnderTest.Add(frm)
            frm.Sendoption("", True)
            frm.MdiParent = Main
            frm.Show()
            Pump()
            Field(Of TextBox)(frm, "txtField17A").Text = "Acme Private Limited"
            Field(Of TextBox)(frm, "txtField33").Text = "Mumbai"
            ' The form's own save (chk_Save_Form1A runs it; the submit button first runs the check).
            Field(Of RadioButton)(frm, "chk_Save_Form1A").Checked = True
            Pump()
            Dim head = Query("SELECT * FROM tblForm1A")
            Assert.Equal(1, head.Rows.Count)
            Assert.Equal("Acme Private Limited", head.Rows(0)("DataInput1"))
            Assert.Equal(CDbl(Year), CDbl(head.Rows(0)("FlagN1")))
            ' Every field staged is a detail row of the filing, not only the first.
            Dim rows = Query("SELECT * FROM Form1A").Rows
            Assert.True(rows.Count > 50)
            Assert.Contains(rows.Cast(Of DataRow), Function(r) r("DataInput").ToString = "Mumbai")
            Field(Of RadioButton)(frm, "chk_Save_Form1A").Checked = False
            Pump()
            Assert.Equal(1, Query("SELECT * FROM tblForm1A").Rows.Count)
            Assert.Equal(rows.Count, Query("SELECT * FROM Form1A").Rows.Count)
        End Sub
    End Class
End Namespace
