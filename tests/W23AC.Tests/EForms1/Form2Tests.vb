Imports System.Windows.Forms
Imports NORROTIA
Imports Xunit

Namespace EForms1
    Public Class Form2Tests
        Inherits EFormsHarness

        <Fact>
        Public Sub Form2ChecksBeforeSavingAndAnAmountWithoutARateIsCleared()
            ' A new Form 2, as the launcher opens it when the year has none (M9 Form2ToolStripMenuItem).
            Dim frm As New frm_Form2
            m_UnderTest.Add(frm)
            frm.Sendoption("Form2", 0)
            frm.MdiParent = Main
            frm.Show()
            Pump()
            ' With no rate the amount is cleared once (it used to set itself over and over).
            Field(Of TextBox)(frm, "TextBox_Amount_5_6").Text = "40"
            Assert.Equal("", Field(Of TextBox)(frm, "TextBox_Amount_5_6").Text)
            ' Save on an empty screen: the form's checks stop it with their message.
            Messages.Clear()
            Field(Of Button)(frm, "btnSave").PerformClick()
            Pump()
            Assert.NotEmpty(Messages)
            Assert.Equal(0, Query("SELECT * FROM Form2_tbl2").Rows.Count)
        End Sub
    End Class
End Namespace
