' Checks the MGT-7 shareholding pattern's save, update and reload by TagId in frmMGT7. It also
' checks that Form 3B launches from a menu item of MdiMain both with and without figures in
' Comp_TEMP. OpenShareholding prepares each shareholding screen the same way, so a second instance
' shows only what the database holds. The Form 3B tests meet its warning in one of two ways:
' letting the base class's timer close it, or setting Drive to press No. They then read the text
' of the document the viewer shows.
Imports System.Windows.Forms
Imports NORROTIA
Imports Xunit

Namespace EForms2
    ''' <summary>The MGT-7 shareholding pattern (Mdimain.FormLaunchers's launcher) and Form 3B (MdiMain.EFormLaunchers's).</summary>
    Public Class Form3BShareholdingTests
        Inherits EFormTestBase

        ''' <summary>
        ''' Each screen is prepared with SendOption before Open registers it, shows it and pumps its
        ''' load.
        ''' </summary>
        Private Function OpenShareholding() As Frm_ShareHolding
            Dim f As New Frm_ShareHolding
            f.SendOption()
            Return Open(f)
        End Function

        <Fact>
        Public Sub ShareholdingPatternSavesForTheYearUpdatesOnANewSaveAndShowsAgain()
            Dim f = OpenShareholding()
            ' The box sits on the screen (placed with the pattern), where a user types the figure.
            AssertPlaced(Member(Of TextBox)(f, "ShareB1Row01Txt"))
            AssertPlaced(Member(Of Button)(f, "btn_save"))
            Member(Of TextBox)(f, "ShareB1Row01Txt").Text = "1200"
            Member(Of Button)(f, "btn_save").PerformClick()
            Pump()
            ' ShareB1Row01Txt is saved under the tag TitleB01TxtTotalSharesB1Txt for year 2023.
            Const key As String = "SELECT DataInput FROM frmMGT7 WHERE Fyear = 2023 AND TagId = 'TitleB01TxtTotalSharesB1Txt'"
            Assert.Equal("1200", CStr(Rows(key).Rows(0)(0)))
            ' Saved again from the same screen, the figure updates its row.
            Member(Of TextBox)(f, "ShareB1Row01Txt").Text = "1300"
            Member(Of Button)(f, "btn_save").PerformClick()
            Pump()
            Dim saved = Rows(key)
            ' One row after two saves, so the second save updated it rather than adding another.
            Assert.Equal(1, saved.Rows.Count)
            Assert.Equal("1300", CStr(saved.Rows(0)(0)))
            f.Close()

            Dim g = OpenShareholding()
            Assert.Equal("1300", Member(Of TextBox)(g, "ShareB1Row01Txt").Text)
        End Sub

        <Fact>
        Public Sub TheB4ColumnsRow02AndTheFourthGroupsCount2KeepTheirOwnFigures()
            Dim f = OpenShareholding()
            AssertPlaced(Member(Of TextBox)(f, "ShareB4Row02Txt"))
            ' 5 and 7 are distinct, so a figure saved or loaded under the other box's tag shows up
            ' as a mismatch.
            Member(Of TextBox)(f, "ShareB4Row02Txt").Text = "5"
            Member(Of TextBox)(f, "AbsDolDateCount2wTxt").Text = "7"
            Member(Of Button)(f, "btn_save").PerformClick()
            Pump()
            f.Close()

            Dim g = OpenShareholding()
            Assert.Equal("5", Member(Of TextBox)(g, "ShareB4Row02Txt").Text)
            Assert.Equal("7", Member(Of TextBox)(g, "AbsDolDateCount2wTxt").Text)
        End Sub

        <Fact>
        Public Sub Form3BWarnsWithoutItsFiguresAndShowsTheFormWithThem()
            Dim main As New MdiMain
            m_UnderTest.Add(main)
            ' The menu item is read from its field and clicked as a user would.
            Dim item = Member(Of ToolStripMenuItem)(main, "__n421dd6c30feb9149b349ae67")
            item.PerformClick()
            Pump()
            ' Without a Comp_TEMP row, the warning the timer closes without an answer stops the
            ' launch, so no MDI child opens.
            Assert.Contains(m_Closed, Function(m) m.Contains("Total Employees and Empoyees Remuneration both are required"))
            Assert.Empty(main.MdiChildren)

            ' The figures saved for the company and year (another year's are not read).
            Rows("INSERT INTO Comp_TEMP (CompanyId, Fyear, F2B_ZIP, F2B_JUR) VALUES (1, 2022, '9', '90000'), (1, 2023, '12', '480000')")
            ' Rows runs the INSERT through its data adapter; the 2022 row holds other figures, so
            ' the form must show the 2023 ones, 12 and 480000.
            item.PerformClick()
            Pump()
            Dim viewer = main.MdiChildren.Single()
            m_UnderTest.Add(viewer)
            ' The viewer's first control exposes ActiveDocument, whose Content.Text is read
            ' late-bound.
            Dim text = CStr(Member(Of Object)(viewer.Controls(0), "ActiveDocument").Content.Text)
            Assert.Contains("Total employees: 12", text)
            Assert.Contains("Employees remuneration: 480000", text)
            viewer.Dispose()
            ' The generated document, named for company 1 and year 2023, is removed from the Temp
            ' folder.
            IO.File.Delete(IO.Path.Combine(Application.StartupPath, "Temp", "Form3B_1_2023.doc"))
        End Sub

        <Fact>
        Public Sub Form3BGoesOnWithoutItsFiguresWhenTheWarningIsAnsweredNo()
            Dim main As New MdiMain
            m_UnderTest.Add(main)
            ' Drive takes the first modal box that has a No button (ampersand removed from its
            ' caption) and clicks it; returning True makes the base class clear Drive.
            Drive = Function(d)
                        Dim no = d.Controls.OfType(Of Button)().FirstOrDefault(Function(b) b.Text.Replace("&", "") = "No")
                        If no IsNot Nothing Then no.PerformClick()
                        Return no IsNot Nothing
                    End Function
            Member(Of ToolStripMenuItem)(main, "__n421dd6c30feb9149b349ae67").PerformClick()
            Pump()
            Dim viewer = main.MdiChildren.Single()
            m_UnderTest.Add(viewer)
            ' Answering No lets the form open without figures, still showing its Form 3B text.
            Assert.Contains("Form 3B", CStr(Member(Of Object)(viewer.Controls(0), "ActiveDocument").Content.Text))
            viewer.Dispose()
            IO.File.Delete(IO.Path.Combine(Application.StartupPath, "Temp", "Form3B_1_2023.doc"))
        End Sub
    End Class
End Namespace
