Imports System.Windows.Forms
Imports NORROTIA
Imports Xunit

Namespace CompanyPeople
    ''' <summary>The people jobs (JOBS.md B), each through its screen as its launcher opens it.</summary>
    Public Class PeopleTests
        Inherits CompanyPeopleBase

        <Fact>
        Public Sub DirectorSavedAtTheDirectorMasterIsStoredAndListed()
            Dim frm As New Frm_DirectorMas
            frm.Sendoption()
            Open(frm)
            Field(Of Control)(frm, "wct_Din").Text = "01234567"
            Field(Of Control)(frm, "txt_DFirstName").Text = "Ravi"
            Field(Of Control)(frm, "txt_DeclarationLstName").Text = "Sharma"
            Field(Of Control)(frm, "txt_Pan").Text = "ABCDE1234F"
            Field(Of Button)(frm, "Btngenerate").PerformClick()
            Dim row = Query("select DIN, FName, LName, PAN from DirectorMast").Rows.Cast(Of DataRow)().Single()
            Assert.Equal({"01234567", "Ravi", "Sharma", "ABCDE1234F"}, row.ItemArray.Select(Function(v) CStr(v)))
            Assert.Equal("Ravi", Member(Of ListView)(frm, "lvwDetails").Items(0).SubItems(3).Text)
        End Sub

        <Fact>
        Public Sub DirectorListOpensWithTheCompanysCin()
            Query("update tblCompanyMaster set CompanyCIN = 'U12345MH2020PTC123456'")
            Dim main As New MdiMain
            UnderTest.Add(main)
            Invoke(main, "DirectorSpecificToolStripMenuItem_Click", Nothing, EventArgs.Empty)
            Dim list = main.MdiChildren.OfType(Of FrmDirectorList)().Single()
            UnderTest.Add(list)
            Assert.Equal("U12345MH2020PTC123456", Field(Of Control)(list, "txt_CIN").Text)
        End Sub

        <Fact>
        Public Sub DirectorDetailsOpenAsTheLauncherOpensThem()
            Dim frm As New frmdtsdirector
            frm.sendoption()
            Open(frm)
            Assert.True(frm.Visible)
        End Sub
    End Class
End Namespace
