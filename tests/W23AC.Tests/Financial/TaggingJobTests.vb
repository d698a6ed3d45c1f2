Imports System.IO
Imports System.Windows.Forms
Imports NORROTIA
Imports W23ACDALC
Imports Xunit

Namespace Financial
    ''' <summary>
    ''' The two financial tagging jobs (JOBS.md section C, M5:525 / M10:54 and U2:174), each screen made
    ''' as its launcher makes it, for a saved company with financial figures and a chosen year;
    ''' message boxes are closed by a timer. Needs a display (build.sh runs the tests under Xvfb).
    ''' </summary>
    Public Class TaggingJobTests
        Implements IDisposable

        Private Const Year As Integer = 2023
        Private ReadOnly m_OldPath As String
        Private ReadOnly m_Folder As String
        Private m_PickFile As String
        Private WithEvents m_Closer As New Timer With {.Interval = 200}
        Private ReadOnly m_UnderTest As New List(Of Form)

        Public Sub New()
            m_Folder = Path.Combine(Path.GetTempPath(), "TaggingJobTests_" & Guid.NewGuid().ToString("N"))
            Directory.CreateDirectory(Path.Combine(m_Folder, "DataBase"))
            File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "DataBase", "CompositionLayer.sql"),
                      Path.Combine(m_Folder, "DataBase", "CompositionLayer.sql"))
            m_OldPath = DatabaseSetup.DBPath
            DatabaseSetup.DBPath = Path.Combine(m_Folder, "DataBase", "CompositionLayer.mdb")
            SavedCompany.Save()
            CLSCompny.c_CompId = 1
            Global.Brasatia.Web.WebUtil23AC.FormUtil.FinancialYear = Year
            ' The company's figures for the year, as the financial parameter screens save them.
            Dim figures As New W23ACBLL.FinancialParameter_BLL
            For Each f In {Tuple.Create("Share capital", 5000.0), Tuple.Create("Reserves", 1200.0)}
                figures.Data_FinancialParameters.TagName = f.Item1
                figures.Data_FinancialParameters.Amount = f.Item2
                figures.Data_FinancialParameters.FlagC2 = "AOC-4"
                figures.Data_FinancialParameters.Fyear = Year
                figures.AddFinancialParameter()
            Next
            Assert.True(figures.Insert(BrasatiaException.BrasatiaException.getNewObject(), 1))
            m_Closer.Start()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            m_Closer.Stop()
            For Each f In m_UnderTest
                If Not f.IsDisposed Then f.Dispose()
            Next
            DatabaseSetup.DBPath = m_OldPath
        End Sub

        ' Closes every open form that is not under test (message boxes), leaving wait windows alone;
        ' in Mono's Open dialog the file to pick goes into its name box, then Open.
        Private Sub CloseDialogs() Handles m_Closer.Tick
            For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                If m_PickFile IsNot Nothing AndAlso f.GetType().FullName.Contains("CommonDialog") AndAlso f.Visible Then
                    Dim all = f.Controls.Cast(Of Control)().SelectMany(Function(c) {c}.Concat(c.Controls.Cast(Of Control)())).ToList()
                    all.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = m_PickFile
                    m_PickFile = Nothing
                    all.OfType(Of Button)().First(Function(b) b.Text = "Open").PerformClick()
                ElseIf Not m_UnderTest.Contains(f) AndAlso Not TypeOf f Is frm_wait AndAlso f.IsHandleCreated AndAlso Not f.IsDisposed Then
                    If TypeOf f Is NORROTIA.MdiMain Then f.Dispose() Else f.Close()
                End If
            Next
        End Sub

        ' Shows the screen and lets its load worker and the invoked fill run.
        Private Function Open(Of T As Form)(ByVal frm As T) As T
            m_UnderTest.Add(frm)
            frm.Show()
            Dim until = Date.Now.AddMilliseconds(2500)
            While Date.Now < until
                Application.DoEvents()
                Threading.Thread.Sleep(10)
            End While
            Return frm
        End Function

        Private Shared Function Find(Of T As Control)(ByVal form As Control, ByVal name As String) As T
            Return DirectCast(form.Controls.Find(name, True)(0), T)
        End Function

        Private Shared Sub Press(ByVal button As Button)
            GetType(Button).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(button, {EventArgs.Empty})
            Application.DoEvents()
        End Sub

        ' The rows a query gives, read through the data layer's own connection class.
        Private Shared Function Rows(ByVal sql As String) As DataRowCollection
            ConClass.CreateAccessConnection(DatabaseSetup.DBPath, "", "", "TaggingJobTests")
            Dim con As Object = New ConClass("TaggingJobTests")
            con.Open()
            Dim cmd As Object = Activator.CreateInstance(GetType(ConClass).Assembly.GetType("System.Data.OleDb.OleDbCommand"))
            Dim ds As DataSet = con.GetDataSet(cmd, New ArrayList From {sql}, New ArrayList From {"T"})
            con.Close()
            Return ds.Tables("T").Rows
        End Function

        ' The figure rows of a tree grid (the rows under its branches), by name.
        Private Shared Function Figure(ByVal tree As AdvancedDataGridView.TreeGridView, ByVal name As String) As AdvancedDataGridView.TreeGridNode
            For Each branch As AdvancedDataGridView.TreeGridNode In tree.Nodes
                For Each node As AdvancedDataGridView.TreeGridNode In branch.Nodes
                    If CStr(node.Cells(0).Value) = name Then Return node
                Next
            Next
            Return Nothing
        End Function

        <Fact>
        Public Sub Aoc4TaggingShowsTheFiguresSavesATagAndShowsItAgain()
            ' As M5:525 opens it.
            Dim frm As New frm_FinancialTaggingAOC4
            frm.SendOption()
            Open(frm)
            Dim tree = Find(Of AdvancedDataGridView.TreeGridView)(frm, "dgr_ThoMo")
            Dim node = Figure(tree, "Share capital")
            Assert.NotNull(node)
            Assert.Equal(5000.0, CDbl(node.Cells(1).Value))
            tree.CurrentCell = node.Cells(0)
            Find(Of Control)(frm, "Text_TG").Text = "ShareCapital"
            Press(Find(Of Button)(frm, "btn_Ok"))
            ' The tree is read again after a save: the figure is chosen again and tagged anew.
            tree.CurrentCell = Figure(tree, "Share capital").Cells(0)
            Find(Of Control)(frm, "Text_TG").Text = "EquityShareCapital"
            Press(Find(Of Button)(frm, "btn_Ok"))
            Dim saved = Rows("SELECT * FROM FinancialTag WHERE FYear = 2023")
            Assert.Equal(1, saved.Count)
            Assert.Equal("EquityShareCapital", CStr(saved(0)("ElementName")))

            Dim again As New frm_FinancialTaggingAOC4
            again.SendOption()
            Open(again)
            Dim shown = Figure(Find(Of AdvancedDataGridView.TreeGridView)(again, "dgr_ThoMo"), "Share capital")
            Assert.Equal("EquityShareCapital", CStr(shown.Cells(2).Value))
        End Sub
        <Fact>
        Public Sub OldTaggingShowsTheFiguresTagsASheetCellAndShowsItAgain()
            ' The statement the user picks in the Open dialog that Data shows (a workbook in XML Spreadsheet form).
            Dim book = Path.Combine(m_Folder, "bs.xls")
            File.WriteAllText(book, "<?xml version=""1.0""?><Workbook xmlns=""urn:schemas-microsoft-com:office:spreadsheet"" xmlns:ss=""urn:schemas-microsoft-com:office:spreadsheet""><Worksheet ss:Name=""BS""><Table><Row><Cell><Data ss:Type=""String"">Share capital</Data></Cell><Cell><Data ss:Type=""Number"">5100</Data></Cell></Row></Table></Worksheet></Workbook>")
            ' As U2:174 opens it.
            Dim frm As New frm_FinancialTagging
            frm.SendOption()
            Open(frm)
            Dim tree = Find(Of AdvancedDataGridView.TreeGridView)(frm, "TreeGridView1")
            Dim node = Figure(tree, "Share capital")
            Assert.Equal(5000.0, CDbl(node.Cells(2).Value))
            Dim data = Find(Of Button)(frm, "Button3")
            Dim panel = Find(Of Control)(frm, "Panel1")
            Assert.True(data.Width >= 60 AndAlso panel.ClientRectangle.Contains(panel.RectangleToClient(data.RectangleToScreen(data.ClientRectangle))))
            m_PickFile = book
            Press(data)
            ' The workbook is kept under its own file name for the screen and year.
            Assert.Equal("bs.xls", CStr(Rows("SELECT DocName FROM CmTxDo WHERE FlagC1 = 'frm_FinancialTagging' AND FYear = 2023")(0)(0)))
            Dim sheet As Object = Find(Of Control)(frm, "AxSpreadsheet1")
            ' The user clicks the amount cell (B1) of the statement.
            Dim cells = DirectCast(sheet.Controls(0), DataGridView)
            cells.CurrentCell = cells.Rows(0).Cells(1)
            For i = 1 To 2
                tree.CurrentCell = Figure(tree, "Share capital").Cells(0)
                GetType(DataGridView).GetMethod("OnCellDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(tree, {New DataGridViewCellEventArgs(0, tree.CurrentCell.RowIndex)})
            Next
            Dim saved = Rows("SELECT * FROM FinancialTag WHERE FYear = 2023")
            Assert.Equal(1, saved.Count)
            Assert.Equal(5100.0, CDbl(saved(0)("Amount")))

            Dim again As New frm_FinancialTagging
            again.SendOption()
            Open(again)
            Dim shown = Figure(Find(Of AdvancedDataGridView.TreeGridView)(again, "TreeGridView1"), "Share capital")
            Assert.Equal(5100.0, CDbl(shown.Cells(2).Value))
            Assert.Equal(CStr(saved(0)("ParentElementName")), CStr(shown.Cells(3).Value))
            ' Data on the reopened screen loads the stored workbook without asking.
            Press(Find(Of Button)(again, "Button3"))
            Dim sheetAgain As Object = Find(Of Control)(again, "AxSpreadsheet1")
            Assert.Contains("Share capital", CStr(sheetAgain.XMLData))
        End Sub
    End Class
End Namespace
