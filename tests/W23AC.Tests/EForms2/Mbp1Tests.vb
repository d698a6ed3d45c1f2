Imports System.Windows.Forms
Imports NORROTIA
Imports Xunit

Namespace EForms2
    ''' <summary>MBP-1, opened as MdiMain.7's launcher opens a new notice and, once saved, its chooser.</summary>
    Public Class Mbp1Tests
        Inherits EFormTestBase

        <Fact>
        Public Sub Mbp1SavesTheChosenDirectorsNoticeForTheYearAndShowsItAgainThroughTheChooser()
            Using con As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & IO.Path.Combine(m_Folder, "DataBase", "CompositionLayer.mdb"))
                con.Open()
                Using cmd As New Mono.Data.Sqlite.SqliteCommand("INSERT INTO DirectorMast (DIN, FName, LName) VALUES ('01234567', 'Asha', 'Rao'), ('07654321', 'Vikram', 'Sen')", con)
                    cmd.ExecuteNonQuery()
                End Using
            End Using
            Dim main As New MdiMain
            m_UnderTest.Add(main)
            gg_MdiMain = main
            main.Show()
            Dim launch As Action = Sub() GetType(MdiMain).GetMethod("ITRRIT_Form1", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(main, Nothing)
            launch()
            Pump()
            Dim f = main.MdiChildren.OfType(Of frm_FormMBP1)().Single()
            m_UnderTest.Add(f)
            Dim director = Member(Of WebControl.WebCombo)(f, "cmb_NameOfDir")
            Assert.Equal(2, director.Items.Count)
            director.SelectedIndex = director.FindStringExact("Vikram Sen ")
            ' A date typed day first, as the screen's users write it.
            Member(Of DataGridView)(f, "grd_NoticeDetails").Rows.Add("Beta Private Limited", "U12345MH2010PTC012345", "Director", "15/06/2014", Nothing, "")
            Member(Of TextBox)(f, "txt_Place").Text = "Mumbai"
            Member(Of DateTimePicker)(f, "dtp_Date").Checked = True
            Member(Of Button)(f, "btn_save").PerformClick()
            Pump()
            Assert.Contains(m_Closed, Function(m) m.Contains("Record saved successfully."))
            Assert.Equal("20140615", Rows("SELECT DateIntrstChanged FROM tbl_FormMBP1").Rows(0)(0))
            Assert.Equal(2023L, Rows("SELECT FYear FROM tbl_FormMBP1").Rows(0)(0))
            f.Close()

            launch()
            Pump()
            Dim chooser = Application.OpenForms.OfType(Of frm_FormMBP1_NewOrUpdate)().Single()
            m_UnderTest.Add(chooser)
            Dim list = Member(Of ListView)(chooser, "lvw_FormMBP1_2_Data")
            Assert.Equal("Vikram - Sen - ", list.Items(0).Text)
            Assert.Equal("Mumbai", list.Items(0).SubItems(1).Text)
            list.Items(0).Selected = True
            Member(Of Button)(chooser, "btn_update").PerformClick()
            Pump()
            Dim g = main.MdiChildren.OfType(Of frm_FormMBP1)().Single(Function(x) x IsNot f)
            m_UnderTest.Add(g)
            Assert.Equal("Mumbai", Member(Of TextBox)(g, "txt_Place").Text)
            Assert.Equal("Vikram Sen ", Member(Of WebControl.WebCombo)(g, "cmb_NameOfDir").Text)
            Dim grid = Member(Of DataGridView)(g, "grd_NoticeDetails")
            Assert.Equal("Beta Private Limited", CStr(grid.Rows(0).Cells(0).Value))
            Assert.Equal("U12345MH2010PTC012345", CStr(grid.Rows(0).Cells(1).Value))
            gg_MdiMain = Nothing
        End Sub
    End Class
End Namespace
