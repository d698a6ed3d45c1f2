Imports System.Windows.Forms
Imports NORROTIA
Imports Xunit

Namespace EForms2
    ''' <summary>MBP-1, opened as MdiMain.7's launcher opens a new notice and frm_FormMBP1_NewOrUpdate a saved one.</summary>
    Public Class Mbp1Tests
        Inherits EFormTestBase

        <Fact>
        Public Sub Mbp1ListsTheSingleDirectorSavesForTheYearAndShowsTheNoticeAgain()
            Using con As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & IO.Path.Combine(m_Folder, "DataBase", "CompositionLayer.mdb"))
                con.Open()
                Using cmd As New Mono.Data.Sqlite.SqliteCommand("INSERT INTO DirectorMast (DIN, FName, LName) VALUES ('01234567', 'Asha', 'Rao')", con)
                    cmd.ExecuteNonQuery()
                End Using
            End Using
            Assert.False(New W23ACBLL.FormMBP1_BLL().CheckRecordExist(2023, 1))

            Dim f As New frm_FormMBP1
            f.Sendoption("ITR_FORM1A", 0)
            Open(f)
            Dim director = Member(Of WebControl.WebCombo)(f, "cmb_NameOfDir")
            Assert.Equal(1, director.Items.Count)
            Assert.Equal(0, director.SelectedIndex)
            Member(Of DataGridView)(f, "grd_NoticeDetails").Rows.Add("Beta Private Limited", "U12345MH2010PTC012345", "Director", "01-Apr-2023", Nothing, "")
            Member(Of TextBox)(f, "txt_Place").Text = "Mumbai"
            Member(Of DateTimePicker)(f, "dtp_Date").Checked = True
            Member(Of Button)(f, "btn_save").PerformClick()
            Pump()
            Assert.Contains(m_Closed, Function(m) m.Contains("Record saved successfully."))
            Assert.True(New W23ACBLL.FormMBP1_BLL().CheckRecordExist(2023, 1))
            Dim notice = Rows("SELECT ID FROM tbl_FormMbp1_2")
            Assert.Equal(1, notice.Rows.Count)
            f.Close()

            Dim g As New frm_FormMBP1
            g.Sendoption("ID", CInt(notice.Rows(0)("ID")))
            Open(g)
            Assert.Equal("Mumbai", Member(Of TextBox)(g, "txt_Place").Text)
            Dim grid = Member(Of DataGridView)(g, "grd_NoticeDetails")
            Assert.Equal("Beta Private Limited", CStr(grid.Rows(0).Cells(0).Value))
            Assert.Equal("U12345MH2010PTC012345", CStr(grid.Rows(0).Cells(1).Value))
        End Sub
    End Class
End Namespace
