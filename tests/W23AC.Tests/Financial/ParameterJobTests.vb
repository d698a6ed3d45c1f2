' Drives the financial parameter and capital screens through real WinForms message pumping against
' a per-instance Access database, then checks what each save wrote by querying that database
' directly. The constructor points the shared DatabaseSetup.DBPath at a fresh temporary folder,
' stores a company, fixes the company id and year, and starts a timer whose ticks close every form
' not registered as under test and log it in m_Closed. xUnit builds a new instance per test, so
' each test gets its own folder and database. Tests register screens through Open, click with
' Press and read controls with Member. Each of these waits by pumping messages, which is also the
' only time the timer fires.
Imports System.IO
Imports System.Windows.Forms
Imports NORROTIA
Imports W23ACDALC
Imports Xunit

Namespace Financial
    ''' <summary>
    ''' The parameter and capital screens of the financial data jobs (JOBS.md section C), each created
    ''' and given its options as its launcher does, for a saved company and a chosen year; message
    ''' boxes are closed by a timer. Needs a display (build.sh runs the tests under Xvfb).
    ''' </summary>
    Public Class ParameterJobTests
        Implements IDisposable

        ''' <summary>
        ''' A Guid in "N" form (32 hex digits, no hyphens) keeps each instance's folder apart from
        ''' every other run.
        ''' </summary>
        Private ReadOnly m_Folder As String
        ''' <summary>
        ''' DBPath is shared static state, so the previous value is kept here for Dispose to put
        ''' back.
        ''' </summary>
        Private ReadOnly m_OldPath As String
        ''' <summary>
        ''' A WinForms timer ticks on the UI thread, so CloseDialogs runs only while messages are
        ''' pumped: in Settle, Press, or a modal dialog's own loop.
        ''' </summary>
        Private WithEvents m_Closer As New Timer With {.Interval = 200}
        ''' <summary>
        ''' Forms the closer must leave open and Dispose must dispose.
        ''' </summary>
        Private ReadOnly m_UnderTest As New List(Of Form)
        ' What the closer closed: each form's type name and its message (or title).
        Private ReadOnly m_Closed As New List(Of String)

        ''' <summary>
        ''' The schema script is copied first, and DBPath is then pointed at the .mdb beside it in
        ''' the same DataBase folder.
        ''' </summary>
        Public Sub New()
            m_Folder = Path.Combine(Path.GetTempPath(), "ParameterJobTests_" & Guid.NewGuid().ToString("N"))
            Directory.CreateDirectory(Path.Combine(m_Folder, "DataBase"))
            File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "DataBase", "CompositionLayer.sql"),
                      Path.Combine(m_Folder, "DataBase", "CompositionLayer.sql"))
            m_OldPath = DatabaseSetup.DBPath
            DatabaseSetup.DBPath = Path.Combine(m_Folder, "DataBase", "CompositionLayer.mdb")
            ' This runs after the path change, so the company row goes into this instance's
            ' database.
            SavedCompany.Save()
            CLSCompny.c_CompId = 1
            Global.Brasatia.Web.WebUtil23AC.FormUtil.FinancialYear = 2023
            ' Started last, so nothing is closed while the fixture is still being set up.
            m_Closer.Start()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            ' Stopped first, so no tick can touch forms while they are being disposed.
            m_Closer.Stop()
            For Each f In m_UnderTest
                If Not f.IsDisposed Then f.Dispose()
            Next
            DatabaseSetup.DBPath = m_OldPath
        End Sub

        ' Closes every open form that is not under test (message boxes, wait windows).
        Private Sub CloseDialogs() Handles m_Closer.Tick
            ' ToList takes a snapshot, because closing a form changes OpenForms while the loop
            ' walks it.
            For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                ' Forms with no handle yet, or that are already disposed, are skipped; a form
                ' under test is never touched even if it shows a dialog.
                If m_UnderTest.Contains(f) OrElse TypeOf f Is frm_wait OrElse Not f.IsHandleCreated OrElse f.IsDisposed Then Continue For
                ' The format chooser a launcher shows modally: its first choice (Normal), then OK.
                If TypeOf f Is frm_selectFormat Then Member(Of Button)(f, "btn_OK").PerformClick() : Continue For
                ' Message-box forms keep their text in a private msgbox_text field; any other form
                ' is logged by its title, so an entry reads as "TypeName:message" and tests match
                ' it by prefix or suffix.
                Dim text = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                m_Closed.Add(f.GetType().Name & ":" & If(text Is Nothing, f.Text, CStr(text.GetValue(f))))
                ' Close raises the form's closing events, while the stray main window is disposed
                ' outright.
                If TypeOf f Is NORROTIA.MdiMain Then f.Dispose() Else f.Close()
            Next
        End Sub

        ''' <summary>
        ''' The form is registered before Show, so its load dialogs are the only ones the closer can
        ''' take; 1500 ms of pumping then lets the load finish.
        ''' </summary>
        Private Function Open(Of T As Form)(ByVal frm As T) As T
            m_UnderTest.Add(frm)
            frm.Show()
            Settle(1500)
            Return frm
        End Function

        ''' <summary>
        ''' DoEvents handles pending messages, including timer ticks, and Sleep(10) keeps the wait
        ''' from spinning; 1500 ms gives the 200 ms closer about seven ticks.
        ''' </summary>
        Private Shared Sub Settle(ByVal ms As Integer)
            Dim until = Date.Now.AddMilliseconds(ms)
            While Date.Now < until
                Application.DoEvents()
                Threading.Thread.Sleep(10)
            End While
        End Sub

        ' Clicks a button as the user does.
        Private Shared Sub Press(ByVal button As Button)
            ' The protected OnClick is called through reflection so the button's Click handlers
            ' run; the following 800 ms lets the closer dismiss any dialogs those handlers open.
            GetType(Button).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(button, {EventArgs.Empty})
            Settle(800)
        End Sub

        ' A control by its field (designers here do not name all their controls).
        Private Shared Function Member(Of T)(ByVal form As Form, ByVal name As String) As T
            ' A property is tried first, then a field by the name, then a field with a leading
            ' underscore. If none exists, GetValue is called on Nothing and throws; if the member
            ' is not a T, CType throws.
            Const any = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance
            Dim p = form.GetType().GetProperty(name, any)
            If p IsNot Nothing Then Return CType(p.GetValue(form), T)
            Return CType(If(form.GetType().GetField(name, any), form.GetType().GetField("_" & name, any)).GetValue(form), T)
        End Function

        ' The rows a query gives, read through the data layer's own connection class.
        Private Shared Function Rows(ByVal sql As String) As DataRowCollection
            ' The same name is given here and to the ConClass constructor, together with the
            ' current DBPath, so the read goes to this instance's database.
            ConClass.CreateAccessConnection(DatabaseSetup.DBPath, "", "", "ParameterJobTests")
            ' Held as Object, so Open, GetDataSet and Close bind late at run time.
            Dim con As Object = New ConClass("ParameterJobTests")
            con.Open()
            ' The command type is looked up by its full name in ConClass's own assembly and built
            ' with no arguments.
            Dim cmd As Object = Activator.CreateInstance(GetType(ConClass).Assembly.GetType("System.Data.OleDb.OleDbCommand"))
            ' The query list and the table-name list run in parallel, so the one result lands in
            ' table "T".
            Dim ds As DataSet = con.GetDataSet(cmd, New ArrayList From {sql}, New ArrayList From {"T"})
            ' A DataSet keeps its rows after the connection closes, so the returned collection
            ' stays readable.
            con.Close()
            Return ds.Tables("T").Rows
        End Function

        <Fact>
        Public Sub ShareCapitalSavesTheRowsTheUserFillsOnceAndShowsThemAgain()
            ' M5:669 passes csGenerateXml and "AOC-4".
            Dim frm As New frm_ShareCapital
            ' The options are given before Open, so the screen's load already sees the form type.
            frm.sendoption("AOC-4", "AOC-4")
            Open(frm)
            Dim equity = Member(Of TextBox)(frm, "m_equsharesORDINARYTextBox")
            ' The equity box sits in a visible container, not directly on the form.
            Assert.True(equity.Parent.Visible AndAlso equity.Parent IsNot frm)
            equity.Text = "100"
            Member(Of TextBox)(frm, "m_prefsharesORDINARYTextBox").Text = "50"
            ' The first OK must not add detail boxes: the count of txt_dtl_refno boxes is taken
            ' before it and compared after.
            Dim boxes = frm.Controls.Find("txt_dtl_refno", True).Length
            Press(Member(Of Button)(frm, "m_OK_Button"))
            Assert.Equal(boxes, frm.Controls.Find("txt_dtl_refno", True).Length)
            Press(Member(Of Button)(frm, "m_OK_Button"))
            Dim saved = Rows("SELECT * FROM ShareCapitalDetail WHERE Fyear = 2023 AND frmtype = 'AOC-4'")
            ' Ten rows after two OKs: the second press did not add a second set.
            Assert.Equal(10, saved.Count)
            ' totalamt is the sum of the two boxes, 100 + 50 = 150, read from the first returned
            ' row.
            Assert.Equal(150.0, CDbl(saved(0)("totalamt")))

            Dim again As New frm_ShareCapital
            again.sendoption("AOC-4", "AOC-4")
            Open(again)
            Assert.Equal("100", Member(Of TextBox)(again, "m_equsharesORDINARYTextBox").Text)
            Assert.Equal("150", Member(Of TextBox)(again, "m_totalamtORDINARYTextBox").Text)
            Member(Of TextBox)(again, "m_equsharesORDINARYTextBox").Text = "200"
            Press(Member(Of Button)(again, "m_OK_Button"))
            saved = Rows("SELECT * FROM ShareCapitalDetail WHERE Fyear = 2023 AND frmtype = 'AOC-4'")
            Assert.Equal(10, saved.Count)
            ' After equity changes to 200, the total becomes 200 + 50 = 250 and there are still
            ' ten rows, so the save replaced the earlier set.
            Assert.Equal(250.0, CDbl(saved(0)("totalamt")))
        End Sub

        <Fact>
        Public Sub CapitalStructureSavesTheCellsTheUserFillsOnceAndShowsThemAgain()
            ' M6:257 passes "CAPITAL".
            Dim frm As New frm_CapitalStructure
            frm.SendOption("CAPITAL")
            Open(frm)
            Dim first = Member(Of TextBox)(frm, "UltraTextMember1")
            Dim save = Member(Of Button)(frm, "bndSave")
            ' Layout check: the first cell is shown below the top edge, and the save button lies
            ' under it and wholly inside the client area.
            Assert.True(first.Visible AndAlso first.Top > 0 AndAlso save.Top > first.Top AndAlso frm.ClientRectangle.Contains(save.Bounds))
            first.Text = "900"
            ' G3 is G2 times E3.
            Member(Of TextBox)(frm, "UltraTextMember2").Text = "10"
            Member(Of TextBox)(frm, "UltraTextMember3").Text = "90"
            ' 10 × 90 = 900 appears in the fourth box before any save.
            Assert.Equal("900", Member(Of TextBox)(frm, "UltraTextMember4").Text)
            Press(save)
            Dim saved = Rows("SELECT * FROM CapitalStructure WHERE Fyear = 2023 AND FrmType = 'CAPITAL'")
            Assert.Equal(40, saved.Count)
            ' The first box is stored as element E2.
            Assert.Equal(900.0, CDbl(saved.Cast(Of DataRow)().Single(Function(r) CStr(r("ElementName")) = "E2")("Amount")))

            Dim again As New frm_CapitalStructure
            again.SendOption("CAPITAL")
            Open(again)
            Assert.Equal("900", Member(Of TextBox)(again, "UltraTextMember1").Text)
            Assert.Equal("10", Member(Of TextBox)(again, "UltraTextMember2").Text)
            Assert.Equal("900", Member(Of TextBox)(again, "UltraTextMember4").Text)
            Member(Of TextBox)(again, "UltraTextMember9").Text = "0"
            Press(Member(Of Button)(again, "bndSave"))
            ' The whole table, across all years and types, still has 40 rows: saving again
            ' replaced the cells.
            Assert.Equal(40, Rows("SELECT * FROM CapitalStructure").Count)
            ' The check keeps its message: the paid-up amount must be the sum of its parts.
            Member(Of TextBox)(again, "UltraTextMember1").Text = "901"
            Press(Member(Of Button)(again, "bndSave"))
            ' The earlier save with 900 passed, so the parts sum to 900; 901 fails the check and
            ' E2 keeps 900.
            Assert.Equal(900.0, CDbl(Rows("SELECT * FROM CapitalStructure WHERE ElementName = 'E2'")(0)("Amount")))
            Assert.Contains(m_Closed, Function(m) m.EndsWith(":Record Saved Successfully"))
            Assert.Contains(m_Closed, Function(m) m.EndsWith(":E2 must equal G3 + E5 + E6."))
        End Sub

        <Fact>
        Public Sub ExcelParametersNewSaveOnceAndShowAgain()
            ' M9:253 passes the telecom sheet option; MS-EXCEL opens frm_FinParameterNew with csGenerateXml.
            gg_MdiMain = New MdiMain
            ' Registered so the closer spares it; the chosen screen opens as its MDI child.
            m_UnderTest.Add(gg_MdiMain)
            Dim chooser As New frm_selectFormat
            chooser.SendOption("MasterAttachmentDetailSheetTelecom2021")
            Open(chooser)
            ' The Excel choice; the Normal test leaves the default.
            Member(Of RadioButton)(chooser, "rb_excel").Checked = True
            Press(Member(Of Button)(chooser, "btn_OK"))
            Dim frm = gg_MdiMain.MdiChildren.OfType(Of frm_FinParameterNew)().Single()
            m_UnderTest.Add(frm)
            Dim sheet As Object = Member(Of Object)(frm, "xls")
            ' B5 holds the first item's label and C5 its amount.
            Assert.Equal("Item 1", CStr(sheet.ActiveSheet.Range("B5").Value))
            sheet.ActiveSheet.Range("C5").Value = 1500
            Press(Member(Of Button)(frm, "btn_save"))
            Dim count = Rows("SELECT * FROM Financial_Parameters WHERE FlagC2 = 'AOC-4'").Count
            Assert.True(count > 46)
            Press(Member(Of Button)(frm, "btn_save"))
            ' A second save leaves the row count unchanged.
            Assert.Equal(count, Rows("SELECT * FROM Financial_Parameters WHERE FlagC2 = 'AOC-4'").Count)
            ' C5 is stored under tag item_01_C1.
            Assert.Equal(1500.0, CDbl(Rows("SELECT * FROM Financial_Parameters WHERE TagName = 'item_01_C1' AND Fyear = 2023")(0)("Amount")))

            Dim again As New frm_FinParameterNew
            again.sendoption("AOC-4")
            Open(again)
            ' On reopening, the value is shown with a thousands separator.
            Assert.Equal("1,500", CStr(Member(Of Object)(again, "xls").ActiveSheet.Range("C5").Value))
        End Sub

        <Fact>
        Public Sub FinancialParametersNewSaveOnceAndShowAgain()
            ' M9:253 passes the telecom sheet option; Normal opens frm_FinancialParameNew with csGenerateXml.
            gg_MdiMain = New MdiMain
            m_UnderTest.Add(gg_MdiMain)
            Dim chooser As New frm_selectFormat
            chooser.SendOption("MasterAttachmentDetailSheetTelecom2021")
            Open(chooser)
            Press(Member(Of Button)(chooser, "btn_OK"))
            ' The extra second lets the chosen screen finish loading.
            Settle(1000)
            Dim frm = gg_MdiMain.MdiChildren.OfType(Of frm_FinancialParameNew)().Single()
            m_UnderTest.Add(frm)
            ' The screen opens alone: no untitled form beside it.
            Assert.DoesNotContain(m_Closed, Function(m) m.StartsWith("Form:"))
            Assert.Empty(frm.OwnedForms)
            Dim box = Member(Of TextBox)(frm, "tb_bs01")
            Assert.True(box.Parent Is frm AndAlso box.Top > 0)
            box.Text = "700"
            Press(Member(Of Button)(frm, "ok_button"))
            Press(Member(Of Button)(frm, "ok_button"))
            Dim saved = Rows("SELECT * FROM Financial_Parameters WHERE FlagC2 = 'AOC-4' AND Fyear = 2023")
            ' Fifty rows after two presses: one set, not two.
            Assert.Equal(50, saved.Count)
            Assert.Equal(700.0, CDbl(saved.Cast(Of DataRow)().Single(Function(r) CStr(r("TagName")) = "bs01")("Amount")))

            Dim again As New frm_FinancialParameNew
            again.sendoption("AOC-4")
            Open(again)
            Assert.Equal(700.0, CDbl(Member(Of TextBox)(again, "tb_bs01").Text))
            ' The balance check keeps its message: total assets must match the totals (0 here).
            Member(Of TextBox)(again, "ptotalassets_End").Text = "5"
            Press(Member(Of Button)(again, "ok_button"))
            ' totalassets is still 0, so the save was refused.
            Assert.Equal(0.0, CDbl(Rows("SELECT * FROM Financial_Parameters WHERE TagName = 'totalassets'")(0)("Amount")))
        End Sub

        <Fact>
        Public Sub FinancialParametersNormalSaveOnceAndShowAgainFromTheMainMenu()
            ' M5:650 opens the chooser with csGenerateXml (year-wise: without asking); Normal opens the screen.
            gg_MdiMain = New MdiMain
            m_UnderTest.Add(gg_MdiMain)
            ' The menu shows the chooser modally; the closer clicks its OK, which selects Normal.
            Member(Of ToolStripMenuItem)(gg_MdiMain, "GenerateXBRLDocumentToolStripMenuItem").PerformClick()
            Settle(1500)
            Dim frm = gg_MdiMain.MdiChildren.OfType(Of frm_FinancialParameters)().Single()
            m_UnderTest.Add(frm)
            Dim box = Member(Of TextBox)(frm, "txt_Param01")
            Assert.True(box.Parent Is frm AndAlso box.Top > 0)
            ' The last parameter box and the update button must both fit in the client area.
            Assert.True(frm.ClientRectangle.Contains(Member(Of TextBox)(frm, "txt_Param48").Bounds) AndAlso frm.ClientRectangle.Contains(Member(Of Button)(frm, "Btn_Update").Bounds))
            box.Text = "1200"
            Press(Member(Of Button)(frm, "Btn_Update"))
            Press(Member(Of Button)(frm, "Btn_Update"))
            Dim saved = Rows("SELECT * FROM Financial_Parameters WHERE FlagC2 = 'AOC-4' AND Fyear = 2023")
            ' Forty-eight rows after two updates: one set, not two.
            Assert.Equal(48, saved.Count)
            Assert.Equal(1200.0, CDbl(saved.Cast(Of DataRow)().Single(Function(r) CStr(r("TagName")) = "Param01")("Amount")))

            Dim again As New frm_FinancialParameters
            again.sendoption("AOC-4")
            Open(again)
            Assert.Equal(1200.0, CDbl(Member(Of TextBox)(again, "txt_Param01").Text))
            ' The balance check keeps its stop: Param45 must match the accounts' balance (0 here).
            Member(Of TextBox)(again, "txt_Param45").Text = "5"
            Press(Member(Of Button)(again, "Btn_Update"))
            ' Param45 is still stored as 0, so the update was refused.
            Assert.Equal(0.0, CDbl(Rows("SELECT * FROM Financial_Parameters WHERE TagName = 'Param45'")(0)("Amount")))
            Assert.Contains(m_Closed, Function(m) m.EndsWith(":Param45 must match the balance of the accounts."))
        End Sub

        <Fact>
        Public Sub DetailedProfitAndLossOpensFromTheMainMenuInYearWiseMode()
            ' M5:730: year-wise (gFinWiseNo 1) opens the screen as M9:294 does, with csEnabledA.
            gg_MdiMain = New MdiMain
            m_UnderTest.Add(gg_MdiMain)
            ' Here no chooser is shown; the screen opens directly as a child of the main window.
            Member(Of ToolStripMenuItem)(gg_MdiMain, "DetailedProfitAndLossToolStripMenuItem").PerformClick()
            Settle(1500)
            Dim frm = gg_MdiMain.MdiChildren.OfType(Of frm_DetailedProfitLoss)().Single()
            m_UnderTest.Add(frm)
            Member(Of TextBox)(frm, "txt_forgnXchnGL_currnt_year_a").Text = "2500"
            Press(Member(Of Button)(frm, "btn_save"))
            ' One save writes 17 rows for the year.
            Assert.Equal(17, Rows("SELECT * FROM tbl_forgn_exchange WHERE Fyear = 2023").Count)
            ' The 2500 typed in the current-year box appears in Curr_period.
            Assert.True(Rows("SELECT * FROM tbl_forgn_exchange WHERE Curr_period = 2500").Count > 0)
        End Sub
    End Class
End Namespace
