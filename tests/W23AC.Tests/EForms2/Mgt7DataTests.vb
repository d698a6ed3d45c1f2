' Drives three MGT-7 data screens the way a user would. Each form is built and given its option
' call before it is shown, then filled through its controls or spreadsheet cells and saved with
' its button. The result is checked against the table the form writes and the texts in m_Closed.
' Every click is followed by Pump before anything is asserted. The debenture and share-capital
' tests then reopen a fresh form to see the saved values loaded back into the same cells or boxes.
Imports System.Windows.Forms
Imports NORROTIA
Imports Xunit

Namespace EForms2
    ''' <summary>The MGT-7 data screens, opened as Mdimain.FormLaunchers's launchers open them.</summary>
    Public Class Mgt7DataTests
        Inherits EFormTestBase

        ''' <summary>
        ''' Used for both the first and the reopened form, so each starts from the same answers.
        ''' Sendoption runs before Open, and the Separate pair is set YES and then NO, so NO is the
        ''' later change.
        ''' </summary>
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
        Public Sub DebenturesTransferSavesItsDatedRowsForTheYearAndShowsThemAgain()
            Dim f = OpenDebentures()
            AssertPlaced(Field(Of Button)(f, "btn_save"))
            ' The spreadsheet is taken as Object, so ActiveSheet, Range and Value are bound late
            ' at run time; this one sheet reference serves both save attempts.
            Dim sheet = Member(Of Object)(f, "AxSpreadsheet1").ActiveSheet
            ' Dates are read as the sheet shows them (dd/MM/yyyy): 1 April 2024 is after the year chosen.
            sheet.Range("B26").Value = "01/04/2024"
            sheet.Range("D26").Value = "11002001"
            ' The first save has a row dated after the chosen year, so it must stop with the date
            ' message; the sheet is then corrected in place.
            Field(Of Button)(f, "btn_save").PerformClick()
            Pump()
            Assert.Contains(m_Closed, Function(m) m.Contains("Greater than End Balance Sheet Date"))
            sheet.Range("B26").Value = "31/03/2024"
            sheet.Range("J26").Value = "10"
            sheet.Range("L26").Value = "Ram"
            sheet.Range("B27").Value = "15/06/2023"
            sheet.Range("D27").Value = "11002003"
            sheet.Range("L27").Value = "Sita"
            Field(Of Button)(f, "btn_save").PerformClick()
            Pump()
            Assert.Contains(m_Closed, Function(m) m.Contains("saved succesfully"))
            Dim saved = Rows("SELECT FlagN1, Regdate FROM tbl_FormMGT7_Debenture ORDER BY Regdate")
            ' Exactly two rows means the refused first attempt wrote nothing. Regdate holds each
            ' typed dd/MM/yyyy date as a yyyyMMdd number, so ordering by it sorts the records by
            ' date.
            Assert.Equal(2, saved.Rows.Count)
            Assert.Equal(2023L, CLng(saved.Rows(0)("FlagN1")))
            Assert.Equal({20230615L, 20240331L}, saved.Rows.Cast(Of DataRow).Select(Function(r) CLng(r("Regdate"))))
            f.Close()

            ' Reopened, the saved answers choose the sheet again and it shows the rows where they were typed;
            ' a changed row saved again is updated.
            Dim g = OpenDebentures()
            Dim again = Member(Of Object)(g, "AxSpreadsheet1").ActiveSheet
            Assert.Equal("Ram|Sita", CStr(again.Range("L26").Value) & "|" & CStr(again.Range("L27").Value))
            ' The reloaded date comes back as text with a leading apostrophe, so the raw cell
            ' value is compared rather than a date.
            Assert.Equal("'15/06/2023", CStr(again.Range("B27").Value))
            again.Range("L27").Value = "Gita"
            ' A record typed further down, past blank rows, is saved with the others.
            again.Range("B30").Value = "01/07/2023"
            again.Range("D30").Value = "11002001"
            again.Range("L30").Value = "Hari"
            ' Three names, in alphabetical order, show that the edited row 27 was updated rather
            ' than added again, and that row 30 was saved although rows 28 and 29 are blank.
            Field(Of Button)(g, "btn_save").PerformClick()
            Pump()
            Assert.Equal({"Gita", "Hari", "Ram"}, Rows("SELECT TranferoeFName FROM tbl_FormMGT7_Debenture ORDER BY TranferoeFName").Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0))))
        End Sub
        <Fact>
        Public Sub AdditionalDetailsListsTheSavedDirectorsAndAcceptsOneChosen()
            ' The director is written into DirectorMast before the form exists so that its load
            ' reads it; Pump(1500) gives the load time to fill both grids.
            Rows("INSERT INTO DirectorMast (DIN, FName, LName) VALUES ('01234567', 'Ravi', 'Kumar')")
            Dim f As New Additionaldetails
            f.Sendoption()
            Open(f)
            Pump(1500)
            Dim grid = Field(Of DataGridView)(f, "gdv_additionaldetails")
            ' The combo column's items are expected as first name, last name and the DIN in
            ' brackets, while the KMP grid shows the bare name.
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
            ' Each box the save reads sits on the page, in its own place beside its labels.
            Dim boxes = {"txtNoofAuthorised_D1", "txtNominalValue_of_Each_Share_D2", "txtNumberOfEachShare_D26"}.Select(Function(n) Member(Of TextBox)(f, n)).ToList()
            boxes.ForEach(Sub(b) AssertPlaced(b))
            Assert.Equal(3, boxes.Select(Function(b) b.Bounds).Distinct().Count())
            AssertPlaced(Member(Of Button)(f, "BtnSave"))
            boxes(0).Text = "1000" : boxes(2).Text = "77"
            ' A key pressed on the form leaves the screen open with what was typed.
            GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f, {New KeyEventArgs(Keys.A)})
            Assert.True(f.Visible)
            Assert.Equal("1000", boxes(0).Text)
            Member(Of Button)(f, "BtnSave").PerformClick()
            Pump()
            Assert.Contains(m_Closed, Function(m) m.EndsWith(": Data saved successfully."))
            Dim saved = Rows("SELECT Fyear, TagId, DataInput FROM frmMGT7 WHERE DataInput <> '' ORDER BY TagId")
            Assert.Equal({"NoOfAuthorisedShares=1000", "PreferenceShare3_SharesToBeIssued=77"}, saved.Rows.Cast(Of DataRow).Select(Function(r) CStr(r(1)) & "=" & CStr(r(2))))
            Assert.Equal(2023L, CLng(saved.Rows(0)("Fyear")))
            ' Saved again, the figures update their rows; reopened, they are shown.
            boxes(0).Text = "1200"
            Member(Of Button)(f, "BtnSave").PerformClick()
            Pump()
            Assert.Equal(26, Rows("SELECT * FROM frmMGT7").Rows.Count)
            f.Close()
            ' A new form loads from the database, so these checks see what the second save left:
            ' the changed first box and the untouched third.
            Dim g As New Frm_Share_Capital
            g.Sendopetion()
            Open(g)
            Assert.Equal("1200", Member(Of TextBox)(g, "txtNoofAuthorised_D1").Text)
            Assert.Equal("77", Member(Of TextBox)(g, "txtNumberOfEachShare_D26").Text)
        End Sub
    End Class
End Namespace
