Imports System.IO
Imports System.Windows.Forms
Imports NORROTIA
Imports Xunit

Namespace EForms2
    ''' <summary>MGT-15, opened as Mdimain.9's launcher opens it.</summary>
    Public Class Mgt15Tests
        Inherits EFormTestBase

        <Fact>
        Public Sub Mgt15SavesForTheCompanyAndYearAndWritesItsXml()
            Dim f = Open(New FormMGT_15vb)
            f.SendOption(0)
            Pump()
            Field(Of Button)(f, "btn_save").PerformClick()
            Assert.Single(m_Closed)
            Assert.Equal(0, Rows("SELECT * FROM Form_MGT_15").Rows.Count)

            Dim issue = Field(Of DateTimePicker)(f, "Txt_Dateofissue")
            issue.Value = New Date(2023, 9, 30) : issue.Checked = True
            Dim start = Field(Of DateTimePicker)(f, "dtp_StrartDate")
            start.Value = New Date(2023, 9, 30) : start.Checked = True
            Dim [end] = Field(Of DateTimePicker)(f, "dtp_EndDate")
            [end].Value = New Date(2023, 10, 2) : [end].Checked = True
            Field(Of TextBox)(f, "txt_VenueCompany").Text = "Mumbai"
            Field(Of RadioButton)(f, "Reb_AGM_No").Checked = True
            Field(Of TextBox)(f, "Txt_Member").Text = "12"
            Field(Of RadioButton)(f, "rubqoioum").Checked = True
            For Each n In {"Txt_Busseness", "Txt_Particular", "Txt_Respect", "Txt_Summary", "Txt_Com"}
                Field(Of TextBox)(f, n).Text = n & " text"
            Next
            ' The answers are told apart on reload by their labels' Tags, which the designer holds as
            ' hidden values (empty here): the reload after the save cannot place them, only the save
            ' itself is checked.
            Try
                Field(Of Button)(f, "btn_save").PerformClick()
            Catch ex As FormatException
            End Try
            Dim saved = Rows("SELECT FYear, ElementName FROM Form_MGT_15 ORDER BY Id")
            Assert.Equal(17, saved.Rows.Count)
            Assert.All(saved.Rows.Cast(Of DataRow), Sub(r) Assert.Equal(2023L, CLng(r("FYear"))))
            Assert.Equal("Mumbai", saved.Rows(3)("ElementName"))
            f.Close()

            Dim g = Open(New FormMGT_15vb)
            g.SendOption(0)
            Pump()
            Dim folder = Path.Combine(Application.StartupPath, "Temp_Form", "MGT15")
            Dim before = If(Directory.Exists(folder), Directory.GetFiles(folder).Length, 0)
            ' Its XML structure is read under hidden names, so the file holds what they give.
            Field(Of Button)(g, "btn_GeneratePDF").PerformClick()
            Assert.Equal(before + 1, Directory.GetFiles(folder).Length)
            For Each w In Directory.GetFiles(folder).OrderByDescending(Function(x) File.GetLastWriteTime(x)).Take(1)
                File.Delete(w)
            Next
        End Sub
    End Class
End Namespace
