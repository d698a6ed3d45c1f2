Imports System.Windows.Forms
Imports NORROTIA
Imports Xunit

Namespace EForms2
    ''' <summary>The MGT-7 data screens, opened as Mdimain.9's launchers open them.</summary>
    Public Class Mgt7DataTests
        Inherits EFormTestBase

        Private Function OpenDebentures() As DebenturesTransfer
            Dim f As New DebenturesTransfer
            f.Sendoption()
            Open(f)
            Field(Of RadioButton)(f, "rb_dettailsbeingNO").Checked = True
            Field(Of RadioButton)(f, "rb_SeparateYES").Checked = True
            Field(Of RadioButton)(f, "rb_SeparateNO").Checked = True
            Return f
        End Function

        <Fact>
        Public Sub DebenturesTransferSavesADatedRowForTheYearAndShowsItAgain()
            Dim f = OpenDebentures()
            Dim sheet = Member(Of Object)(f, "AxSpreadsheet1").ActiveSheet
            ' A date after the year chosen (April 2023 to March 2024) is refused.
            sheet.Range("B26").Value = "2024-04-01"
            Field(Of Button)(f, "btn_save").PerformClick()
            Pump()
            Assert.Contains(m_Closed, Function(m) m.Contains("Greater than End Balance Sheet Date"))
            sheet.Range("B26").Value = "2024-03-31"
            sheet.Range("D26").Value = "11002001"
            sheet.Range("J26").Value = "10"
            sheet.Range("L26").Value = "Ram"
            Field(Of Button)(f, "btn_save").PerformClick()
            Pump()
            Assert.Contains(m_Closed, Function(m) m.Contains("saved succesfully"))
            Dim saved = Rows("SELECT FlagN1, Regdate FROM tbl_FormMGT7_Debenture")
            Assert.Equal(1, saved.Rows.Count)
            Assert.Equal(2023L, CLng(saved.Rows(0)("FlagN1")))
            Assert.Equal(20240331L, CLng(saved.Rows(0)("Regdate")))
            f.Close()

            ' Reopened, the saved answers choose the sheet again and it shows the saved row.
            Dim g As New DebenturesTransfer
            g.Sendoption()
            Open(g)
            Assert.True(Field(Of RadioButton)(g, "rb_dettailsbeingNO").Checked)
            Assert.True(Field(Of RadioButton)(g, "rb_SeparateNO").Checked)
            Dim again = Member(Of Object)(g, "AxSpreadsheet1").ActiveSheet
            Assert.Equal("11002001", CStr(again.Range("D25").Value))
            Assert.Equal("Ram", CStr(again.Range("L25").Value))
        End Sub
        <Fact>
        Public Sub AdditionalDetailsListsTheSavedDirectorsAndAcceptsOneChosen()
            Rows("INSERT INTO DirectorMast (DIN, FName, LName) VALUES ('01234567', 'Ravi', 'Kumar')")
            Dim f As New Additionaldetails
            f.Sendoption()
            Open(f)
            Pump(1500)
            Dim grid = Field(Of DataGridView)(f, "gdv_additionaldetails")
            Dim names = DirectCast(grid.Columns(0), DataGridViewComboBoxColumn).Items
            Assert.Contains("Ravi Kumar (01234567)", names.Cast(Of Object).Select(Function(o) CStr(o)))
            Assert.Equal("Ravi Kumar", CStr(Field(Of DataGridView)(f, "grdKmpdetails").Rows(0).Cells(1).Value))
            grid.Rows(grid.Rows.Add()).Cells(0).Value = "Ravi Kumar (01234567)"
            Field(Of Button)(f, "btnSave").PerformClick()
            Pump()
            Assert.DoesNotContain(m_Closed, Function(m) m.Contains("Please select director name."))
        End Sub
        <Fact>
        Public Sub ShareCapitalSavesItsFiguresForTheYearAndShowsThemAgain()
            Dim f As New Frm_Share_Capital
            f.Sendopetion()
            Open(f)
            Member(Of TextBox)(f, "txtNoofAuthorised_D1").Text = "1000"
            Member(Of Button)(f, "BtnSave").PerformClick()
            Pump()
            Dim saved = Rows("SELECT Fyear, DataInput FROM frmMGT7 WHERE TagId = 'NoOfAuthorisedShares'")
            Assert.Equal("1000", CStr(saved.Rows(0)("DataInput")))
            Assert.Equal(2023L, CLng(saved.Rows(0)("Fyear")))
            ' Saved again, the figures update their rows; reopened, they are shown.
            Member(Of Button)(f, "BtnSave").PerformClick()
            Pump()
            Assert.Equal(1, Rows("SELECT * FROM frmMGT7 WHERE TagId = 'NoOfAuthorisedShares'").Rows.Count)
            f.Close()
            Dim g As New Frm_Share_Capital
            g.Sendopetion()
            Open(g)
            Assert.Equal("1000", Member(Of TextBox)(g, "txtNoofAuthorised_D1").Text)
        End Sub
    End Class
End Namespace
