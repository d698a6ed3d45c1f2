Imports System.Windows.Forms
Imports NORROTIA
Imports Xunit

Namespace CompanyPeople
    ''' <summary>The company jobs (JOBS.md A), each through its screen as its launcher opens it.</summary>
    Public Class CompanyTests
        Inherits CompanyPeopleBase

        <Fact>
        Public Sub CompanyCreatedAtTheCompanyMasterIsSavedConfirmedAndClosesTheScreen()
            Dim frm As New Frm_CompanyMas
            frm.SendOption(0, False)
            Open(frm)
            Field(Of Control)(frm, "NewCompanyControl1_companyname").Text = "Beta Private Limited"
            Field(Of Control)(frm, "NewCompanyControl1_DisplayName").Text = "Beta"
            Field(Of Control)(frm, "WebText_Username").Text = "user"
            Field(Of Control)(frm, "WebText_Password").Text = "pw"
            Field(Of Button)(frm, "Button_Save").PerformClick()
            Application.DoEvents()
            Assert.Equal(2, Query("select * from comaster").Rows.Count)
            Assert.Contains(Shown, Function(s) s.Contains("Company saved"))
            Assert.False(frm.Visible)
        End Sub
    End Class
End Namespace
