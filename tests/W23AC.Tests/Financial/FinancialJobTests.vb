' Runs the financial data screens, each test against its own database file. xUnit builds a new
' instance per test, and the constructor copies the schema script into a fresh temp folder, points
' DatabaseSetup.DBPath there, saves a company whose master holds a subsidiary count of 2, sets
' company 1 and year 2023, and starts a timer. Each test opens a form through Open, changes
' controls found by Field or Member, clicks through Click or Press, reads tables through Rows, and
' usually reopens a new form to see the values loaded. While Settle pumps messages, the timer
' closes every other form and records its text. DBPath, c_CompId, the financial year and
' gg_MdiMain are shared static state; Dispose restores the path.
Imports System.IO
Imports System.Windows.Forms
Imports NORROTIA
Imports W23ACDALC
Imports Xunit

Namespace Financial
    ''' <summary>
    ''' The financial data jobs (JOBS.md section C), each screen created and given its options as
    ''' its launcher does, for a saved company and a chosen year; message boxes are closed by a
    ''' timer. Needs a display (build.sh runs the tests under Xvfb).
    ''' </summary>
    Public Class FinancialJobTests
        Implements IDisposable

        ''' <summary>
        ''' The constructor gives this year to FormUtil, and the stored document uses it too; the
        ''' SQL checks spell 2023 out, so a change here must be matched there.
        ''' </summary>
        Private Const Year As Integer = 2023
        Private ReadOnly m_Folder As String
        Private ReadOnly m_OldPath As String
        ''' <summary>
        ''' A Windows Forms timer ticks on the UI thread only while messages are pumped, as in
        ''' Settle's DoEvents or a modal box's own loop, so dialogs raised inside a click still get
        ''' closed.
        ''' </summary>
        Private WithEvents m_Closer As New Timer With {.Interval = 200}
        ''' <summary>
        ''' The closer skips the forms in this list, and Dispose disposes them; a form must be added
        ''' before it is shown, or the next tick can close it.
        ''' </summary>
        Private ReadOnly m_UnderTest As New List(Of Form)
        ''' <summary>
        ''' Each dismissed dialog's text, which the Contains asserts compare whole, so a message
        ''' must match exactly.
        ''' </summary>
        Private ReadOnly m_Messages As New List(Of String)
        ' The button a question is answered with, when a test sets one; else it is closed.
        Private m_Answer As String

        Public Sub New()
            ' The GUID in "N" form gives a folder name no other test shares, so each instance
            ' starts with only the schema script.
            m_Folder = Path.Combine(Path.GetTempPath(), "FinancialJobTests_" & Guid.NewGuid().ToString("N"))
            Directory.CreateDirectory(Path.Combine(m_Folder, "DataBase"))
            File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "DataBase", "CompositionLayer.sql"),
                      Path.Combine(m_Folder, "DataBase", "CompositionLayer.sql"))
            ' DBPath is read by the whole data layer, so the previous value is kept for Dispose to
            ' put back.
            m_OldPath = DatabaseSetup.DBPath
            DatabaseSetup.DBPath = Path.Combine(m_Folder, "DataBase", "CompositionLayer.mdb")
            ' The master's subsidiary count of 2 is what GetNoOfSubComp returns and where the
            ' subsidiary screen stops saving.
            SavedCompany.Save(setFields:=Sub(bll) bll.Data_CompanyMaster.SubsdiaryTotNo = 2)
            ' These statics are reset on every construction because the subsidiary test moves
            ' c_CompId to 7.
            CLSCompny.c_CompId = 1
            Global.Brasatia.Web.WebUtil23AC.FormUtil.FinancialYear = Year
            m_Closer.Start()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            ' The timer stops first so no tick runs against forms being disposed; forms already
            ' disposed by a test are skipped.
            m_Closer.Stop()
            For Each f In m_UnderTest
                If Not f.IsDisposed Then f.Dispose()
            Next
            DatabaseSetup.DBPath = m_OldPath
        End Sub

        ' Closes every open form that is not under test (message boxes, wait windows), noting texts.
        Private Sub CloseDialogs() Handles m_Closer.Tick
            ' ToList takes a snapshot because closing forms changes Application.OpenForms while it
            ' is walked; wait windows are left alone.
            For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                If Not m_UnderTest.Contains(f) AndAlso Not TypeOf f Is frm_wait Then
                    ' A form with a private msgbox_text field gives that text. Any other form is
                    ' recorded as its top-level controls' texts joined with "|".
                    Dim text = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                    m_Messages.Add(If(text Is Nothing, String.Join("|", f.Controls.Cast(Of Control)().Select(Function(c) c.Text)), CStr(text.GetValue(f))))
                    ' Ampersands mark access keys in button text, so "&Yes" matches "Yes". While
                    ' m_Answer is Nothing, no button matches and the dialog is simply closed.
                    Dim answer = f.Controls.OfType(Of Button)().FirstOrDefault(Function(b) m_Answer IsNot Nothing AndAlso b.Text.Replace("&", "") = m_Answer)
                    If answer IsNot Nothing Then answer.PerformClick() Else If TypeOf f Is NORROTIA.MdiMain Then f.Dispose() Else f.Close()
                End If
            Next
        End Sub

        Private Function Open(Of T As Form)(ByVal frm As T) As T
            ' Added to the list before Show so the closer never takes it, then given a Settle so
            ' its load work runs before the test reads it.
            m_UnderTest.Add(frm)
            frm.Show()
            Settle()
            Return frm
        End Function

        ' Lets the load workers and the invoked fills run.
        Private Shared Sub Settle(Optional ByVal ms As Integer = 1500)
            ' Waits by the clock rather than on a signal: DoEvents every 10 ms until ms
            ' milliseconds pass, 1500 by default and 800 after a press.
            Dim until = Date.Now.AddMilliseconds(ms)
            While Date.Now < until
                Application.DoEvents()
                Threading.Thread.Sleep(10)
            End While
        End Sub

        Private Shared Function Field(Of T As Control)(ByVal form As Control, ByVal name As String) As T
            ' Controls.Find searches nested containers. With no match, the (0) index throws, and a
            ' control of another type fails the cast.
            Return DirectCast(form.Controls.Find(name, True)(0), T)
        End Function

        ' Clicks a button as the user does, also on a screen inside a main window the test does not show.
        Private Shared Sub Click(ByVal form As Control, ByVal name As String)
            Press(Field(Of Button)(form, name))
        End Sub

        Private Shared Sub Press(ByVal button As Button)
            ' OnClick is invoked directly because Button.PerformClick does nothing when the button
            ' cannot be selected, as on a form that is not shown.
            GetType(Button).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(button, {EventArgs.Empty})
            Settle(800)
        End Sub

        ' A control of a designer that gives its controls no names, by its field.
        Private Shared Function Member(Of T)(ByVal form As Form, ByVal name As String) As T
            ' Properties are tried first because a VB WithEvents field is exposed as a property
            ' over a backing field with a leading underscore. The plain field and then the "_"
            ' field follow, and if neither exists, GetValue throws.
            Const any = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance
            Dim p = form.GetType().GetProperty(name, any)
            If p IsNot Nothing Then Return CType(p.GetValue(form), T)
            Return CType(If(form.GetType().GetField(name, any), form.GetType().GetField("_" & name, any)).GetValue(form), T)
        End Function

        ' Answers every clause of a details screen with its first answer.
        Private Shared Sub AnswerAll(ByVal form As Control)
            ' Recurses through every container. SelectedIndex 1 is each list's second item, so a
            ' combo with fewer than two items throws.
            For Each c In form.Controls.Cast(Of Control)()
                If TypeOf c Is ComboBox Then CType(c, ComboBox).SelectedIndex = 1
                AnswerAll(c)
            Next
        End Sub

        ' The rows a query gives, read through the data layer's own connection class.
        Private Shared Function Rows(ByVal sql As String) As DataRowCollection
            ' The connection is registered by name on each call, then opened for one query and
            ' closed.
            ConClass.CreateAccessConnection(DatabaseSetup.DBPath, "", "", "FinancialJobTests")
            Dim con As Object = New ConClass("FinancialJobTests")
            con.Open()
            Dim cmd As Object = Activator.CreateInstance(GetType(ConClass).Assembly.GetType("System.Data.OleDb.OleDbCommand"))
            ' GetDataSet takes parallel lists of SQL texts and table names; the single query fills
            ' table T, whose rows are returned.
            Dim ds As DataSet = con.GetDataSet(cmd, New ArrayList From {sql}, New ArrayList From {"T"})
            con.Close()
            Return ds.Tables("T").Rows
        End Function

        <Fact>
        Public Sub AutoFillDetailsSaveReloadAndOpenTheGate()
            Dim frm = Open(New Frm_AutoFilDetaill)
            ' Here the option is sent after Open; IsCloseWithoutSaving stays True until a save
            ' succeeds.
            frm.SendOption(1)
            Assert.True(frm.IsCloseWithoutSaving)
            Field(Of TextBox)(frm, "txt_LblCol").Text = "3"
            Field(Of TextBox)(frm, "txt_Row").Text = "4"
            Field(Of TextBox)(frm, "txt_Col").Text = "5"
            Field(Of ComboBox)(frm, "cmb_Round").SelectedIndex = 1
            Click(frm, "btn_Save")
            ' The gate closes after a good save and lets the launcher go on.
            Assert.True(frm.IsDisposed OrElse Not frm.Visible)
            Assert.False(frm.IsCloseWithoutSaving)
            Assert.True(New W23ACBLL.AutofillDetail_BLL().IsRecordSaved(1))

            ' The reopened form is given no option yet still shows the saved values. Changing one
            ' value must overwrite the row, leaving one Autofill row with AfterRow 9.
            Dim again = Open(New Frm_AutoFilDetaill)
            Assert.Equal("3", Field(Of TextBox)(again, "txt_LblCol").Text)
            Assert.Equal(1, Field(Of ComboBox)(again, "cmb_Round").SelectedIndex)
            Field(Of TextBox)(again, "txt_Row").Text = "9"
            Click(again, "btn_Save")
            Dim saved = Rows("SELECT * FROM Autofill")
            Assert.Equal(1, saved.Count)
            Assert.Equal(9L, CLng(saved(0)("AfterRow")))
        End Sub

        <Fact>
        Public Sub OldFinancialTaggingLoadsTheDocumentStoredForTheYear()
            ' A minimal XML spreadsheet with one sheet and one text cell, stored as UTF-8 bytes,
            ' so the loaded sheet's XMLData can be searched for that text.
            Dim book = "<?xml version=""1.0""?><Workbook xmlns=""urn:schemas-microsoft-com:office:spreadsheet"" xmlns:ss=""urn:schemas-microsoft-com:office:spreadsheet""><Worksheet ss:Name=""BS""><Table><Row><Cell><Data ss:Type=""String"">Share capital</Data></Cell></Row></Table></Worksheet></Workbook>"
            Dim doc As New W23ACBLL.WordDocMaster_BLL
            doc.Data_WordDocMaster.DocName = "bs"
            doc.Data_WordDocMaster.Document = Text.Encoding.UTF8.GetBytes(book)
            doc.Data_WordDocMaster.FYear = Year
            ' The document is stored under the form's class name in FlagC1, the year in FYear and
            ' company c_CompId, and the load button is expected to find it there.
            doc.Data_WordDocMaster.FlagC1 = "frm_FinancialTagging"
            doc.AddWordDocMaster()
            Assert.True(doc.Insert(CLSCompny.c_CompId, BrasatiaException.BrasatiaException.getNewObject()))
            Dim frm As New frm_FinancialTagging
            frm.SendOption()
            Open(frm)
            Press(Member(Of Button)(frm, "btnLoadDocument"))
            Assert.Contains("Share capital", Member(Of AxOWC11.AxSpreadsheet)(frm, "axframeworknc").XMLData)
        End Sub

        <Fact>
        Public Sub SubsidiariesSaveUpToTheMastersCountThenAskAndShowAgain()
            ' The screen is reached through the main window's menu, so a fresh MdiMain goes into
            ' gg_MdiMain and into the list the closer keeps.
            gg_MdiMain = New MdiMain
            m_UnderTest.Add(gg_MdiMain)
            ' The count is the company's own: two in its master.
            Assert.Equal(2, gg_MdiMain.GetNoOfSubComp())
            ' M5:458 opens the screen with that count.
            Member(Of ToolStripMenuItem)(gg_MdiMain, "AuditorsReportToolStripMenuItem").PerformClick()
            Settle()
            ' Single fails if the menu opened no subsidiary child, or more than one.
            Dim frm = gg_MdiMain.MdiChildren.OfType(Of frm_SubsidiaryNew)().Single()
            m_UnderTest.Add(frm)
            ' A CIN another row holds is refused; once two are saved, a third is only asked about.
            For Each cin In {"U12345MH2020PTC000001", "U12345MH2020PTC000001", "U12345MH2020PTC000002", "U12345MH2020PTC000003"}
                Field(Of TextBox)(frm, "txt_CIN").Text = cin
                Field(Of TextBox)(frm, "txt_CompName").Text = "Company " & cin.Substring(19)
                Field(Of ComboBox)(frm, "cmb_Section").SelectedIndex = 1
                Click(frm, "btn_save")
            Next
            ' Only the first and third CINs are stored: the duplicate was refused, and the fourth,
            ' past the count of 2, raised the question, which the closer dismissed unanswered.
            Dim saved = Rows("SELECT * FROM SubsidiaryComp ORDER BY Id")
            Assert.Equal({"U12345MH2020PTC000001", "U12345MH2020PTC000002"}, saved.Cast(Of DataRow)().Select(Function(r) CStr(r("CIN"))))
            Assert.Equal("A", CStr(saved(0)("FlagC1")))
            Assert.Contains("Saved Successfully", m_Messages)
            Assert.Contains("CIN EXIST", m_Messages)
            Assert.Contains("Total Subsidiary Company Count in General claim:2, Do You Want to Add More?", m_Messages)

            ' Reopened as the launcher makes it, the list shows both.
            Dim again As New frm_SubsidiaryNew
            ' The list is reopened with option 2, sent before Open.
            again.SendOption(2)
            Open(again)
            Assert.Equal(2, Field(Of ListView)(again, "lvw").Items.Count)
            ' Another company's master holds none.
            CLSCompny.c_CompId = 7
            Assert.Equal(0, gg_MdiMain.GetNoOfSubComp())
        End Sub

        <Fact>
        Public Sub EquityShareBreakupSavesForTheYearAndShowsItAgain()
            Dim frm As New frm_EquityShareBreakup
            frm.SendOption("EQUITY")
            Open(frm)
            ' Each box the job reads, and Save, lies inside its container with nothing in front of it.
            For Each c In {"txt_frmOthers", "txt_frmTotal", "txt_frmTtlNoShrHld", "btn_save"}.Select(Function(n) Field(Of Control)(frm, n))
                ' Earlier controls in a parent's collection lie in front in z-order, so TakeWhile
                ' gathers exactly the siblings that could cover c. A failure names the control.
                Assert.True(c.Parent.ClientRectangle.Contains(c.Bounds) AndAlso Not c.Parent.Controls.Cast(Of Control)().TakeWhile(Function(o) o IsNot c).Any(Function(o) o.Bounds.IntersectsWith(c.Bounds)), c.Name)
            Next
            ' 60 and 30 total 90, not 100, so the save is refused; 40 in place of 30 makes 100.
            Field(Of TextBox)(frm, "txt_frmCntrlStGovt").Text = "60"
            Field(Of TextBox)(frm, "txt_frmOthers").Text = "30"
            Click(frm, "btn_save")
            ' The total must be 100: nothing is written.
            Assert.Equal(0, Rows("SELECT * FROM EquityShareBreakup").Count)
            Field(Of TextBox)(frm, "txt_frmOthers").Text = "40"
            Click(frm, "btn_save")
            ' Two saves for the same year leave 13 rows, so the repeat save does not add a second
            ' set.
            Click(frm, "btn_save")
            Assert.Equal(13, Rows("SELECT * FROM EquityShareBreakup WHERE Fyear = 2023").Count)

            Dim again As New frm_EquityShareBreakup
            again.SendOption("EQUITY")
            Open(again)
            Assert.Equal("60", Field(Of TextBox)(again, "txt_frmCntrlStGovt").Text)
            Assert.Equal("100", Field(Of TextBox)(again, "txt_frmTotal").Text)
        End Sub

        ' A box holding no number counts as 0 in the total, and is saved so.
        <Fact>
        Public Sub EquityShareBreakupSavesABoxHoldingNoNumberAsTheTotalCountsIt()
            Dim frm As New frm_EquityShareBreakup
            frm.SendOption("EQUITY")
            Open(frm)
            Field(Of TextBox)(frm, "txt_frmCntrlStGovt").Text = "60"
            Field(Of TextBox)(frm, "txt_frmOthers").Text = "40"
            ' With "nil" counted as 0, 60 + 40 + 0 = 100, so the save goes ahead and writes all 13
            ' rows.
            Field(Of TextBox)(frm, "txt_frmVenCap").Text = "nil"
            Click(frm, "btn_save")
            Assert.Equal(13, Rows("SELECT * FROM EquityShareBreakup WHERE Fyear = 2023").Count)
        End Sub

        ' Saved twice with No and no stored row, the year keeps one general row.
        <Fact>
        Public Sub DetailsWrtCompaniesNewSavedTwiceWithNoKeepsOneGeneralRow()
            Dim frm As New frm_DetailswrtCompaniesNew
            frm.SendOption("Equity Capital")
            Open(frm)
            ' Choosing No and saving twice must leave one tblGeneralInfo row, not one per save.
            Field(Of RadioButton)(frm, "rb_WhthrCmpnyOrderAppl_No").Checked = True
            Click(frm, "btn_save")
            Click(frm, "btn_save")
            Assert.Equal(1, Rows("SELECT * FROM tblGeneralInfo").Count)
        End Sub

        <Fact>
        Public Sub SpecifiedBankNotesAddUpSaveOnceAndGoToTheNextPage()
            gg_MdiMain = New MdiMain
            m_UnderTest.Add(gg_MdiMain)
            Dim frm As New frm_DetlSpecBnkNotes
            frm.sendoption("SBN")
            Open(frm)
            ' Save and Close sit in their panel, and nothing in front of either holds its middle.
            For Each b In {"btn_save", "btn_Close"}.Select(Function(n) Field(Of Button)(frm, n))
                ' Integer division finds the button's middle in its parent's coordinates; the
                ' first visible sibling in z-order that holds that point must be the button
                ' itself.
                Dim middle As New Drawing.Point(b.Left + b.Width \ 2, b.Top + b.Height \ 2)
                Assert.True(b.Parent.ClientRectangle.Contains(b.Bounds), b.Name)
                Assert.Same(b, b.Parent.Controls.Cast(Of Control)().First(Function(c) c.Visible AndAlso c.Bounds.Contains(middle)))
            Next
            Click(frm, "btn_save")
            ' Saving the untouched form already writes 15 rows.
            Assert.Equal(15, Rows("SELECT * FROM AOC4_SBN").Count)
            Field(Of TextBox)(frm, "txt_SBN_ClosCash_Old").Text = "5000"
            Field(Of TextBox)(frm, "txt_OtherDn_ClosCash_Old").Text = "1200"
            ' The total is filled in as the parts change, before any save: 5000 + 1200 = 6200.
            Assert.Equal("6200", Field(Of TextBox)(frm, "txt_Tot_ClosCash_Old").Text)
            ' A total typed into a box the user sees (the others lie under the totals) is kept as typed.
            Field(Of TextBox)(frm, "txt_Tot_PermtdPayments").Text = "300"
            Click(frm, "btn_save")
            Assert.Equal(15, Rows("SELECT * FROM AOC4_SBN WHERE Fyear = 2023").Count)
            Click(frm, "btn_Close")
            Assert.True(frm.IsDisposed)

            Dim again As New frm_DetlSpecBnkNotes
            again.sendoption("SBN")
            Open(again)
            Assert.Equal("6200", Field(Of TextBox)(again, "txt_Tot_ClosCash_Old").Text)
            Assert.Equal("300", Field(Of TextBox)(again, "txt_Tot_PermtdPayments").Text)
            ' btn_next opens the next page as a child of gg_MdiMain, which is why the main window
            ' exists before this form.
            Click(again, "btn_next")
            Assert.Contains(gg_MdiMain.MdiChildren, Function(f) TypeOf f Is frm_DetailswrtCompaniesNew)
        End Sub

        <Fact>
        Public Sub FinancialParameters23ACASaveOnceAndShowAgain()
            ' The form type the business-details launchers pass (M9:262; M5:709's csEnabledA).
            Dim frm As New frm_FinancialParameters_23ACA
            ' The option is sent before Open; two saves must leave 11 rows for the year.
            frm.sendoption("Telecom Business Details")
            Open(frm)
            Field(Of TextBox)(frm, "txt_rent_paid").Text = "1500"
            Click(frm, "btn_save")
            Click(frm, "btn_save")
            Assert.Equal(11, Rows("SELECT * FROM Financial_Parameters WHERE Fyear = 2023").Count)

            Dim again As New frm_FinancialParameters_23ACA
            again.sendoption("Telecom Business Details")
            Open(again)
            ' Compared as a number, so the reload may format the value, for example with decimals.
            Assert.Equal(1500.0, CDbl(Field(Of TextBox)(again, "txt_rent_paid").Text))
        End Sub

        <Fact>
        Public Sub FormatChooserOpensTheExcelParametersInTheMainWindowWhichSaveAndReload()
            gg_MdiMain = New MdiMain
            m_UnderTest.Add(gg_MdiMain)
            Dim chooser As New frm_selectFormat
            ' The option M5:650 passes (csGenerateXml) and U2:288 (MiV.Var.FormAOC4).
            chooser.SendOption("AOC-4")
            Open(chooser)
            ' Excel and OK make the chooser open frm_FinParameter inside gg_MdiMain, where Single
            ' expects exactly one.
            Field(Of RadioButton)(chooser, "rb_excel").Checked = True
            Click(chooser, "btn_OK")
            Dim frm = gg_MdiMain.MdiChildren.OfType(Of frm_FinParameter)().Single()
            m_UnderTest.Add(frm)
            Dim sheet As Object = frm.Controls.Find("AxSpreadsheet1", True)(0)
            ' The user types the amounts into the sheet's cells (E34, then E10 after the first save).
            Dim cells = DirectCast(DirectCast(sheet, Control).Controls(0), DataGridView)
            cells.Rows(33).Cells(4).Value = "7"
            Click(frm, "btn_save")
            Dim count = Rows("SELECT * FROM Financial_Parameters").Count
            ' The first save writes more than 40 rows, and the second, after E10 changes, must
            ' keep that count.
            Assert.True(count > 40)
            cells.Rows(9).Cells(4).Value = "500"
            Click(frm, "btn_save")
            Assert.Equal(count, Rows("SELECT * FROM Financial_Parameters").Count)
            ' Each cell is stored under its own TagName, with the form name in FlagC2.
            Assert.Equal(7.0, CDbl(Rows("SELECT * FROM Financial_Parameters WHERE TagName = 'Card_on_sub' AND FlagC2 = 'AOC-4'")(0)("Amount")))
            Assert.Equal(500.0, CDbl(Rows("SELECT * FROM Financial_Parameters WHERE TagName = 'KAM1' AND FlagC2 = 'AOC-4'")(0)("Amount")))
            Assert.Contains("Record Saved Successfully", m_Messages)

            Dim again As New frm_FinParameter
            again.sendoption("AOC-4")
            Open(again)
            sheet = again.Controls.Find("AxSpreadsheet1", True)(0)
            Assert.Equal("7", CStr(sheet.ActiveSheet.Range("E34").Value))
            Assert.Equal("500", CStr(sheet.ActiveSheet.Range("E10").Value))
        End Sub

        <Fact>
        Public Sub DetailsWrtCompaniesSaveOnceAndShowAgain()
            ' M5:689 passes csGenerateXml.
            Dim frm As New frm_DetailswrtCompanies
            frm.SendOption("AOC-4")
            Open(frm)
            ' AnswerAll puts every combo on its second item, which the reload check expects to be
            ' "Yes".
            AnswerAll(frm)
            Click(frm, "btn_save")
            Click(frm, "btn_save")
            Assert.Equal(15, Rows("SELECT * FROM AuditorComment WHERE Fyear = 2023 AND frmtype = 'AOC-4'").Count)
            Assert.Equal(1, Rows("SELECT * FROM tblGeneralInfo").Count)

            Dim again As New frm_DetailswrtCompanies
            again.SendOption("AOC-4")
            Open(again)
            Assert.Equal("Yes", Field(Of ComboBox)(again, "txt_Fixed_Assets").Text)
            Assert.True(Field(Of RadioButton)(again, "rb_WhthrCmpnyOrderAppl_Yes").Checked)

            ' In another year (chosen at the year dialog) answers are saved, then No is chosen and
            ' the deletion confirmed: only that year's comments go.
            ' The year dialog is opened from the main window, whose colours it takes.
            gg_MdiMain = New MdiMain
            m_UnderTest.Add(gg_MdiMain)
            Dim fy As New frm_SelectFyear
            fy.SendOption()
            Open(fy)
            Dim years = Field(Of ComboBox)(fy, "cmb_fyear")
            ' FindIndex gives -1 if "2022-2023" is missing, leaving nothing selected; after OK,
            ' the rows that follow are expected under Fyear 2022.
            years.SelectedIndex = years.Items.Cast(Of Object)().ToList().FindIndex(Function(i) i.ToString() = "2022-2023")
            Click(fy, "btn_ok")
            Dim other As New frm_DetailswrtCompanies
            other.SendOption("AOC-4")
            Open(other)
            AnswerAll(other)
            Click(other, "btn_save")
            Assert.Equal(15, Rows("SELECT * FROM AuditorComment WHERE Fyear = 2022 AND frmtype = 'AOC-4'").Count)
            ' The answer is set before No is checked, because checking No raises the deletion
            ' question at once, and the closer must press Yes on it.
            m_Answer = "Yes"
            Field(Of RadioButton)(other, "rb_WhthrCmpnyOrderAppl_No").Checked = True
            ' The deletion follows the radio change, not a click, so messages are pumped here
            ' before the checks.
            Settle(800)
            Assert.Contains("Records deleted successfully!", m_Messages)
            Assert.Equal(0, Rows("SELECT * FROM AuditorComment WHERE Fyear = 2022 AND frmtype = 'AOC-4'").Count)
            ' The 2023 rows stay at 15, so the deletion kept to the year chosen in the dialog.
            Assert.Equal(15, Rows("SELECT * FROM AuditorComment WHERE Fyear = 2023 AND frmtype = 'AOC-4'").Count)
        End Sub

        ' Each answer of a clause can be chosen, and is shown again: here No.
        <Fact>
        Public Sub DetailsWrtCompaniesSavesTheAnswerNoAndShowsItAgain()
            Dim frm As New frm_DetailswrtCompanies
            frm.SendOption("AOC-4")
            Open(frm)
            AnswerAll(frm)
            Dim fixedAssets = Field(Of ComboBox)(frm, "txt_Fixed_Assets")
            ' FindStringExact gives the index of the item whose text is exactly "No", replacing
            ' what AnswerAll chose for this clause.
            fixedAssets.SelectedIndex = fixedAssets.FindStringExact("No")
            Click(frm, "btn_save")

            Dim again As New frm_DetailswrtCompanies
            again.SendOption("AOC-4")
            Open(again)
            Assert.Equal("No", Field(Of ComboBox)(again, "txt_Fixed_Assets").Text)
        End Sub

        <Fact>
        Public Sub DetailsWrtCompaniesNewSaveForTheYearShowAgainAndGoOn()
            gg_MdiMain = New MdiMain
            m_UnderTest.Add(gg_MdiMain)
            Dim frm As New frm_DetailswrtCompaniesNew
            frm.SendOption("Equity Capital")
            Open(frm)
            AnswerAll(frm)
            Click(frm, "btn_save")
            Click(frm, "btn_save")
            Assert.Equal(9, Rows("SELECT * FROM AuditorComment WHERE Fyear = 2023 AND frmtype = 'Equity Capital'").Count)

            Dim again As New frm_DetailswrtCompaniesNew
            again.SendOption("Equity Capital")
            Open(again)
            Assert.Equal("Yes", Field(Of ComboBox)(again, "txt_Fixed_Assets").Text)
            ' btn_next is expected to open frm_DetailedProfitLoss inside gg_MdiMain, created at
            ' the start of this test.
            Click(again, "btn_next")
            Assert.Contains(gg_MdiMain.MdiChildren, Function(f) TypeOf f Is frm_DetailedProfitLoss)
        End Sub

        <Fact>
        Public Sub DetailedProfitAndLossSavesEachRowOnceAndShowsItAgain()
            ' The form type M9:294 passes (M5:730's csEnabledA).
            Dim frm As New frm_DetailedProfitLoss
            frm.sendoption("Telecom Business Details")
            Open(frm)
            ' The boxes on the form: row a's current year, row h's current and row a's previous year.
            Dim rowH = Member(Of TextBox)(frm, "txt_10009_Cur")
            ' The row h box must sit directly on the form and inside its client area, as must the
            ' save button.
            Assert.True(rowH.Parent Is frm AndAlso frm.ClientRectangle.Contains(rowH.Bounds) AndAlso frm.ClientRectangle.Contains(Member(Of Button)(frm, "btn_save").Bounds))
            Member(Of TextBox)(frm, "txt_10002_Cur").Text = "2500"
            rowH.Text = "10"
            Member(Of TextBox)(frm, "txt_10002_Pre").Text = "40"
            Press(Member(Of Button)(frm, "btn_save"))
            Press(Member(Of Button)(frm, "btn_save"))
            ' Two saves leave 17 rows for the year, and txt_10009_Cur is stored under tag
            ' forgnXchnGL_h.
            Assert.Equal(17, Rows("SELECT * FROM tbl_forgn_exchange WHERE Fyear = 2023").Count)
            Assert.Equal(10.0, CDbl(Rows("SELECT * FROM tbl_forgn_exchange WHERE TagName = 'forgnXchnGL_h'")(0)("Curr_period")))

            Dim again As New frm_DetailedProfitLoss
            again.sendoption("Telecom Business Details")
            Open(again)
            Assert.Equal(2500.0, CDbl(Member(Of TextBox)(again, "txt_10002_Cur").Text))
            Assert.Equal(10.0, CDbl(Member(Of TextBox)(again, "txt_10009_Cur").Text))
            ' Of rows a to f, only row a holds a value, so row g is expected to be 2500; row h's
            ' 10 is not part of that total.
            Assert.Equal(40.0, CDbl(Member(Of TextBox)(again, "txt_10002_Pre").Text))
            ' Row g sums rows a to f.
            Assert.Equal(2500.0, CDbl(Member(Of TextBox)(again, "txt_10008_Cur").Text))
        End Sub
    End Class
End Namespace
