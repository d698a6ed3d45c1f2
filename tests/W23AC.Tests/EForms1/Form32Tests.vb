Imports System.Windows.Forms
Imports NORROTIA
Imports Xunit

Namespace EForms1
    Public Class Form32Tests
        Inherits EFormsHarness

        <Fact>
        Public Sub Form32SaveRunsItsChecksFirst()
            Launch(Main, "Form32_CheckORadd")
            Dim frm = Opened(Of frm_Form32)()
            ' Save with no director ticked: the form's check answers, once, and nothing is written.
            Messages.Clear()
            Field(Of Button)(frm, "btn_save").PerformClick()
            Pump()
            Assert.Single(Messages)
            Assert.Equal(0, Query("SELECT * FROM Form32").Rows.Count)
        End Sub

        <Fact>
        Public Sub DIR12ChecklistOpensTheTickedDocumentFromItsTemplate()
            Dim chk As New Frm_chklistdir
            m_UnderTest.Add(chk)
            chk.Show()
            Messages.Clear()
            Field(Of CheckBox)(chk, "chk_1").Checked = True
            Field(Of Button)(chk, "btn_print").PerformClick()
            Pump()
            Assert.DoesNotContain(Messages, Function(m) m.Contains("Template Folder"))
            Assert.NotNull(Opened(Of frm_Affdavit)())
        End Sub
    End Class
End Namespace
