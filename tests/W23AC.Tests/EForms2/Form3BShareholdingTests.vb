Imports System.Windows.Forms
Imports NORROTIA
Imports Xunit

Namespace EForms2
    ''' <summary>The MGT-7 shareholding pattern (Mdimain.9's launcher) and Form 3B (MdiMain.7's).</summary>
    Public Class Form3BShareholdingTests
        Inherits EFormTestBase

        Private Function OpenShareholding() As Frm_ShareHolding
            Dim f As New Frm_ShareHolding
            f.SendOption()
            Return Open(f)
        End Function

        <Fact>
        Public Sub ShareholdingPatternSavesForTheYearUpdatesOnANewSaveAndShowsAgain()
            Dim f = OpenShareholding()
            Member(Of TextBox)(f, "ShareB1Row01Txt").Text = "1200"
            Member(Of Button)(f, "btn_save").PerformClick()
            Pump()
            Const key As String = "SELECT DataInput FROM frmMGT7 WHERE Fyear = 2023 AND TagId = 'TitleB01TxtTotalSharesB1Txt'"
            Assert.Equal("1200", CStr(Rows(key).Rows(0)(0)))
            ' Saved again from the same screen, the figure updates its row.
            Member(Of TextBox)(f, "ShareB1Row01Txt").Text = "1300"
            Member(Of Button)(f, "btn_save").PerformClick()
            Pump()
            Dim saved = Rows(key)
            Assert.Equal(1, saved.Rows.Count)
            Assert.Equal("1300", CStr(saved.Rows(0)(0)))
            f.Close()

            Dim g = OpenShareholding()
            Assert.Equal("1300", Member(Of TextBox)(g, "ShareB1Row01Txt").Text)
        End Sub
    End Class
End Namespace
