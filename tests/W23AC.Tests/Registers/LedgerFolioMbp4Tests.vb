Imports System.Windows.Forms
Imports NORROTIA
Imports Xunit

Namespace Registers
    ''' <summary>Ledger folio's certificate print and MBP-4's row removal, each from its screen.</summary>
    Public Class LedgerFolioMbp4Tests
        Inherits RegisterTestBase

        Private Function Open(Of T As Form)(ByVal frm As T) As T
            UnderTest.Add(frm)
            Return frm
        End Function

        ''' <summary>Opened as its launcher opens it, on the year April 2026 to March 2027.</summary>
        Private Function OpenMbp4() As RegisterMBP_4
            Dim frm = Open(New RegisterMBP_4)
            frm.sendoption(20260401, 20270331)
            frm.Show()
            For i = 1 To 10
                Pump()
                Threading.Thread.Sleep(30)
            Next
            Return frm
        End Function

        <Fact>
        Public Sub ContractsRegisterDeletesTheRowsTakenOutOfEitherGrid()
            Dim frm = OpenMbp4()
            Dim grid = Member(Of DataGridView)(frm, "DgvDirconcerned")
            Dim grid2 = Member(Of DataGridView)(frm, "DataGridMBP_4ii")
            For Each name In {"Nova Traders", "Vega Ltd"}
                Dim row = grid.Rows(grid.Rows.Add())
                row.Cells(3).Value = name
                row.Cells(8).Value = New Date(2026, 9, 15)
                row = grid2.Rows(grid2.Rows.Add())
                row.Cells(1).Value = name
                row.Cells(4).Value = New Date(2026, 6, 1)
            Next
            Member(Of Button)(frm, "btnSave").PerformClick()
            Pump()
            Assert.True(2 = Rows("SELECT * FROM tbl_RegisterMBP_42").Rows.Count, String.Join(" | ", Messages))
            ' The first row of each grid is removed, and the save deletes it.
            grid.Rows.RemoveAt(0)
            grid2.Rows.RemoveAt(0)
            Member(Of Button)(frm, "btnSave").PerformClick()
            Pump()
            Assert.Equal({"Vega Ltd"}, Rows("SELECT * FROM tbl_RegisterMBP_4").Rows.Cast(Of DataRow).Select(Function(r) CStr(r("Party_Name"))).ToArray())
            Assert.Equal({"Vega Ltd"}, Rows("SELECT * FROM tbl_RegisterMBP_42").Rows.Cast(Of DataRow).Select(Function(r) CStr(r("NameofCom"))).ToArray())
            frm.Dispose()
            frm = OpenMbp4()
            grid2 = Member(Of DataGridView)(frm, "DataGridMBP_4ii")
            For i = 1 To 40
                If grid2.Rows.Count > 1 Then Exit For
                Pump()
                Threading.Thread.Sleep(50)
            Next
            Assert.Equal({"Vega Ltd", Nothing}, grid2.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(1).Value)).ToArray())
        End Sub
        <Fact>
        Public Sub LedgerFolioMakesTheCertificatesOnceWithTheAmountsAndPrintsTheCertificateOfATickedSavedRow()
            ' Class, its folio setting, an application with its amounts and its allotment, each on its screen.
            Dim capital = SaveClassOnScreen("Equity A")
            OnFolioSetting(capital, Sub(dialog) SetFolio(dialog, "F001", "7", "1"))
            ApplyOnScreen("S Menon", "A-1", "100", "1000", "600", "400")
            AllotOnScreen("BM-1")
            Dim frm As frm_LedgerFolio = Nothing
            For pass As Integer = 1 To 2
                frm = OpenChild(New frm_LedgerFolio)
                frm.Sendoption("Update", 0)
                frm.Show()
                Member(Of WebControl.WebCombo)(frm, "cmb_CategoryOfShare").SelectedIndex = 1
                Pump()
                Dim row = Member(Of DataGridView)(frm, "grd_LedgerFolio").Rows.Cast(Of DataGridViewRow).Single()
                Assert.Equal({"S Menon_U-A-1", "F001", "100", "7", "1 - 100"}, {1, 3, 4, 5, 6}.Select(Function(i) CStr(row.Cells(i).Value)).ToArray())
            Next
            ' The certificate, made once for the allotment, carries the application's amounts payable, paid and due.
            Dim made = Rows("SELECT * FROM ShareLedgerFolio").Rows.Cast(Of DataRow).Single()
            Assert.Equal({1000.0, 600.0, 400.0}, {CDbl(made("Amtpayble")), CDbl(made("AmtPaid")), CDbl(made("Amtdue"))})
            AssertPlaced(Member(Of Control)(frm, "rbn_PDF"))
            AssertPlaced(Member(Of Control)(frm, "btn_GenerateCertificate"))
            ' The holder's name cell is clicked (it names the file) and the row ticked; PDF is chosen.
            Dim grid = Member(Of DataGridView)(frm, "grd_LedgerFolio")
            grid.CurrentCell = grid.Rows(0).Cells(1)
            frm.GetType().GetMethod("grd_LedgerFolio_CellClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(frm, {grid, New DataGridViewCellEventArgs(1, 0)})
            grid.Rows(0).Cells(0).Value = True
            Member(Of RadioButton)(frm, "rbn_PDF").Checked = True
            ' The print reads its template beside the program that runs it (here the test runner).
            IO.Directory.CreateDirectory(IO.Path.Combine(Application.StartupPath, "Report"))
            IO.File.Copy(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Report", "ShareCertificate.rtf"), IO.Path.Combine(Application.StartupPath, "Report", "ShareCertificate.rtf"), True)
            Dim filled = IO.Path.Combine(Application.StartupPath, "reportexport", "ShareCertificate.rtf")
            If IO.File.Exists(filled) Then IO.File.Delete(filled)
            ' The save dialog that follows is answered with a file of the test's folder.
            Dim pdf = IO.Path.Combine(Folder, "S Menon_Certificate.pdf")
            Dim answer As New Timer With {.Interval = 100}
            Dim ticks = 0
            AddHandler answer.Tick, Sub()
                                        ' Should no dialog come, the message-box closer takes over again.
                                        ticks += 1
                                        If ticks > 50 Then answer.Stop() : m_Closer.Start()
                                        For Each f In Application.OpenForms.Cast(Of Form)().ToList()
                                            If f.GetType().FullName.Contains("CommonDialog") AndAlso f.Visible Then
                                                answer.Stop()
                                                Dim walk As Func(Of Control, IEnumerable(Of Control)) = Function(c) c.Controls.Cast(Of Control)().SelectMany(Function(x) {x}.Concat(walk(x)))
                                                walk(f).OfType(Of ComboBox)().First(Function(c) c.Text.Contains("Certificate")).Text = pdf
                                                walk(f).OfType(Of Button)().First(Function(x) x.Text.Replace("&", "") = "Save").PerformClick()
                                            End If
                                        Next
                                    End Sub
            m_Closer.Stop()
            answer.Start()
            Member(Of Button)(frm, "btn_GenerateCertificate").PerformClick()
            answer.Dispose()
            m_Closer.Start()
            Pump()
            ' The certificate is filled from the saved row (holder, shares, its ledger entry) and saved as PDF through Word.
            Assert.DoesNotContain("\control", IO.File.ReadAllText(filled))
            Assert.True(IO.File.Exists(pdf), String.Join(" | ", Messages))
            Assert.Contains("(This is to certify that S Menon is the registered holder of 100 fully paid-up shares", IO.File.ReadAllText(pdf))
        End Sub
        <Fact>
        Public Sub CertificatePrintLeavesNoWorkingCopyOfTheTemplateInTheExportFolder()
            Dim capital = SaveClassOnScreen("Equity A")
            OnFolioSetting(capital, Sub(dialog) SetFolio(dialog, "F001", "7", "1"))
            ApplyOnScreen("S Menon", "A-1", "100", "1000", "600", "400")
            AllotOnScreen("BM-1")
            Dim frm = OpenChild(New frm_LedgerFolio)
            frm.Sendoption("Update", 0)
            frm.Show()
            Member(Of WebControl.WebCombo)(frm, "cmb_CategoryOfShare").SelectedIndex = 1
            Pump()
            Dim grid = Member(Of DataGridView)(frm, "grd_LedgerFolio")
            grid.CurrentCell = grid.Rows(0).Cells(1)
            frm.GetType().GetMethod("grd_LedgerFolio_CellClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(frm, {grid, New DataGridViewCellEventArgs(1, 0)})
            grid.Rows(0).Cells(0).Value = True
            IO.Directory.CreateDirectory(IO.Path.Combine(Application.StartupPath, "Report"))
            IO.File.Copy(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Report", "ShareCertificate.rtf"), IO.Path.Combine(Application.StartupPath, "Report", "ShareCertificate.rtf"), True)
            Dim export = IO.Path.Combine(Application.StartupPath, "reportexport")
            Dim filled = IO.Path.Combine(export, "ShareCertificate.rtf")
            If IO.File.Exists(filled) Then IO.File.Delete(filled)
            Dim before = If(IO.Directory.Exists(export), IO.Directory.GetFiles(export), New String() {})
            ' The save dialog that follows is closed unanswered.
            Member(Of Button)(frm, "btn_GenerateCertificate").PerformClick()
            Pump()
            ' The filled certificate is the one file the print adds; the template's working copy is gone.
            Assert.Equal({filled}, IO.Directory.GetFiles(export).Except(before).ToArray())
        End Sub
    End Class
End Namespace
