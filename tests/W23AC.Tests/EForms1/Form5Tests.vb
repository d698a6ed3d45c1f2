Imports System.Windows.Forms
Imports NORROTIA
Imports Xunit

Namespace EForms1
    Public Class Form5Tests
        Inherits EFormsHarness

        <Fact>
        Public Sub Form5SaveRunsItsChecksFirst()
            Launch(Main, "ITRRIT_Form5")
            Dim frm = Opened(Of frm_Form5)()
            ' Save on an empty screen: the form's first check answers and nothing is written.
            Messages.Clear()
            Field(Of Button)(frm, "btn_save").PerformClick()
            Pump()
            Assert.Single(Messages)
            Assert.Equal(4, Field(Of TabControl)(frm, "TabControl1").SelectedIndex)
        End Sub
    End Class
End Namespace
