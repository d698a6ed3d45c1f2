' Drives the statutory register screens (charges, share certificates, loans, contracts,
' investments, sweat equity, options, KMP and transfers) and their spreadsheet layouts. Grid
' screens are opened through Launch from their menu item, with dialogs such as the date range,
' format chooser and remark note answered through Answers, or opened directly and started with
' sendoption. Spreadsheet layouts need their workbook copied beside the program first and are
' polled until the document control has loaded it. Saved rows are checked with Rows queries, where
' dates are stored as eight-digit year-month-day integers. Several tests switch between screens to
' check which culture each one runs under while it is active.
Imports System.Windows.Forms
Imports NORROTIA
Imports Xunit

Namespace Registers
    ''' <summary>The statutory registers (JOBS.md H), each screen opened as its M8 launcher opens it.</summary>
    Public Class StatutoryRegisterTests
        Inherits RegisterTestBase

        ''' <summary>
        ''' Unlike the MDI helper in the payment tests, this only registers the form for cleanup;
        ''' callers call sendoption and Show themselves, and the form has no MDI parent.
        ''' </summary>
        Private Function Open(Of T As Form)(ByVal frm As T) As T
            UnderTest.Add(frm)
            Return frm
        End Function

        <Fact>
        Public Sub ChargeRegisterSavesARowWhoseDatesComeFromCalendarCells()
            ' CHG-7 from its menu item, for the year asked; the charge typed cell by cell.
            Answers(GetType(selectdate)) = Sub(f)
                                               Member(Of DateTimePicker)(f, "dtp_from").Value = New Date(2026, 4, 1)
                                               Member(Of DateTimePicker)(f, "dtp_to").Value = New Date(2027, 3, 31)
                                               Member(Of Button)(f, "btn_OK").PerformClick()
                                           End Sub
            Dim frm = Launch(Of FormCHG7)("CHG_75ToolStripMenuItem")
            Dim grid = Member(Of DataGridView)(frm, "grd__reg_FormCHG4")
            ' Fills one charge row: name in column 2, creation and registration dates in columns 3
            ' and 4, amount in column 7. The dates are written with the current culture's short
            ' pattern, the form the grid reads back.
            Dim fill = Sub(row As Integer, name As String, amount As String)
                           TypeIn(grid, row, 2, name)
                           TypeIn(grid, row, 3, New Date(2026, 4, 1).ToString("d"))
                           TypeIn(grid, row, 4, New Date(2026, 4, 10).ToString("d"))
                           TypeIn(grid, row, 7, amount)
                       End Sub
            ' An amount that is no number (its key filter lets two points through) is marked, not saved.
            fill(0, "CH-1", "5.00.0")
            Field(Of Button)(frm, "btn_save").PerformClick()
            Pump()
            ' The bad amount blocks the whole save, so the table stays empty until the amount is
            ' typed again as a plain number.
            Assert.Equal(0, Rows("SELECT * FROM CHG_7").Rows.Count)
            TypeIn(grid, 0, 7, "500000")
            Field(Of Button)(frm, "btn_save").PerformClick()
            Pump()
            Dim saved = Rows("SELECT * FROM CHG_7")
            ' The joined Messages are the failure text, so a failed save shows what the screen
            ' reported.
            Assert.True(1 = saved.Rows.Count, String.Join(" | ", Messages))
            ' The creation and registration dates come back as year-month-day integers built from
            ' the calendar cells, and the amount as a whole number.
            Assert.Equal({20260401L, 20260410L, 500000L}, {CLng(saved.Rows(0)("Date_Creation")), CLng(saved.Rows(0)("Date_Ragistrion")), CLng(saved.Rows(0)("Amount"))})
            ' Saved rows are listed again (the grid's own new row follows them).
            Assert.Equal("500000", CStr(grid.Rows(0).Cells(7).Value))
            ' Reopened from its menu item, a charge added to the register saves with the one listed.
            frm.Close()
            frm = Launch(Of FormCHG7)("CHG_75ToolStripMenuItem")
            grid = Member(Of DataGridView)(frm, "grd__reg_FormCHG4")
            ' Row 0 is taken by the charge listed on reopening, so the new charge goes into row 1.
            fill(1, "CH-2", "250000")
            Field(Of Button)(frm, "btn_save").PerformClick()
            Pump()
            ' Ordered by amount, 250000 sorts before 500000, so row 0 is the new charge and row 1
            ' the re-saved one. Both carry the registration date typed by fill.
            saved = Rows("SELECT * FROM CHG_7 ORDER BY Amount")
            Assert.True(2 = saved.Rows.Count, String.Join(" | ", Messages))
            Assert.Equal({20260410L, 250000L, 20260410L}, {CLng(saved.Rows(0)("Date_Ragistrion")), CLng(saved.Rows(0)("Amount")), CLng(saved.Rows(1)("Date_Ragistrion"))})
            ' The charge listed again keeps its name through the re-save.
            Assert.Equal({"CH-2", "CH-1"}, {CStr(saved.Rows(0)("ChargeId")), CStr(saved.Rows(1)("ChargeId"))})
        End Sub
        <Fact>
        Public Sub ShareCertificateRegisterSavesAndListsItsRows()
            Dim frm = Open(New Register_SH_2)
            frm.sendoption(0, 0)
            frm.Show()
            Pump()
            Dim grid = Member(Of DataGridView)(frm, "grd__reg_FormSH2")
            ' Rows.Add returns the new row's index, so this takes the added row itself. The screen
            ' then saves it with its column 4 date stored as an integer.
            Dim row = grid.Rows(grid.Rows.Add())
            row.Cells(1).Value = 1
            row.Cells(2).Value = "F-7"
            row.Cells(3).Value = "R Sharma"
            row.Cells(4).Value = New Date(2026, 5, 2)
            row.Cells(8).Value = 100
            Field(Of Button)(frm, "btn_save").PerformClick()
            Pump()
            Dim saved = Rows("SELECT * FROM Form_SH2")
            Assert.True(1 = saved.Rows.Count, String.Join(" | ", Messages))
            Assert.Equal(20260502, CInt(saved.Rows(0)("Date_of_Issue")))
            ' Reloaded after a successful save: the row now carries its stored id.
            Assert.True(CInt(grid.Rows(0).Cells(0).Value) > 0)
            Assert.Equal("F-7", CStr(grid.Rows(0).Cells(2).Value))
        End Sub
        <Fact>
        Public Sub LoansRegisterSavesTheTypedRowsAndDetailsPrintsThem()
            ' MBP from its menu item: two loans typed and saved (not the grid's empty new row).
            Dim frm = Launch(Of Form_MBP)("MBPToolStripMenuItem")
            Dim grid = Field(Of DataGridView)(frm, "grd__reg_FormCHG4")
            ' The screen lists the register once its loader has run.
            Dim worker = Member(Of System.ComponentModel.BackgroundWorker)(frm, "BackgroundWorker1")
            ' Waits up to 100 times 30 ms (about three seconds) for the loader to finish, so
            ' typing does not race the grid being filled.
            For i = 1 To 100
                Pump()
                If Not worker.IsBusy Then Exit For
                Threading.Thread.Sleep(30)
            Next
            ' Mono binds a grid when its binding context is first read (the kind's combo editor reads it) and moves the current cell: bound first.
            Dim bound = grid.BindingContext
            ' Row 0 gets party (4), kind (2), date (3) and amount (6). Row 1 gets no amount, and
            ' both rows are still saved.
            TypeIn(grid, 0, 4, "XYZ Ltd")
            TypeIn(grid, 0, 2, "Loan")
            TypeIn(grid, 0, 3, New Date(2026, 6, 1).ToString("d"))
            TypeIn(grid, 0, 6, "250000")
            TypeIn(grid, 1, 4, "Orion Traders")
            TypeIn(grid, 1, 2, "Guarantee")
            TypeIn(grid, 1, 3, New Date(2026, 7, 15).ToString("d"))
            Dim save = Field(Of Button)(frm, "btn_save")
            Assert.True(Reachable(save))
            save.PerformClick()
            Pump()
            ' Two rows are stored: the grid's empty new row after them is not saved.
            Assert.True(2 = Rows("SELECT * FROM tbl_RegisterMBP").Rows.Count, String.Join(" | ", Messages))
            ' Details opens princhg; with PDF chosen, Print writes the loan report of the saved rows to the file named.
            IO.Directory.CreateDirectory(IO.Path.Combine(Application.StartupPath, "Template"))
            IO.File.Copy(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Template", "loan"), IO.Path.Combine(Application.StartupPath, "Template", "loan"), True)
            Dim pdf = SaveAs("Loan_and_Advances", "loans.pdf")
            Dim details = Member(Of Button)(frm, "Button1")
            Assert.True(Reachable(details))
            Dim placed, pressed As Boolean
            Answers(GetType(princhg)) = Sub(f)
                                            ' The answer may run more than once; the pressed flag
                                            ' makes only the first run act. That first run also
                                            ' records in placed whether both buttons are
                                            ' reachable.
                                            If pressed Then Return
                                            pressed = True
                                            placed = Reachable(Member(Of Button)(f, "btn_print")) AndAlso Reachable(Member(Of Button)(f, "btnClose"))
                                            Member(Of RadioButton)(f, "rbn_PDF").Checked = True
                                            ' Pressed once this answer has returned, so the save dialog it opens is answered in turn.
                                            f.BeginInvoke(Sub()
                                                              Member(Of Button)(f, "btn_print").PerformClick()
                                                              f.Close()
                                                          End Sub)
                                        End Sub
            details.PerformClick()
            ' Both checks share one assertion: the buttons were reachable and the PDF file exists
            ' at the path SaveAs returned.
            Assert.True(placed AndAlso IO.File.Exists(pdf), String.Join(" | ", Messages))
            Dim printed = IO.File.ReadAllText(pdf)
            ' In PDF content, text strings are written in parentheses, so each expected value is
            ' searched for with them. The amount appears with two decimals and the second row's
            ' number as 2.
            For Each value In {"(Loan)", "(XYZ Ltd)", "(250000.00)", "(2)", "(Guarantee)", "(Orion Traders)"}
                Assert.Contains(value, printed)
            Next
        End Sub
        <Fact>
        Public Sub AuditCommitteeMinutesAreWrittenFromTheirTemplate()
            ' princhg's audit committee minutes (ClsSh3) read their template from the RTF folder beside the program.
            Dim templates = IO.Path.Combine(Application.StartupPath, "RTF")
            IO.Directory.CreateDirectory(templates)
            ' A minimal RTF body is written as the template, so the output can be checked for its
            ' one line of text.
            IO.File.WriteAllText(IO.Path.Combine(templates, "shmdetails4"), "{\rtf1 Minutes of the Audit Committee\par}")
            ' Each call gives a fresh picker with its check box shown and ticked, used as the two
            ' period bounds.
            Dim period = Function() New DateTimePicker With {.ShowCheckBox = True, .Checked = True}
            ' ReplaceRptInFrm returns the path of the file it writes. The test reads that file and
            ' deletes it before asserting.
            Dim minutes = New ClsSh3(period(), period()).ReplaceRptInFrm("shmdetails4", "shmdetails4", "Pune", New DateTimePicker, "A Rao", "Director")
            Dim printed = IO.File.ReadAllText(minutes)
            IO.File.Delete(minutes)
            Assert.Contains("Minutes of the Audit Committee", printed)
        End Sub
        <Fact>
        Public Sub ShareCertificateExcelLayoutFillsTheWorkbookFromTheSavedRows()
            Dim bll As New W23ACBLL.Form_SH2_BLL
            bll.Data_From_SH2.S_No = 1
            bll.Data_From_SH2.Folio_No = "F-9"
            bll.Data_From_SH2.P_Name = "A Rao"
            bll.Data_From_SH2.Date_of_Issue = 20260502
            ' The row is added through the business layer, with its issue date given as a
            ' year-month-day integer. Insert must return a positive result, and both error
            ' objects' database errors form the failure text.
            bll.AddFrom_SH2()
            Dim ex = BrasatiaException.BrasatiaException.getNewObject()
            Assert.True(bll.Insert(1, ex) > 0, ex.DatabaseError & BrasatiaException.BrasatiaException.getObject().DatabaseError)
            ' The layout is opened from beside the program (the runner's folder under test).
            Dim shipped As String = IO.Path.Combine(Application.StartupPath, "TemplatesExal")
            ' The workbook is copied only when absent, so an earlier copy is reused.
            If Not IO.File.Exists(shipped) Then IO.File.Copy(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "TemplatesExal"), shipped)
            Dim frm = Open(New FrmSHExealReport)
            frm.sendoption(0, 0)
            frm.Show()
            ' The document control is held as Object and every call on it is late-bound. The loop
            ' polls up to 50 times, 50 ms apart, until cell C12 of the active sheet holds text.
            Dim dso As Object = Field(Of Control)(frm, "tbDoc1_OCX")
            For i As Integer = 1 To 50
                Pump()
                If dso.ActiveDocument IsNot Nothing AndAlso CStr(dso.ActiveDocument.ActiveSheet.Range("C12").Value) <> "" Then Exit For
                Threading.Thread.Sleep(50)
            Next
            Assert.Equal("F-9", CStr(dso.ActiveDocument.ActiveSheet.Range("C12").Value))
            Assert.Equal("A Rao", CStr(dso.ActiveDocument.ActiveSheet.Range("D12").Value))
            ' The workbook is saved under the test folder and read as raw text; the stored name
            ' must appear in the file's bytes.
            Dim saved As String = IO.Path.Combine(Folder, "sh2.xls")
            dso.Save(saved, True)
            Assert.Contains("A Rao", IO.File.ReadAllText(saved))
        End Sub
        <Fact>
        Public Sub ShareCertificateExcelLayoutSavesANewRowTypedInTheSheet()
            Dim shipped As String = IO.Path.Combine(Application.StartupPath, "TemplatesExal")
            If Not IO.File.Exists(shipped) Then IO.File.Copy(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "TemplatesExal"), shipped)
            Dim frm = Open(New FrmSHExealReport)
            frm.sendoption(0, 0)
            frm.Show()
            ' A fixed wait of 20 pumps, 30 ms apart (about 0.6 s), lets the document load; nothing
            ' checks that it did before the sheet is read.
            For i As Integer = 1 To 20
                Pump()
                Threading.Thread.Sleep(30)
            Next
            ' A new certificate (no id in R), with no duplicate and no share count given.
            Dim sheet As Object = CObj(Field(Of Control)(frm, "tbDoc1_OCX")).ActiveDocument.ActiveSheet
            sheet.Range("C12").Value = "F-3"
            sheet.Range("D12").Value = "S Rao"
            Field(Of Button)(frm, "btn_save").PerformClick()
            Dim saved = Rows("SELECT * FROM Form_SH2")
            Assert.True(1 = saved.Rows.Count, String.Join(" | ", Messages))
            Assert.Equal({"F-3", "S Rao"}, {CStr(saved.Rows(0)("Folio_No")), CStr(saved.Rows(0)("P_Name"))})
        End Sub
        <Fact>
        Public Sub SweatEquityExcelLayoutSavesAnAllotmentWithNoDateOfPassingTheResolution()
            ' Copies every workbook in the test output folder beside the program, skipping any
            ' already there.
            For Each f In IO.Directory.GetFiles(AppDomain.CurrentDomain.BaseDirectory, "*.xls*")
                Dim t = IO.Path.Combine(Application.StartupPath, IO.Path.GetFileName(f))
                If Not IO.File.Exists(t) Then IO.File.Copy(f, t)
            Next
            Dim frm = Open(New FormSH_3Excel)
            frm.sendoption(0, 0)
            frm.Show()
            For i As Integer = 1 To 20
                Pump()
                Threading.Thread.Sleep(30)
            Next
            ' Every column the sheet asks for, and F (date of passing the resolution) left blank.
            Dim sheet As Object = Member(Of Object)(frm, "AxFramerControl2").ActiveDocument.ActiveSheet
            ' Each entry is a cell address and value separated by "=", split on that character.
            For Each cell In {"D2=K Das", "E2=Allottee", "I2=100", "J2=C-1", "K2=10", "L2=10", "M2=1000", "N2=1000", "O2=None", "P2=1 year", "T2=10", "U2=Book value", "V2=A Valuer"}
                sheet.Range(cell.Split("="c)(0)).Value = cell.Split("="c)(1)
            Next
            sheet.Range("S2").Value = New Date(2026, 5, 1)
            Member(Of Button)(frm, "btn_save").PerformClick()
            ' The resolution date column stores 0 when its cell is left blank, so the one row
            ' reads as the allottee name followed by 0.
            Assert.Equal({"K Das|0"}, Rows("SELECT * FROM Tbl_SHReg3").Rows.Cast(Of DataRow).Select(Function(r) CStr(r("Allottee_Name")) & "|" & CStr(r("Date_Passing_Board_Resolustion"))))
        End Sub
        <Fact>
        Public Sub SweatEquityOptionsExcelLayoutListsThePeriodChosenAndRefusesAReversedOne()
            ' Seeds one grant whose vesting date lies inside the later, accepted period.
            Assert.True(New W23ACDALC.BaseDALC(1).Delete("INSERT INTO RegisterSH_6 (Name_of_the_Grant, Date_on_which_the_Option_Vested) VALUES ('R Iyer', 20260701)", BrasatiaException.BrasatiaException.getNewObject()))
            IO.File.Copy(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "sh_6.xls"), IO.Path.Combine(Application.StartupPath, "sh_6.xls"), True)
            Dim frm = Open(New FormSH_6_Excel)
            frm.sendoption(0, 0)
            frm.Show()
            For i As Integer = 1 To 20
                Pump()
                Threading.Thread.Sleep(30)
            Next
            Dim sheet As Object = Member(Of Object)(frm, "frmWorksheet1").ActiveDocument.ActiveSheet
            ' Writing an empty string leaves the cell empty, and it reads back as Nothing. The
            ' Null check then means the refused period listed no grant there.
            sheet.Range("M2000").Value = ""
            ' Both pickers are ticked before their values are set. dtp_from takes the first date
            ' and dtp_Dated the last, and OK lists the period.
            Dim period = Sub(first As Date, last As Date)
                             Member(Of DateTimePicker)(frm, "dtp_from").Checked = True
                             Member(Of DateTimePicker)(frm, "dtp_Dated").Checked = True
                             Member(Of DateTimePicker)(frm, "dtp_from").Value = first
                             Member(Of DateTimePicker)(frm, "dtp_Dated").Value = last
                             Member(Of Button)(frm, "btn_OK").PerformClick()
                         End Sub
            ' A period ending before it starts, in the same year, is refused and nothing is listed.
            period(New Date(2026, 12, 31), New Date(2026, 4, 1))
            ' The refusal is a message starting with "Date:".
            Assert.Contains(Messages, Function(m) m.StartsWith("Date:"))
            Assert.Null(sheet.Range("M2000").Value)
            ' The period that holds the grant lists it.
            sheet.Range("M2000").Value = ""
            period(New Date(2026, 4, 1), New Date(2026, 12, 31))
            Assert.Equal("R Iyer", CStr(sheet.Range("M2000").Value))
        End Sub
        ' Each Excel layout writes the saved rows of its register into the workbook (first data row, the cells named).
        <Theory>
        <InlineData("FrmCHGExcel", "INSERT INTO CHG_7 (S_No, ChargeId, Date_Creation, Amount, Name) VALUES (1, 'CH-7', 20260401, 500000, 'State Bank')", "B9 C9 G9 H9", "CH-7|01/04/2026|500000|State Bank")>
        <InlineData("FormSH_3Excel", "INSERT INTO Tbl_SHReg3 (Allottee_Name, Issue_Date) VALUES ('K Das', 20260501)", "D2 H2", "K Das|01/05/2026")>
        <InlineData("Frm_MBPExcel1", "INSERT INTO tbl_RegisterMBP (Person_Name, date_Passing) VALUES ('N Shah', 20260501)", "E2 O2", "N Shah|01/05/2026")>
        <InlineData("FrmMBP_3Excel", "INSERT INTO tbl_RegisterMBP_3 (NamePerson, DateResoulation) VALUES ('P Rao', 20260501)", "N15 Y15", "P Rao|01/05/2026")>
        Public Sub ExcelLayoutsFillTheWorkbookFromTheSavedRows(ByVal name As String, ByVal sql As String, ByVal cells As String, ByVal expected As String)
            ' Each case seeds one row with raw SQL, then copies the workbooks beside the program.
            Assert.True(New W23ACDALC.BaseDALC(1).Delete(sql, BrasatiaException.BrasatiaException.getNewObject()))
            For Each f In IO.Directory.GetFiles(AppDomain.CurrentDomain.BaseDirectory, "*.xls*")
                Dim t = IO.Path.Combine(Application.StartupPath, IO.Path.GetFileName(f))
                If Not IO.File.Exists(t) Then IO.File.Copy(f, t)
            Next
            ' The layout class is created by name from the assembly holding FrmCHGExcel, under the
            ' NORROTIA namespace. sendoption is called late-bound because the type is only known
            ' at run time.
            Dim frm As Form = Open(CType(Activator.CreateInstance(GetType(FrmCHGExcel).Assembly.GetType("NORROTIA." & name)), Form))
            CObj(frm).sendoption(0, 0)
            frm.Show()
            ' For each space-separated cell address, reads the value from the first document
            ' control in the form's control tree that has a document loaded. The values are joined
            ' with "|". With no loaded document, FirstOrDefault gives Nothing and CStr makes it an
            ' empty string.
            Dim read = Function() String.Join("|", cells.Split(" "c).Select(Function(c) CStr(AllControls(frm).Where(Function(x) x.GetType().Name = "AxFramerControl" AndAlso CObj(x).ActiveDocument IsNot Nothing).Select(Function(x) CObj(x).ActiveDocument.ActiveSheet.Range(c).Value).FirstOrDefault())))
            ' Polls up to 50 times, 50 ms apart, until the joined cells equal the expected text;
            ' the final assertion reports the last read.
            For i As Integer = 1 To 50
                Pump()
                If read() = expected Then Exit For
                Threading.Thread.Sleep(50)
            Next
            Assert.Equal(expected, read())
        End Sub
        <Fact>
        Public Sub LoansExcelLayoutReloadedForAShorterPeriodShowsOnlyItsRows()
            ' Two loans: one dated inside the shorter period set below and one after it. The
            ' second is expected at E3, the row below the first.
            Assert.True(New W23ACDALC.BaseDALC(1).Delete("INSERT INTO tbl_RegisterMBP (Person_Name, date_Passing) VALUES ('N Shah', 20260501)", BrasatiaException.BrasatiaException.getNewObject()))
            Assert.True(New W23ACDALC.BaseDALC(1).Delete("INSERT INTO tbl_RegisterMBP (Person_Name, date_Passing) VALUES ('P Rao', 20260901)", BrasatiaException.BrasatiaException.getNewObject()))
            For Each f In IO.Directory.GetFiles(AppDomain.CurrentDomain.BaseDirectory, "*.xls*")
                Dim t = IO.Path.Combine(Application.StartupPath, IO.Path.GetFileName(f))
                If Not IO.File.Exists(t) Then IO.File.Copy(f, t)
            Next
            Dim frm = Open(New Frm_MBPExcel1)
            frm.sendoption(0, 0)
            frm.Show()
            Dim dso As Object = Member(Of Control)(frm, "AxFramerControl4")
            For i As Integer = 1 To 50
                Pump()
                If dso.ActiveDocument IsNot Nothing AndAlso CStr(dso.ActiveDocument.ActiveSheet.Range("E3").Value) = "P Rao" Then Exit For
                Threading.Thread.Sleep(50)
            Next
            Dim sheet As Object = dso.ActiveDocument.ActiveSheet
            Assert.Equal("P Rao", CStr(sheet.Range("E3").Value))
            ' The period April to June holds the first loan only: the second is no longer on the sheet.
            Member(Of DateTimePicker)(frm, "dtp_Dated").Checked = True
            Member(Of DateTimePicker)(frm, "dtp_Dated").Value = New Date(2026, 4, 1)
            Member(Of DateTimePicker)(frm, "dtp_from").Checked = True
            Member(Of DateTimePicker)(frm, "dtp_from").Value = New Date(2026, 6, 30)
            Member(Of Button)(frm, "btn_OK").PerformClick()
            Pump()
            Assert.Equal("N Shah", CStr(sheet.Range("E2").Value))
            ' Reloaded, E2 keeps the first loan and E3 is empty, so rows outside the period are
            ' removed from the sheet, not left behind.
            Assert.Null(sheet.Range("E3").Value)
        End Sub
        <Fact>
        Public Sub LoansRegisterSavesAListedLoanWithoutTransactionDateAndMarksDatesOutOfOrder()
            Assert.True(New W23ACDALC.BaseDALC(1).Delete("INSERT INTO tbl_RegisterMBP (Nature_Tras, Person_Name) VALUES ('Loan', 'N Shah')", BrasatiaException.BrasatiaException.getNewObject()))
            ' The register holds a loan, so its menu item asks for the year.
            Answers(GetType(selectdate)) = Sub(f)
                                               Member(Of DateTimePicker)(f, "dtp_from").Value = New Date(2026, 4, 1)
                                               Member(Of DateTimePicker)(f, "dtp_to").Value = New Date(2027, 3, 31)
                                               Member(Of Button)(f, "btn_OK").PerformClick()
                                           End Sub
            Dim frm = Launch(Of Form_MBP)("MBPToolStripMenuItem")
            Dim grid = Field(Of DataGridView)(frm, "grd__reg_FormCHG4")
            Dim worker = Member(Of System.ComponentModel.BackgroundWorker)(frm, "BackgroundWorker1")
            For i = 1 To 100
                Pump()
                If Not worker.IsBusy Then Exit For
                Threading.Thread.Sleep(30)
            Next
            ' Bound first, as in the loans test above (Mono binds the grid when its binding context is first read).
            Dim bound = grid.BindingContext
            ' The seeded loan is listed in row 0, so the new loan is typed into row 1.
            Assert.Equal("N Shah", CStr(grid.Rows(0).Cells(4).Value))
            ' A loan typed below the listed one, which has no transaction date: both are saved.
            TypeIn(grid, 1, 4, "XYZ Ltd")
            TypeIn(grid, 1, 2, "Loan")
            ' Column 10 (resolution date) is typed before column 3 (transaction date). Here the
            ' resolution comes five days after the transaction, so the order is valid.
            TypeIn(grid, 1, 10, New Date(2026, 6, 15).ToString("d"))
            TypeIn(grid, 1, 3, New Date(2026, 6, 10).ToString("d"))
            Field(Of Button)(frm, "btn_save").PerformClick()
            Pump()
            Dim saved = Rows("SELECT * FROM tbl_RegisterMBP ORDER BY Id")
            Assert.True(2 = saved.Rows.Count, String.Join(" | ", Messages))
            ' The listed loan with no transaction date stores 0 and is still saved; the new loan
            ' stores its typed transaction date.
            Assert.Equal({0L, 20260610L}, saved.Rows.Cast(Of DataRow).Select(Function(r) CLng(r("Date_Mur"))))
            ' A resolution date (10) before the transaction date (3) is marked and not saved.
            TypeIn(grid, 1, 10, New Date(2026, 6, 1).ToString("d"))
            Field(Of Button)(frm, "btn_save").PerformClick()
            Pump()
            ' A resolution date before the transaction date turns cell 10 red, and the stored
            ' resolution date keeps its earlier valid value.
            Assert.Equal(Drawing.Color.Red, grid.Rows(1).Cells(10).Style.BackColor)
            Assert.Equal(20260615L, CLng(Rows("SELECT * FROM tbl_RegisterMBP ORDER BY Id").Rows(1)("date_Passing")))
        End Sub
        <Fact>
        Public Sub ContractsRegisterSavesBothGridsAndListsThemOnReopen()
            ' MBP-4 from its menu item, which gives no period: every saved row is listed.
            Dim frm = Launch(Of RegisterMBP_4)("MBP_4ToolStripMenuItem")
            ' The contract goes into the first grid (party 3, meeting date 8, amount 15) and the
            ' interest entry into the second grid (1, 2 and date 4). One save stores both grids.
            Dim grid = Member(Of DataGridView)(frm, "DgvDirconcerned")
            TypeIn(grid, 0, 3, "Nova Traders")
            TypeIn(grid, 0, 8, New Date(2026, 9, 15).ToString("d"))
            TypeIn(grid, 0, 15, "120000")
            Dim grid2 = Member(Of DataGridView)(frm, "DataGridMBP_4ii")
            TypeIn(grid2, 0, 1, "Orion Ltd")
            TypeIn(grid2, 0, 2, "K Iyer")
            TypeIn(grid2, 0, 4, New Date(2026, 6, 1).ToString("d"))
            Dim save = Member(Of Button)(frm, "btnSave")
            Assert.True(Reachable(save))
            save.PerformClick()
            Pump()
            Dim saved = Rows("SELECT * FROM tbl_RegisterMBP_4")
            Assert.True(1 = saved.Rows.Count, String.Join(" | ", Messages))
            ' The meeting date is compared as the text of its stored year-month-day integer.
            Assert.Equal({"Nova Traders", "20260915"}, {CStr(saved.Rows(0)("Party_Name")), CStr(saved.Rows(0)("Date_ofmeeting"))})
            Assert.Equal(20260601L, CLng(Rows("SELECT * FROM tbl_RegisterMBP_42").Rows.Cast(Of DataRow).Single()("dateofInterst")))
            ' A second save updates, not adds.
            save.PerformClick()
            Pump()
            ' Still one row after the second press, so the save keys on the stored row rather than
            ' inserting again.
            Assert.Equal(1, Rows("SELECT * FROM tbl_RegisterMBP_4").Rows.Count)
            frm.Close()
            frm = Launch(Of RegisterMBP_4)("MBP_4ToolStripMenuItem")
            grid = Member(Of DataGridView)(frm, "DgvDirconcerned")
            grid2 = Member(Of DataGridView)(frm, "DataGridMBP_4ii")
            Assert.Equal({"Nova Traders", "Orion Ltd"}, {CStr(grid.Rows(0).Cells(3).Value), CStr(grid2.Rows(0).Cells(1).Value)})
            ' Reopened, the meeting date cell holds a value CDate turns back into the saved date.
            Assert.Equal(New Date(2026, 9, 15), CDate(grid.Rows(0).Cells(8).Value))
        End Sub
        <Fact>
        Public Sub SweatEquityOptionsRegisterSavesARowThatItsExcelLayoutShows()
            ' SH-6 from its menu item (normal layout), on an empty register.
            Dim frm = Launch(Of FormSH_6)("SH_6ToolStripMenuItem")
            Dim grid = Member(Of DataGridView)(frm, "grd__reg_FormSH2")
            TypeIn(grid, 0, 2, "10")
            TypeIn(grid, 0, 4, New Date(2026, 7, 1).ToString("d"))
            TypeIn(grid, 0, 6, New Date(2026, 8, 1).ToString("d"))
            ' Each button name is passed as the assertion message, so a failure names the button
            ' that could not be reached.
            For Each b In {"btn_save", "btn_NView", "btn_Close"}
                Assert.True(Reachable(Field(Of Button)(frm, b)), b)
            Next
            Field(Of Button)(frm, "btn_save").PerformClick()
            Pump()
            Dim saved = Rows("SELECT * FROM RegisterSH_6")
            Assert.True(1 = saved.Rows.Count, String.Join(" | ", Messages))
            Assert.Equal(20260701L, CLng(saved.Rows(0)("Date_on_which_the_Option_Vested")))
            ' After the save the grid is listed again and keeps the typed value in column 2.
            Assert.Equal("10", CStr(grid.Rows(0).Cells(2).Value))
            frm.Close()
            ' The Excel layout from the same menu item, for the period asked, writes the saved row.
            IO.File.Copy(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "sh_6.xls"), IO.Path.Combine(Application.StartupPath, "sh_6.xls"), True)
            ' With the format chooser answered for the spreadsheet and the period answered, the
            ' same menu item opens the spreadsheet layout of the register instead of its grid.
            Answers(GetType(SelectFormat)) = Sub(f)
                                                  Member(Of RadioButton)(f, "rb_excel").Checked = True
                                                  Member(Of Button)(f, "btn_OK").PerformClick()
                                              End Sub
            Answers(GetType(selectdate)) = Sub(f)
                                               Member(Of DateTimePicker)(f, "dtp_from").Value = New Date(2026, 4, 1)
                                               Member(Of DateTimePicker)(f, "dtp_to").Value = New Date(2027, 3, 31)
                                               Member(Of Button)(f, "btn_OK").PerformClick()
                                           End Sub
            Dim sheet As Object = Member(Of Object)(Launch(Of FormSH_6_Excel)("SH_6ToolStripMenuItem"), "frmWorksheet1").ActiveDocument.ActiveSheet
            ' The check comes before the pump, so a sheet already written exits at once; otherwise
            ' it polls up to 50 times, 50 ms apart.
            For i = 1 To 50
                If CStr(sheet.Range("E2000").Value) <> "" Then Exit For
                Pump()
                Threading.Thread.Sleep(50)
            Next
            ' The layout writes the stored vesting date as year-month-day text with dashes.
            Assert.Equal("2026-07-01", CStr(sheet.Range("E2000").Value))
            ' A row typed in the sheet is saved; Export writes the sheet to the file the user names.
            Dim excel = gg_MdiMain.MdiChildren.OfType(Of FormSH_6_Excel)().Single()
            ' Row 2001, below the listed row at 2000, gets a new grant: name in M, numbers in N,
            ' H, P, Q, T, U and V, and the vesting date in E.
            For Each cell In {"M2001=R Iyer", "N2001=20", "E2001=2026-09-01", "H2001=5", "P2001=12.5", "Q2001=5", "T2001=0", "U2001=15", "V2001=0"}
                sheet.Range(cell.Split("="c)(0)).Value = cell.Split("="c)(1)
            Next
            Member(Of Button)(excel, "btn_save").PerformClick()
            ' The row saved from the grid has no grant name, so it reads as an empty string; the
            ' typed row follows with its name.
            Assert.Equal({"", "R Iyer"}, Rows("SELECT * FROM RegisterSH_6 ORDER BY Id").Rows.Cast(Of DataRow).Select(Function(r) CStr(r("Name_of_the_Grant"))))
            Dim target = SaveAs("sh_6", "sh6.xls")
            Member(Of Button)(excel, "btn_export").PerformClick()
            Assert.Contains("R Iyer", IO.File.ReadAllText(target))
            ' Reopened from its menu item, the listed rows save again with their dates and a row added.
            Answers.Remove(GetType(SelectFormat))
            frm = Launch(Of FormSH_6)("SH_6ToolStripMenuItem")
            grid = Member(Of DataGridView)(frm, "grd__reg_FormSH2")
            ' Rows 0 and 1 are the listed entries, so the third grant goes into row 2.
            TypeIn(grid, 2, 2, "30")
            TypeIn(grid, 2, 4, New Date(2026, 10, 1).ToString("d"))
            Field(Of Button)(frm, "btn_save").PerformClick()
            Pump()
            saved = Rows("SELECT * FROM RegisterSH_6 ORDER BY Id")
            ' Ordered by id, the three vesting dates are the grid row, the sheet row and the new
            ' row. Row 0 also keeps the exercise date it was first saved with.
            Assert.Equal({20260701L, 20260901L, 20261001L}, saved.Rows.Cast(Of DataRow).Select(Function(r) CLng(r("Date_on_which_the_Option_Vested"))))
            Assert.Equal(20260801L, CLng(saved.Rows(0)("Date_on_which_the_Option_was_Exercised")))
        End Sub
        <Fact>
        Public Sub SweatEquityRegisterSearchIsWhereAUserReachesItAndAsksForThePeriod()
            ' The search button must be reachable. Pressed with no period set, it raises a message
            ' that starts with the text the assertion names.
            Dim frm = Launch(Of FormSH_3)("SH_3ToolStripMenuItem")
            Dim search = Member(Of Button)(frm, "btn_OK")
            Assert.True(Reachable(search))
            search.PerformClick()
            Assert.Contains(Messages, Function(m) m.StartsWith(" فترة التحليل"))
        End Sub
        <Fact>
        Public Sub SweatEquityRegisterNumbersItsEntriesSavesThemAndListsThemOnReopen()
            ' SH-3 from its menu item, on an empty register.
            Dim start = Globalization.CultureInfo.CurrentCulture
            Dim frm = Launch(Of FormSH_3)("SH_3ToolStripMenuItem")
            Dim grid = Member(Of DataGridView)(frm, "grd__reg_FormSH2")
            TypeIn(grid, 0, 2, "Group A")
            Dim save = Member(Of Button)(frm, "btn_save")
            Assert.True(Reachable(save))
            ' The entry number (read-only column 1) is given; the dates are still asked for.
            Assert.Equal("1", CStr(grid.Rows(0).Cells(1).Value))
            save.PerformClick()
            Assert.Equal(0, Rows("SELECT * FROM Tbl_SHReg3").Rows.Count)
            ' Columns 5, 6 and 7 get dates whose day equals the column number, so column 7, the
            ' issue date, is day 7. The count columns get 1, and columns 16 and 18 a date a year
            ' later.
            Dim fill = Sub(row As Integer)
                           For Each c In {5, 6, 7}
                               TypeIn(grid, row, c, New Date(2026, 8, c).ToString("d"))
                           Next
                           For Each c In {8, 9, 10, 11, 12, 19, 21}
                               TypeIn(grid, row, c, "1")
                           Next
                           TypeIn(grid, row, 16, New Date(2027, 9, 1).ToString("d"))
                           TypeIn(grid, row, 18, New Date(2027, 9, 1).ToString("d"))
                       End Sub
            fill(0)
            save.PerformClick()
            Pump()
            Dim saved = Rows("SELECT * FROM Tbl_SHReg3")
            Assert.True(1 = saved.Rows.Count, String.Join(" | ", Messages))
            Assert.Equal({"1", "Group A", "20260807"}, {CStr(saved.Rows(0)("Refernce_Contract_Entry")), CStr(saved.Rows(0)("Allottee_Name")), CStr(saved.Rows(0)("Issue_Date"))})
            ' A second entry typed into the grid's new row in the same session is numbered and saved too.
            TypeIn(grid, 1, 2, "Group B")
            fill(1)
            save.PerformClick()
            Pump()
            Assert.True(2 = Rows("SELECT * FROM Tbl_SHReg3").Rows.Count, String.Join(" | ", Messages))
            frm.Close()
            ' The date-range dialog is answered by pressing OK with its default values, which must
            ' cover the saved entries for both to be listed.
            Answers(GetType(selectdate)) = Sub(f) Member(Of Button)(f, "btn_OK").PerformClick()
            frm = Launch(Of FormSH_3)("SH_3ToolStripMenuItem")
            grid = Member(Of DataGridView)(frm, "grd__reg_FormSH2")
            Assert.Equal({"1", "Group A", "2", "Group B"}, {CStr(grid.Rows(0).Cells(1).Value), CStr(grid.Rows(0).Cells(2).Value), CStr(grid.Rows(1).Cells(1).Value), CStr(grid.Rows(1).Cells(2).Value)})
            ' The reopened first row carries a stored id greater than 0 in column 0, so the next
            ' save updates it.
            Assert.True(CInt(grid.Rows(0).Cells(0).Value) > 0)
            ' The reopened entries save again as they stand.
            Member(Of Button)(frm, "btn_save").PerformClick()
            Pump()
            Assert.Equal({"Group A|20260807", "Group B|20260807"}, Rows("SELECT * FROM Tbl_SHReg3 ORDER BY Id").Rows.Cast(Of DataRow).Select(Function(r) CStr(r("Allottee_Name")) & "|" & CStr(r("Issue_Date"))))
            ' A director master opened from its launcher, then SH-3 made the active screen again by Ctrl+F6 as
            ' Mono handles it (only the director master's Deactivate is raised): SH-3 shows and reads its dates day
            ' first again, the one typed and those it listed.
            Dim director = Launch(Of Frm_DirectorMas)("DirectorsInforamtionMenuItem")
            ' ProcessCmdKey is protected, so it is invoked through reflection with an empty
            ' message and Ctrl+F6, the key for moving to the next MDI child.
            GetType(Form).GetMethod("ProcessCmdKey", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(director, {New Windows.Forms.Message(), Keys.Control Or Keys.F6})
            Pump()
            Assert.Same(frm, gg_MdiMain.ActiveMdiChild)
            ' The new row's issue date defaults to today and must be formatted day first, which
            ' shows the day-first culture is back in force for SH-3.
            Assert.Equal(Date.Today.ToString("dd/MM/yyyy"), grid.Rows(grid.NewRowIndex).Cells(7).FormattedValue)
            TypeIn(grid, 0, 7, New Date(2026, 10, 16).ToString("d"))
            Member(Of Button)(frm, "btn_save").PerformClick()
            Pump()
            ' Ordered by id, the first entry now holds the date typed into its issue column and
            ' the second keeps its day-7 issue date.
            Assert.Equal({20261016L, 20260807L}, Rows("SELECT * FROM Tbl_SHReg3 ORDER BY Id").Rows.Cast(Of DataRow).Select(Function(r) CLng(r("Issue_Date"))))
            ' A window that a launcher opens beside the screens (E-Forms > Filing Dtls) runs under the program's
            ' culture; once it is closed, SH-3 shows its dates day first again.
            Member(Of ToolStripMenuItem)(gg_MdiMain, "__n2d88972e9536ba54deed37db").PerformClick()
            Pump()
            ' While the launched window is open, the current culture equals the one captured at
            ' the start.
            Assert.Equal(start.Name, Globalization.CultureInfo.CurrentCulture.Name)
            Application.OpenForms.OfType(Of frmWrdAutomation)().Single().Close()
            ' A few pumps let the close and the reactivation of SH-3 run before the new row is
            ' read again.
            For i = 1 To 3
                Pump()
                Threading.Thread.Sleep(30)
            Next
            Assert.Equal(Date.Today.ToString("dd/MM/yyyy"), grid.Rows(grid.NewRowIndex).Cells(7).FormattedValue)
            ' A chooser that a launcher opens while SH-3 is active (SH-6's format choice) runs under the program's culture.
            Dim chooserCulture As String = Nothing
            ' The format chooser only records the culture it runs under and closes, so no layout
            ' is chosen.
            Answers(GetType(SelectFormat)) = Sub(f)
                                                 chooserCulture = Globalization.CultureInfo.CurrentCulture.Name
                                                 f.Close()
                                             End Sub
            ' SH-6 opened beside it and SH-3 closed first: SH-6, clicked on, still reads its dates day first, as it writes them.
            Dim sh6 = Launch(Of FormSH_6)("SH_6ToolStripMenuItem")
            Assert.Equal(start.Name, chooserCulture)
            ' SH-3 is activated and closed through its own button first, then SH-6 is activated,
            ' so only SH-6 is left to handle the dates.
            frm.Activate()
            Field(Of Button)(frm, "btn_Close").PerformClick()
            sh6.Activate()
            Pump()
            grid = Member(Of DataGridView)(sh6, "grd__reg_FormSH2")
            TypeIn(grid, 0, 2, "10")
            ' One date uses the current short pattern and the other is typed as literal day-first
            ' text. Both must be stored as the same month, on days 1 and 16.
            TypeIn(grid, 0, 4, New Date(2023, 10, 1).ToString("d"))
            TypeIn(grid, 0, 6, "16/10/2023")
            Field(Of Button)(sh6, "btn_save").PerformClick()
            Pump()
            Assert.Equal({"20231001|20231016"}, Rows("SELECT * FROM RegisterSH_6").Rows.Cast(Of DataRow).Select(Function(r) CStr(r("Date_on_which_the_Option_Vested")) & "|" & CStr(r("Date_on_which_the_Option_was_Exercised"))))
            ' With both closed, another screen (CHG-7) reads a date as the program's own culture writes it.
            Field(Of Button)(sh6, "btn_Close").PerformClick()
            Dim chg = Launch(Of FormCHG7)("CHG_75ToolStripMenuItem")
            grid = Member(Of DataGridView)(chg, "grd__reg_FormCHG4")
            TypeIn(grid, 0, 2, "CH-1")
            TypeIn(grid, 0, 3, New Date(2023, 6, 1).ToString("d"))
            ' The second date is formatted with the starting culture, so CHG-7 must read it under
            ' the program's own culture once SH-3 and SH-6 are closed.
            TypeIn(grid, 0, 4, New Date(2023, 6, 5).ToString("d", start))
            TypeIn(grid, 0, 7, "500000")
            Field(Of Button)(chg, "btn_save").PerformClick()
            Pump()
            Assert.True(1 = Rows("SELECT * FROM CHG_7").Rows.Count, String.Join(" | ", Messages))
            Assert.Equal(20230605L, CLng(Rows("SELECT * FROM CHG_7").Rows(0)("Date_Ragistrion")))
        End Sub
        <Fact>
        Public Sub SweatEquityRegisterRunsDayFirstExactlyWhileItIsTheActiveScreen()
            ' SH-3 with a row saved and listed again (its dates as dd/MM/yy text).
            Dim start = Globalization.CultureInfo.CurrentCulture.Name
            Dim sh3 = Launch(Of FormSH_3)("SH_3ToolStripMenuItem")
            Dim grid = Member(Of DataGridView)(sh3, "grd__reg_FormSH2")
            TypeIn(grid, 0, 2, "Group A")
            For Each c In {5, 6, 7, 16, 18}
                ' The date columns get day 10 plus the column number: columns 5, 6, 7, 16 and 18
                ' give days 15, 16, 17, 26 and 28, so the issue date in column 7 is day 17.
                TypeIn(grid, 0, c, New Date(2023, 11, 10 + c).ToString("d"))
            Next
            For Each c In {8, 9, 10, 11, 12, 19, 21}
                TypeIn(grid, 0, c, "1")
            Next
            Field(Of Button)(sh3, "btn_save").PerformClick()
            ' SH-3 and a director master switched by Ctrl+F6 and Ctrl+Shift+F6 as Mono handles them.
            Launch(Of Frm_DirectorMas)("DirectorsInforamtionMenuItem")
            For i = 1 To 8
                ' Eight presses alternate between forms: odd presses send Ctrl+F6 and even ones
                ' Ctrl+Shift+F6. After an odd press SH-3 must be active under en-GB, and after an
                ' even one the director master under the starting culture.
                GetType(Form).GetMethod("ProcessCmdKey", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(gg_MdiMain.ActiveMdiChild, {New Windows.Forms.Message(), Keys.Control Or Keys.F6 Or If(i Mod 2 = 0, Keys.Shift, Keys.None)})
                Pump()
                Assert.Equal(If(i Mod 2 = 1, "FormSH_3 en-GB", "Frm_DirectorMas " & start), gg_MdiMain.ActiveMdiChild.Name & " " & Globalization.CultureInfo.CurrentCulture.Name)
            Next
            ' SH-6, CHG-7 and MBP-3 opened beside them, MBP-3 closed by its Close button: SH-3 saves its row.
            Launch(Of FormSH_6)("SH_6ToolStripMenuItem")
            Launch(Of FormCHG7)("CHG_75ToolStripMenuItem")
            ' MBP-3 is opened and closed by its own button right away, so SH-3 is not the active
            ' form while the other screens open and close.
            Field(Of Button)(Launch(Of RegisterMBP_3)("MBP_3ToolStripMenuItem"), "btn_Close").PerformClick()
            Pump()
            TypeIn(grid, 0, 2, "Group B")
            Field(Of Button)(sh3, "btn_save").PerformClick()
            Pump()
            ' The table holds exactly one row, with the second name and the day-17 issue date,
            ' read under the day-first culture.
            Assert.Equal({"Group B|20231117"}, Rows("SELECT * FROM Tbl_SHReg3").Rows.Cast(Of DataRow).Select(Function(r) CStr(r("Allottee_Name")) & "|" & CStr(r("Issue_Date"))))
        End Sub
        <Fact>
        Public Sub InvestmentsRegisterSavesTheRowsTypedAndListsThemOnReopen()
            ' MBP-3 from its menu item; the register is empty, so no period is asked for.
            Dim frm = Launch(Of RegisterMBP_3)("MBP_3ToolStripMenuItem")
            Dim grid = Member(Of DataGridView)(frm, "grd__reg_FormCHG4")
            TypeIn(grid, 0, 4, New Date(2026, 5, 1).ToString("d"))
            TypeIn(grid, 0, 5, "K Rao")
            TypeIn(grid, 0, 7, "k@rao.in")
            ' The address is the note its button opens.
            Answers(GetType(Frm_Remark)) = Sub(f)
                                               Field(Of TextBox)(f, "txt_FootNote").Text = "12 MG Road"
                                               Field(Of Button)(f, "btn_Save").PerformClick()
                                           End Sub
            ClickCell(grid, 0, 6)
            TypeIn(grid, 1, 5, "S Iyer")
            TypeIn(grid, 1, 10, "Equity")
            TypeIn(grid, 1, 11, "500")
            Dim save = Member(Of Button)(frm, "btn_save")
            Assert.True(Reachable(save))
            save.PerformClick()
            Pump()
            ' The columns are selected in a fixed order so ItemArray positions are known: the
            ' first four are name, address, e-mail and investment date.
            Dim saved = Rows("SELECT NamePerson, Address, EmailId, DateInvestment, ClassSecurity, NumberSecurity FROM tbl_RegisterMBP_3 ORDER BY Id")
            Assert.True(2 = saved.Rows.Count, String.Join(" | ", Messages))
            Assert.Equal({"K Rao", "12 MG Road", "k@rao.in", "20260501"}, saved.Rows(0).ItemArray.Take(4).Select(Function(v) CStr(v)))
            Assert.Equal({"S Iyer", "Equity", "500"}, {CStr(saved.Rows(1)(0)), CStr(saved.Rows(1)(4)), CStr(saved.Rows(1)(5))})
            frm.Close()
            ' Reopened for the year chosen (the register now holds rows, so the period is asked for).
            Answers(GetType(selectdate)) = Sub(f)
                                               Member(Of DateTimePicker)(f, "dtp_from").Value = New Date(2026, 4, 1)
                                               Member(Of DateTimePicker)(f, "dtp_to").Value = New Date(2027, 3, 31)
                                               Member(Of Button)(f, "btn_OK").PerformClick()
                                           End Sub
            grid = Member(Of DataGridView)(Launch(Of RegisterMBP_3)("MBP_3ToolStripMenuItem"), "grd__reg_FormCHG4")
            Assert.Equal({"K Rao", "S Iyer"}, {CStr(grid.Rows(0).Cells(5).Value), CStr(grid.Rows(1).Cells(5).Value)})
            ' The reopened name cell keeps the address from the note in its Tag, not in a visible
            ' column.
            Assert.Equal("12 MG Road", CStr(grid.Rows(0).Cells(5).Tag))
            ' Shown for a period ticked on the screen: only the investment made in it.
            Dim frm2 = gg_MdiMain.MdiChildren.OfType(Of RegisterMBP_3)().Last()
            For Each p In {Member(Of DateTimePicker)(frm2, "dtp_Dated"), Member(Of DateTimePicker)(frm2, "dtp_from")}
                p.Checked = True
            Next
            ' As in the loans layout, dtp_Dated holds the start and dtp_from the end of the period
            ' that is ticked.
            Member(Of DateTimePicker)(frm2, "dtp_Dated").Value = New Date(2026, 4, 1)
            Member(Of DateTimePicker)(frm2, "dtp_from").Value = New Date(2026, 6, 30)
            Member(Of Button)(frm2, "btn_OK").PerformClick()
            ' Only the first investment falls in the period. The second grid row is the empty new
            ' row, so its name cell gives Nothing.
            Assert.Equal({"K Rao", Nothing}, grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(5).Value)))
        End Sub
        <Fact>
        Public Sub KmpRegisterExcelLayoutChecksTheTypedRowAndExportsIt()
            ' The KMP workbook must sit in an XBRLTemplate folder under the startup path, so the
            ' folder is created and the workbook copied there.
            Dim template = IO.Path.Combine(Application.StartupPath, "XBRLTemplate", "kmp1.xls")
            IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(template))
            IO.File.Copy(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "XBRLTemplate", "kmp1.xls"), template, True)
            Answers(GetType(SelectFormat)) = Sub(f)
                                                  Member(Of RadioButton)(f, "rb_excel").Checked = True
                                                  Member(Of Button)(f, "btn_OK").PerformClick()
                                              End Sub
            Dim frm = Launch(Of RegisterKmp_Ex)("RegisterToolStripMenuItem")
            Dim sheet As Object = Member(Of Object)(frm, "AxFramerControl2Kmpmoneyfin").ActiveDocument.ActiveSheet
            ' Row 6 gets the holding's name, counts, class, values and a day-first date as text,
            ' as a user would type them.
            For Each cell In {"B6=Acme Holdings", "C6=100", "D6=Equity", "E6=10", "F6=01/05/2026", "G6=1000", "H6=0", "J6=0", "K6=0", "L6=100"}
                sheet.Range(cell.Split("="c)(0)).Value = cell.Split("="c)(1)
            Next
            ' Save checks the typed row column by column (the register's own table is a hidden value).
            Dim save = Member(Of Button)(frm, "btn_save")
            Assert.True(Reachable(save))
            save.PerformClick()
            ' Export writes the sheet to the file the user names.
            Dim target = SaveAs("KMP_", "kmp.xls")
            Dim export = Member(Of Button)(frm, "btn_export")
            Assert.True(Reachable(export))
            export.PerformClick()
            Assert.Contains("Acme Holdings", IO.File.ReadAllText(target))
        End Sub
        <Fact>
        Public Sub KmpRegisterExcelLayoutOpenedWithNoDirectoryTakesDownItsWaitWindow()
            Dim template = IO.Path.Combine(Application.StartupPath, "XBRLTemplate", "kmp1.xls")
            IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(template))
            IO.File.Copy(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "XBRLTemplate", "kmp1.xls"), template, True)
            Answers(GetType(SelectFormat)) = Sub(f)
                                                  Member(Of RadioButton)(f, "rb_excel").Checked = True
                                                  Member(Of Button)(f, "btn_OK").PerformClick()
                                              End Sub
            ' Wait windows open before the launch are noted, so the check only fails if a wait
            ' window opened by this launch is still open after it.
            Dim before = Application.OpenForms.OfType(Of frm_wait)().ToList()
            Launch(Of RegisterKmp_Ex)("RegisterToolStripMenuItem")
            Assert.Empty(Application.OpenForms.OfType(Of frm_wait)().Except(before))
        End Sub
        <Fact>
        Public Sub TransfersAndKmpRegistersOpenWithTheirEntitysColumns()
            Dim sh10 = Open(New FormSH_10)
            sh10.sendoption(0, 0)
            sh10.Show()
            Dim grid = Field(Of DataGridView)(sh10, "grd_Register")
            Assert.True(grid.Columns.Contains("Folionumber"))
            ' Rows.Add returns the new index. The row is filled by column name with a folio and a
            ' date of passing.
            Dim row = grid.Rows(grid.Rows.Add())
            row.Cells("Folionumber").Value = "F-1"
            row.Cells("Dateofpassing").Value = New Date(2026, 3, 1)
            ' The save reaches the register's BLL; its table and column names are hidden values, so
            ' nothing is stored here.
            Field(Of Button)(sh10, "btn_save").PerformClick()
            ' The save produces exactly one message.
            Assert.Single(Messages)
            Dim kmp = Open(New FormRegister)
            ' The KMP register is started with an empty string and must still build its grid with
            ' the company-name column.
            kmp.sendoption("")
            kmp.Show()
            Assert.True(Field(Of DataGridView)(kmp, "grd_Register").Columns.Contains("NameComapny"))
        End Sub
        <Fact>
        Public Sub ShareCertificateRegisterMarksAnIssueBeforeTheOriginalShareDateAndSavesNothing()
            Dim frm = Open(New Register_SH_2)
            frm.sendoption(0, 0)
            frm.Show()
            Dim grid = Member(Of DataGridView)(frm, "grd__reg_FormSH2")
            Dim row = grid.Rows(grid.Rows.Add())
            row.Cells(2).Value = "F-8"
            ' The issue date in column 4 comes before the original share date typed as text in
            ' column 6, so cell 4 turns red and nothing is stored.
            row.Cells(4).Value = New Date(2026, 5, 2)
            row.Cells(6).Value = "10-Jun-2026"
            Field(Of Button)(frm, "btn_save").PerformClick()
            Assert.Equal(Drawing.Color.Red, row.Cells(4).Style.BackColor)
            Assert.Equal(0, Rows("SELECT * FROM Form_SH2").Rows.Count)
        End Sub
        <Fact>
        Public Sub ShareCertificateRegisterKeepsItsSerialNumbersWhenSavedAgain()
            Dim frm = Open(New Register_SH_2)
            frm.sendoption(0, 0)
            frm.Show()
            Pump()
            Dim grid = Member(Of DataGridView)(frm, "grd__reg_FormSH2")
            For Each folio In {"F-1", "F-2"}
                Dim row = grid.Rows(grid.Rows.Add())
                row.Cells(2).Value = folio
                row.Cells(4).Value = New Date(2026, 5, 2)
                ' Both rows get the same issue, original share and duplicate dates, so only their
                ' folios differ.
                row.Cells(6).Value = "01-May-2026"
                row.Cells(11).Value = "10-May-2026"
            Next
            Field(Of Button)(frm, "btn_save").PerformClick()
            Pump()
            ' Saved again as listed after the first save: each row keeps its own number.
            Field(Of Button)(frm, "btn_save").PerformClick()
            Pump()
            ' Ordered by folio, the two rows keep serial numbers 1 and 2 after the second save
            ' rather than being numbered again.
            Assert.Equal({1, 2}, Rows("SELECT S_No FROM Form_SH2 ORDER BY Folio_No").Rows.Cast(Of DataRow).Select(Function(r) CInt(r(0))).ToArray())
        End Sub
        <Fact>
        Public Sub ShareCertificateRegisterSavesADuplicateDatedAfterItsOwnIssueBelowAnOlderRow()
            Dim frm = Open(New Register_SH_2)
            frm.sendoption(0, 0)
            frm.Show()
            Pump()
            Dim grid = Member(Of DataGridView)(frm, "grd__reg_FormSH2")
            Dim first = grid.Rows(grid.Rows.Add())
            first.Cells(2).Value = "F-1"
            ' The first row's issue date comes after its original share date, so it is valid. The
            ' second row's duplicate, in column 11, comes after its own issue date, and both rows
            ' must be stored.
            first.Cells(4).Value = New Date(2026, 6, 1)
            first.Cells(6).Value = "01-May-2026"
            ' No original share date; issued on 2 May, its duplicate on 10 May.
            Dim second = grid.Rows(grid.Rows.Add())
            second.Cells(2).Value = "F-2"
            second.Cells(4).Value = New Date(2026, 5, 2)
            second.Cells(11).Value = "10-May-2026"
            Field(Of Button)(frm, "btn_save").PerformClick()
            Pump()
            Assert.True(2 = Rows("SELECT * FROM Form_SH2").Rows.Count, String.Join(" | ", Messages))
        End Sub
        ' Each Excel layout opens the workbook shipped beside the program (the runner's folder here)
        ' in its document control.
        <Theory>
        <InlineData("FrmCHGExcel")>
        <InlineData("FormSH_3Excel")>
        <InlineData("FrmMBP_3Excel")>
        <InlineData("Frm_MBPExcel1")>
        <InlineData("FormSHEX_10")>
        Public Sub ExcelLayoutsOpenTheirShippedWorkbook(ByVal name As String)
            Dim shipped = IO.Directory.GetFiles(AppDomain.CurrentDomain.BaseDirectory, "*.xls*").ToList()
            For Each f In shipped
                ' Each workbook's path keeps its subfolder under the test output folder, with that
                ' folder's prefix swapped for the startup path. The folders are created, and
                ' existing copies are kept.
                Dim t = f.Replace(AppDomain.CurrentDomain.BaseDirectory.TrimEnd(IO.Path.DirectorySeparatorChar), Application.StartupPath)
                IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(t))
                If Not IO.File.Exists(t) Then IO.File.Copy(f, t)
            Next
            Dim frm As Form = Open(CType(Activator.CreateInstance(GetType(FrmCHGExcel).Assembly.GetType("NORROTIA." & name)), Form))
            CObj(frm).sendoption(0, 0)
            frm.Show()
            For i = 1 To 20
                Pump()
                Threading.Thread.Sleep(30)
            Next
            ' At least one document control anywhere in the form's control tree must have a
            ' document loaded after the fixed wait.
            Assert.Contains(AllControls(frm), Function(c) c.GetType().Name = "AxFramerControl" AndAlso CObj(c).ActiveDocument IsNot Nothing)
        End Sub

        ''' <summary>
        ''' Walks the tree depth first: each child is yielded, followed by all its descendants. The
        ''' control passed in is not included itself.
        ''' </summary>
        Private Shared Function AllControls(ByVal c As Control) As IEnumerable(Of Control)
            Return c.Controls.Cast(Of Control)().SelectMany(Function(x) {x}.Concat(AllControls(x)))
        End Function
    End Class
End Namespace
