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
        Public Sub DebenturesTransferSavesAnUndatedRowForTheYearAndShowsItAgain()
            Dim f = OpenDebentures()
            Dim sheet = Member(Of Object)(f, "AxSpreadsheet1").ActiveSheet
            sheet.Range("D26").Value = "11002001"
            sheet.Range("J26").Value = "10"
            sheet.Range("L26").Value = "Ram"
            Field(Of Button)(f, "btn_save").PerformClick()
            Pump()
            Assert.Contains(m_Closed, Function(m) m.Contains("saved succesfully"))
            Dim saved = Rows("SELECT FlagN1, Numofshare FROM tbl_FormMGT7_Debenture")
            Assert.Equal(1, saved.Rows.Count)
            Assert.Equal(2023L, CLng(saved.Rows(0)("FlagN1")))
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
    End Class
End Namespace
