Imports System.IO
Imports System.Runtime.InteropServices

''' <summary>
''' Form that moves records between Form_SH3_BLL and the active sheet of the workbook hosted in
''' AxFramerControl2. Data rows start at sheet row 2. Column A holds a running number, B the record
''' id, and C through V the record fields; load_getdataInExcel writes this layout, and
''' check_MasterData and insert_rows read it back.
''' </summary>
Public Class FormSH_3Excel
    ''' <summary>
    ''' A new wait form is created for each load, save or delete, shown before the work and closed
    ''' afterwards. Application.DoEvents after Show and Close lets it paint or disappear, because
    ''' the work runs on the UI thread.
    ''' </summary>
    Dim waitForm As frm_wait
    ''' <summary>
    ''' OpenDocument sets this to AxFramerControl2 during Load. Load, save, delete and export all
    ''' reach the workbook through its ActiveDocument, so they depend on OpenDocument having run.
    ''' </summary>
    Dim docFramer As AxDSOFramer.AxFramerControl
    ''' <summary>
    ''' Assigned only in sendoption, so the opener has to call sendoption before the form loads for
    ''' OpenDocument to have a file to open.
    ''' </summary>
    Dim filePath As String
    ''' <summary>
    ''' dtTo and dtFrom hold dates as the numbers produced by UtilHelper.DateToNumber. rowCount is
    ''' the last sheet row to import: check_MasterData sets it to 1 plus the number of consecutive
    ''' data rows, so data in rows 2 to 4 with row 5 empty gives 4, and insert_rows then reads rows
    ''' 2 through 4.
    ''' </summary>
    Dim dtTo As Int32, dtFrom As Int32, rowCount As Integer
    ''' <summary>
    ''' Result of the last LoadMasterData call; load_getdataInExcel writes its "T" table into
    ''' the sheet.
    ''' </summary>
    Dim dsData As DataSet
    Dim recordIndex As Integer
    ''' <summary>
    ''' Each operation that needs it creates a new one and sets it to Nothing afterwards.
    ''' insert_rows uses the instance its caller created, so the rows it adds and the caller's later
    ''' Insert call go through the same object.
    ''' </summary>
    Dim sh3Bll As W23ACBLL.Form_SH3_BLL
    ''' <summary>
    ''' Workbook and sheet wrappers for the current operation. Each method reassigns them from
    ''' docFramer.ActiveDocument and calls Marshal.ReleaseComObject on them when finished, rather
    ''' than keeping them between operations.
    ''' </summary>
    Dim xlBook As Excel.Workbook
    Dim xlSheet As Excel.Worksheet
    ''' <summary>
    ''' A new one is made for each save or delete and handed to the BLL call; its DatabaseError text
    ''' is shown when Insert reports no rows.
    ''' </summary>
    Dim errObj As BrasatiaException.BrasatiaException
    ''' <summary>
    ''' deleteIds collects the positive ids from column B of the selected rows, for the database
    ''' delete. deleteRows collects every selected sheet row number, for delete_row to remove from
    ''' the sheet.
    ''' </summary>
    Dim deleteIds As ArrayList
    Dim deleteRows As ArrayList
    Dim extraList As ArrayList

    ''' <summary>
    ''' Called by the opening form before Show: applies the UI language, stores the incoming range
    ''' and points filePath at excel.xls in the application's startup folder. Form Load copies a
    ''' positive range back into the pickers.
    ''' </summary>
    Public Sub sendoption(ByVal dt_from As Integer, ByVal dt_to As Integer)
        UtilCls23AC.setLanguage(Me)
        dtFrom = dt_from
        dtTo = dt_to
        filePath = Application.StartupPath & "\excel.xls"
    End Sub

    ''' <summary>
    ''' Fetches records for UtilCls23AC.presentSherka, taking the range from the pickers rather than
    ''' from values stored earlier. With both pickers ticked, dtTo takes dtp_from and dtFrom takes
    ''' dtp_Dated, the same pairing Form Load uses when it fills the pickers from sendoption;
    ''' otherwise both are 0.
    ''' </summary>
    Public Sub LoadMasterData()
        sh3Bll = New W23ACBLL.Form_SH3_BLL
        If Me.dtp_Dated.Checked And Me.dtp_from.Checked Then
            dtTo = Convert.ToInt32(WebControlCS.UtilHelper.DateToNumber(Me.dtp_from.Value))
            dtFrom = Convert.ToInt32(WebControlCS.UtilHelper.DateToNumber(Me.dtp_Dated.Value))
        Else
            dtTo = 0
            dtFrom = 0
        End If
        ' The new DataSet replaces dsData; the sheet is not touched until load_getdataInExcel
        ' runs.
        dsData = sh3Bll.GetData_Form_SH3(dtFrom, dtTo, UtilCls23AC.presentSherka)
        sh3Bll = Nothing
    End Sub

    ''' <summary>
    ''' Shared by Form Load (through the worker) and the load button: fetches the records, then
    ''' writes them into the sheet, with the wait form shown around both steps.
    ''' </summary>
    Private Sub load_grid()
        waitForm = New frm_wait
        waitForm.Show()
        Application.DoEvents()
        Dim loadError As String = Nothing
        Try
            LoadMasterData()
            load_getdataInExcel()
        Catch ex As Exception
            loadError = ex.Message
        End Try
        waitForm.Close()
        Application.DoEvents()
        waitForm.Dispose()
        Application.DoEvents()
        If loadError IsNot Nothing Then
            MessageBox.Show(loadError, UtilCls23AC.msgCaptionFnd, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub
    '/////////////////////////////////////////////////////////////////////////////////////////
    '/////////////////////////////////////////////////////////////////////////////////////////
    Private Sub FormSH_3Excel_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized
        ' 1 is also the value check_MasterData starts from, meaning no data rows counted yet.
        rowCount = 1
        ' OpenDocument must run before the worker starts, because load_grid writes into the
        ' workbook that docFramer points at.
        OpenDocument_iniDocuments()
        ' The worker does no work of its own; it hands load_grid back to the UI thread (see
        ' BackgroundWorker1_DoWork).
        Me.BackgroundWorker1.RunWorkerAsync()
        ' Runs only when both stored numbers are positive. dtp_from receives dtTo and dtp_Dated
        ' receives dtFrom; LoadMasterData reads them back with the same pairing, so the range
        ' keeps its meaning provided both pickers are ticked when it runs.
        If dtFrom > 0 And dtTo > 0 Then
            Me.dtp_from.Value = WebControlCS.UtilHelper.NumberToDate(dtTo)
            Me.dtp_Dated.Value = WebControlCS.UtilHelper.NumberToDate(dtFrom)
        End If
    End Sub
    ''' <summary>
    ''' Adds and selects the tab page holding AxFramerControl2 before the workbook is opened in it.
    ''' </summary>
    Private Sub OpenDocument_iniDocuments()
        load_tbpage()
        '----------
        OpenDocument()
        '----------
    End Sub

    '''''''''------------------------------------------------------------------------------------------------------------------------
    '''''''''------------------------------------------------------------------------------------------------------------------------
    Public Sub OpenDocument()
        ' Every other method goes through docFramer, so this assignment decides which framer
        ' control holds the working sheet.
        docFramer = Me.AxFramerControl2
        ' A failed Open is ignored here. Load, save and delete catch the failure later when they
        ' fetch ActiveDocument, and show its message.
        Try
            docFramer.Open(filePath)
        Catch ex As Exception
        End Try
        Me.AxFramerControl2.Select()
        Application.DoEvents()
        Try
            ' Shows the framer's menus, title bar and toolbars. File Open is the one file command
            ' switched off, so save, save-as, close and print stay available from the framer, but
            ' no other file can be opened into it.
            docFramer.MenuAccelerators = True
            docFramer.Titlebar = True
            docFramer.Toolbars = True
            docFramer.Menubar = True
            docFramer.EnableFileCommand(DSOFramer.dsoFileCommandType.dsoFileSave) = True
            docFramer.EnableFileCommand(DSOFramer.dsoFileCommandType.dsoFileSaveAs) = True
            docFramer.EnableFileCommand(DSOFramer.dsoFileCommandType.dsoFileClose) = True
            docFramer.EnableFileCommand(DSOFramer.dsoFileCommandType.dsoFileOpen) = False
            docFramer.EnableFileCommand(DSOFramer.dsoFileCommandType.dsoFilePrint) = True
            Me.AxFramerControl2.Select()
            Application.DoEvents()
        Catch ex As Exception

        End Try
        Try
            ' Turns on sheet tabs, the formula bar and formula display in the hosting Excel
            ' window, then releases the wrapper; the next method that needs xlBook fetches it
            ' again.
            xlBook = docFramer.ActiveDocument
            xlBook.Application.ActiveWindow.DisplayWorkbookTabs = True
            xlBook.Application.DisplayFormulaBar = True
            xlBook.Application.ActiveWindow.DisplayFormulas = True
            System.Runtime.InteropServices.Marshal.ReleaseComObject(xlBook)
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' The designer builds tbDoc1 without adding it to tbcDocsCont. It is added and selected here,
    ''' so AxFramerControl2 sits on the visible tab when OpenDocument runs. Any error is swallowed.
    ''' </summary>
    Private Sub load_tbpage()
        Try
            Dim tbpage As TabPage
            tbpage = Me.tbDoc1
            tbpage.Text = "الاصدار"
            Me.tbcDocsCont.Controls.Add(tbpage)
            Me.tbcDocsCont.SelectedTab = tbpage

            Dim objFramer As AxDSOFramer.AxFramerControl
            objFramer = Me.AxFramerControl2
            objFramer.Menubar = True
            objFramer.Titlebar = True
            objFramer.EventsEnabled = True
            objFramer.ActivationPolicy = 1
            objFramer.Select()
        Catch ex As Exception
        End Try
    End Sub
    '/////////////////////////////////////////////////////////////////////////
    '///////////////////////////////////////////////////////////////////
    Private Sub insert_rows()
        Try
            For c As Integer = 2 To rowCount
                Try
                    ' Column B carries the id that load_getdataInExcel wrote, so rows that came
                    ' from the database go back with their id. A row typed in by the user gets
                    ' whatever NullToValue returns for an empty cell with "J".
                    sh3Bll.Data_From_SH3.Id = CLng(UtilCls23AC.NullToValue(xlSheet.Range("B" & CStr(c)).Value, "J"))
                    sh3Bll.Data_From_SH3.RefernceEntry = CStr(UtilCls23AC.NullToValue(xlSheet.Range("C" & CStr(c)).Value, "T"))
                    sh3Bll.Data_From_SH3.AlotteName = CStr(UtilCls23AC.NullToValue(xlSheet.Range("D" & CStr(c)).Value, "T"))
                    sh3Bll.Data_From_SH3.StatusAlotte = CStr(UtilCls23AC.NullToValue(xlSheet.Range("E" & CStr(c)).Value, "T"))
                    ' Emptiness is tested on xlBook.ActiveSheet while the value is read from
                    ' xlSheet; both are the same sheet because the caller assigns xlSheet from
                    ' xlBook.ActiveSheet. An empty date becomes 0, which load_getdataInExcel
                    ' treats as no date, so a blank F cell is saved as 0 and comes back blank on
                    ' reload.
                    If UtilCls23AC.NullToValue(xlBook.ActiveSheet.Range("F" & CStr(c)).Value, "T").Trim.Length > 0 Then
                        ' CDate parses the cell text and DateToNumber turns it into the stored
                        ' number. Text that does not parse throws, which stops the save before Insert.
                        sh3Bll.Data_From_SH3.DatePassresoulation = Convert.ToInt64(WebControlCS.UtilHelper.DateToNumber(CDate(UtilCls23AC.NullToValue(xlSheet.Range("F" & CStr(c)).Value, "T"))))
                    Else
                        sh3Bll.Data_From_SH3.DatePassresoulation = 0
                    End If
                    If UtilCls23AC.NullToValue(xlBook.ActiveSheet.Range("G" & CStr(c)).Value, "T").Trim.Length > 0 Then
                        sh3Bll.Data_From_SH3.DateSpacialReso = Convert.ToInt64(WebControlCS.UtilHelper.DateToNumber(CDate(UtilCls23AC.NullToValue(xlSheet.Range("G" & CStr(c)).Value, "T"))))
                    Else
                        sh3Bll.Data_From_SH3.DateSpacialReso = 0
                    End If
                    If UtilCls23AC.NullToValue(xlBook.ActiveSheet.Range("H" & CStr(c)).Value, "T").Trim.Length > 0 Then
                        sh3Bll.Data_From_SH3.DateIssue = Convert.ToInt64(WebControlCS.UtilHelper.DateToNumber(CDate(UtilCls23AC.NullToValue(xlSheet.Range("H" & CStr(c)).Value, "T"))))
                    Else
                        sh3Bll.Data_From_SH3.DateIssue = 0
                    End If
                    sh3Bll.Data_From_SH3.NumberEquity = CLng(UtilCls23AC.NullToValue(xlSheet.Range("I" & CStr(c)).Value, "J"))
                    sh3Bll.Data_From_SH3.CertifictaeNo = CStr(UtilCls23AC.NullToValue(xlSheet.Range("J" & CStr(c)).Value, "T"))
                    sh3Bll.Data_From_SH3.FaceValue = CDbl(UtilCls23AC.NullToValue(xlSheet.Range("K" & CStr(c)).Value, "E"))
                    sh3Bll.Data_From_SH3.PriceShare = CDbl(UtilCls23AC.NullToValue(xlSheet.Range("L" & CStr(c)).Value, "E"))
                    sh3Bll.Data_From_SH3.AmountPaidUp = CDbl(UtilCls23AC.NullToValue(xlSheet.Range("M" & CStr(c)).Value, "E"))
                    sh3Bll.Data_From_SH3.RecivedCash = CDbl(UtilCls23AC.NullToValue(xlSheet.Range("N" & CStr(c)).Value, "E"))
                    sh3Bll.Data_From_SH3.OtherCash = CStr(UtilCls23AC.NullToValue(xlSheet.Range("O" & CStr(c)).Value, "T"))
                    sh3Bll.Data_From_SH3.LockPeriod = CStr(UtilCls23AC.NullToValue(xlSheet.Range("P" & CStr(c)).Value, "T"))
                    ' Q, and S below, follow the same rule as F: a blank cell saves as 0.
                    If UtilCls23AC.NullToValue(xlBook.ActiveSheet.Range("Q" & CStr(c)).Value, "T").Trim.Length > 0 Then
                        sh3Bll.Data_From_SH3.DateOfExpary = Convert.ToInt64(WebControlCS.UtilHelper.DateToNumber(CDate(UtilCls23AC.NullToValue(xlSheet.Range("Q" & CStr(c)).Value, "T"))))
                    Else
                        sh3Bll.Data_From_SH3.DateOfExpary = 0
                    End If
                    sh3Bll.Data_From_SH3.Remarks = CStr(UtilCls23AC.NullToValue(xlSheet.Range("R" & CStr(c)).Value, "T"))
                    If UtilCls23AC.NullToValue(xlBook.ActiveSheet.Range("S" & CStr(c)).Value, "T").Trim.Length > 0 Then
                        sh3Bll.Data_From_SH3.Datejoning = Convert.ToInt64(WebControlCS.UtilHelper.DateToNumber(CDate(UtilCls23AC.NullToValue(xlSheet.Range("S" & CStr(c)).Value, "T"))))
                    Else
                        sh3Bll.Data_From_SH3.Datejoning = 0
                    End If
                    sh3Bll.Data_From_SH3.FairValue = CDbl(UtilCls23AC.NullToValue(xlSheet.Range("T" & CStr(c)).Value, "E"))
                    sh3Bll.Data_From_SH3.BasicValution = CStr(UtilCls23AC.NullToValue(xlSheet.Range("U" & CStr(c)).Value, "T"))
                    sh3Bll.Data_From_SH3.NameValuer = CStr(UtilCls23AC.NullToValue(xlSheet.Range("V" & CStr(c)).Value, "T"))

                    ' One call per sheet row; the caller calls Insert once, after every row has
                    ' been passed here.
                    sh3Bll.AddFrom_SH3()

                Catch ex As Exception
                    Throw
                End Try
            Next
        Catch ex As Exception
            Throw
        End Try
    End Sub
    '///////////////////////////////////////////////////////////////////////////////////////////////////
    'save data from excel 
    Private Sub Importdata_toExcel(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_save.Click
        Try
            ' If the framer holds no workbook, the error text is shown and nothing else runs.
            xlBook = docFramer.ActiveDocument
            xlSheet = xlBook.ActiveSheet
        Catch ex As Exception
            Dim RESPONC As System.Windows.Forms.DialogResult
            RESPONC = MessageBox.Show(ex.Message, UtilCls23AC.msgCaptionFnd, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try

        ' check_MasterData must run before insert_rows, because it sets rowCount, the last row
        ' insert_rows reads.
        If check_MasterData() = True Then
            waitForm = New frm_wait
            waitForm.Show()
            Application.DoEvents()
            errObj = BrasatiaException.BrasatiaException.getNewObject()
            sh3Bll = New W23ACBLL.Form_SH3_BLL
            Dim rowError As String = Nothing
            Try
                Me.insert_rows()
            Catch ex As Exception
                rowError = ex.Message
            End Try
            ' The COM wrappers are released before Insert; load_getdataInExcel fetches its own
            ' afterwards.
            Marshal.ReleaseComObject(xlBook)
            Marshal.ReleaseComObject(xlSheet)
            xlBook = Nothing
            xlSheet = Nothing
            ' A return above 0 counts as success. Otherwise errObj.DatabaseError is shown and the
            ' sheet keeps the user's edits.
            If rowError IsNot Nothing Then
                waitForm.Close()
                Application.DoEvents()
                MessageBox.Show(rowError, UtilCls23AC.msgCaptionFnd, MessageBoxButtons.OK, MessageBoxIcon.Error)
            ElseIf sh3Bll.Insert(UtilCls23AC.presentSherka, errObj) > 0 Then
                ' Reloading writes the fetched records back from row 2, including their ids in
                ' column B.
                LoadMasterData()
                load_getdataInExcel()
                waitForm.Close()
                Application.DoEvents()
                MessageBox.Show("تم اضافة السجلات بنجاح", UtilCls23AC.msgCaptionFnd, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                waitForm.Close()
                Application.DoEvents()
                Dim resp As System.Windows.Forms.DialogResult
                resp = MessageBox.Show(errObj.DatabaseError, UtilCls23AC.msgCaptionFnd, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            Marshal.ReleaseComObject(xlBook)
            Marshal.ReleaseComObject(xlSheet)
            xlBook = Nothing
            xlSheet = Nothing
        End If
        '----- 
        sh3Bll = Nothing
        waitForm.Dispose()
        Application.DoEvents()

    End Sub

    ''' <summary>
    ''' Writes each row of dsData's "T" table into the sheet from row 2 down. Column A gets the
    ''' running number grc - 1 (sheet row 4 shows 3), C to V get the fields, and B gets the id last.
    ''' Nothing is written when dsData or the table is missing; otherwise cells A to V below the
    ''' last record are cleared.
    ''' </summary>
    Private Sub load_getdataInExcel()
        Dim grc As Integer

        Try
            xlBook = docFramer.ActiveDocument
            xlSheet = xlBook.ActiveSheet
        Catch ex As Exception
            MessageBox.Show(ex.Message, UtilCls23AC.msgCaptionFnd, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try

        ' Row 1 is never written by this method.
        grc = 2
        Dim row As DataRow

        If Not dsData Is Nothing Then
            If dsData.Tables("T") Is Nothing = False Then

                xlBook = docFramer.ActiveDocument
                xlSheet = xlBook.ActiveSheet

                Dim rdDateReso As Decimal
                Dim rdDateSpecial As Decimal
                Dim rdDateIssue As Decimal
                Dim rdExpary As Decimal
                Dim rdDateJoning As Decimal
                For Each row In dsData.Tables("T").Rows

                    ' A row that throws is left partly written, but grc still advances, so each
                    ' later record keeps its own sheet row.
                    Try
                        xlSheet.Range("A" & CStr(grc)).Value = grc - 1
                        xlSheet.Range("C" & CStr(grc)).Value = UtilCls23AC.NullToValue(row.Item("RefernceEntry"), "T")
                        xlSheet.Range("D" & CStr(grc)).Value = UtilCls23AC.NullToValue(row.Item("AlotteName"), "T")
                        xlSheet.Range("E" & CStr(grc)).Value = UtilCls23AC.NullToValue(row.Item("StatusAlotte"), "T")
                        ' A stored date of 0 or less means no date, matching what insert_rows
                        ' saves for a blank cell, so the cell is cleared.
                        If UtilCls23AC.NullToValue(row.Item("DatePassresoulation"), "T") > 0 Then
                            rdDateReso = CDec(UtilCls23AC.NullToValue(row.Item("DatePassresoulation"), "T"))
                            ' The leading apostrophe makes Excel keep the text formatted with
                            ' UtilCls23AC.formatdateshort instead of converting it; insert_rows
                            ' parses it back with CDate.
                            xlSheet.Range("F" & CStr(grc)).Value = "'" & WebControlCS.UtilHelper.NumberToDate(rdDateReso).Date.ToString(UtilCls23AC.formatdateshort)
                        Else
                            xlSheet.Range("F" & CStr(grc)).Value = ""
                        End If
                        If UtilCls23AC.NullToValue(row.Item("DateSpacialReso"), "T") > 0 Then
                            rdDateSpecial = CDec(UtilCls23AC.NullToValue(row.Item("DateSpacialReso"), "T"))
                            xlSheet.Range("G" & CStr(grc)).Value = "'" & WebControlCS.UtilHelper.NumberToDate(rdDateSpecial).Date.ToString(UtilCls23AC.formatdateshort)
                        Else
                            xlSheet.Range("G" & CStr(grc)).Value = ""
                        End If
                        If UtilCls23AC.NullToValue(row.Item("DateIssue"), "T") > 0 Then
                            rdDateIssue = CDec(UtilCls23AC.NullToValue(row.Item("DateIssue"), "T"))
                            xlSheet.Range("H" & CStr(grc)).Value = "'" & WebControlCS.UtilHelper.NumberToDate(rdDateIssue).Date.ToString(UtilCls23AC.formatdateshort)
                        Else
                            xlSheet.Range("H" & CStr(grc)).Value = ""
                        End If
                        xlSheet.Range("I" & CStr(grc)).Value = UtilCls23AC.NullToValue(row.Item("NumberEquity"), "J")
                        xlSheet.Range("J" & CStr(grc)).Value = UtilCls23AC.NullToValue(row.Item("CertifictaeNo"), "T")
                        xlSheet.Range("K" & CStr(grc)).Value = UtilCls23AC.NullToValue(row.Item("FaceValue"), "E")
                        xlSheet.Range("L" & CStr(grc)).Value = UtilCls23AC.NullToValue(row.Item("PriceShare"), "E")
                        xlSheet.Range("M" & CStr(grc)).Value = UtilCls23AC.NullToValue(row.Item("AmountPaidUp"), "E")
                        xlSheet.Range("N" & CStr(grc)).Value = UtilCls23AC.NullToValue(row.Item("RecivedCash"), "E")
                        xlSheet.Range("O" & CStr(grc)).Value = UtilCls23AC.NullToValue(row.Item("OtherCash"), "T")
                        xlSheet.Range("P" & CStr(grc)).Value = UtilCls23AC.NullToValue(row.Item("LockPeriod"), "T")

                        If UtilCls23AC.NullToValue(row.Item("DateOfExpary"), "T") > 0 Then
                            rdExpary = CDec(UtilCls23AC.NullToValue(row.Item("DateOfExpary"), "T"))
                            xlSheet.Range("Q" & CStr(grc)).Value = "'" & WebControlCS.UtilHelper.NumberToDate(rdExpary).Date.ToString(UtilCls23AC.formatdateshort)
                        Else
                            xlSheet.Range("Q" & CStr(grc)).Value = ""
                        End If
                        xlSheet.Range("R" & CStr(grc)).Value = UtilCls23AC.NullToValue(row.Item("Remarks"), "T")
                        If UtilCls23AC.NullToValue(row.Item("Datejoning"), "T") > 0 Then
                            rdDateJoning = CDec(UtilCls23AC.NullToValue(row.Item("Datejoning"), "T"))
                            xlSheet.Range("S" & CStr(grc)).Value = "'" & WebControlCS.UtilHelper.NumberToDate(rdDateJoning).Date.ToString(UtilCls23AC.formatdateshort)
                        Else
                            xlSheet.Range("S" & CStr(grc)).Value = ""
                        End If
                        xlSheet.Range("T" & CStr(grc)).Value = UtilCls23AC.NullToValue(row.Item("FairValue"), "E")
                        xlSheet.Range("U" & CStr(grc)).Value = UtilCls23AC.NullToValue(row.Item("BasicValution"), "T")
                        xlSheet.Range("V" & CStr(grc)).Value = UtilCls23AC.NullToValue(row.Item("NameValuer"), "T")
                        ' The id goes into B last; insert_rows and delrecord read it from there.
                        xlSheet.Range("B" & CStr(grc)).Value = UtilCls23AC.NullToValue(row.Item("id"), "J")
                    Catch ex As Exception
                    End Try

                    grc = grc + 1
                Next
                xlSheet.Range("A" & CStr(grc) & ":V" & CStr(xlSheet.Rows.Count)).ClearContents()

                ' The wrappers are released only when the table was found; the fields are cleared
                ' below in either case.
                Marshal.ReleaseComObject(xlBook)
                Marshal.ReleaseComObject(xlSheet)

            End If
        End If
        xlBook = Nothing
        xlSheet = Nothing
    End Sub

    '///////////////////////////////////////////////////bn click 
    Private Sub getnewdata(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_OK.Click
        ' Check_date also stores dtTo and dtFrom, but load_grid replaces them in LoadMasterData,
        ' so here it acts only as a gate.
        If Check_date() = True Then
            Me.load_grid()
        End If
    End Sub
    ''' <summary>
    ''' Shows an error and returns False when either picker is unticked, or when dtp_from's date
    ''' falls before dtp_Dated's. For example, dtp_Dated on day 10 and dtp_from on day 5 gives a
    ''' DateDiff of 5, and dtp_from is earlier, so it is rejected; two equal dates give 0 and pass.
    ''' </summary>
    Private Function Check_date() As Boolean
        Check_date = True
        ' The values are stored before the ticks are checked, so a rejected check still changes
        ' dtTo and dtFrom, which newform passes on.
        dtTo = Convert.ToInt32(WebControlCS.UtilHelper.DateToNumber(Me.dtp_from.Value))
        dtFrom = Convert.ToInt32(WebControlCS.UtilHelper.DateToNumber(Me.dtp_Dated.Value))
        If Me.dtp_Dated.Checked = False Then
            Dim resp As System.Windows.Forms.DialogResult
            resp = MessageBox.Show("سياسة التحقق من نظام التوثيق يجب كتابة تاريخ الاحداث منذ", "تحقق من التاريخ", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Check_date = False
            Exit Function
        ElseIf Me.dtp_from.Checked = False Then
            MessageBox.Show("سياسة التحقق من نظام التوثيق يجب كتابة تاريخ الاحداث الى ", "تحقق من التاريخ", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Check_date = False
            Exit Function
            '-------distance in year--------------------

        Else
            Dim nvar As Integer
            ' DateDiff counts days from dtp_from to dtp_Dated; equal dates skip the comparison.
            nvar = DateDiff(DateInterval.Day, Me.dtp_from.Value.Date, Me.dtp_Dated.Value.Date)
            If nvar <> 0 Then
                If (Me.dtp_from.Value.Date) < (Me.dtp_Dated.Value.Date) Then
                    Dim Response As System.Windows.Forms.DialogResult
                    Response = MessageBox.Show("من تاريخ:  يجب ان يكون اقل من تاريخ :الى ", "تحقق من التاريخ", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Check_date = False
                    Exit Function
                End If
            End If
        End If

    End Function
    ''' <summary>
    ''' Validates the sheet before saving and sets rowCount. Rows are read from row 2 down; a row
    ''' counts as data while its F or D cell is non-blank, and the first row with both blank ends
    ''' the scan. Each data
    ''' row is checked for required columns, date and number formats and date order. On the first
    ''' problem it shows a message, selects the cell and returns False; it returns True only if at
    ''' least one data row was found and no check reported a problem.
    ''' </summary>
    Private Function check_MasterData() As Boolean
        check_MasterData = False
        Dim rdrow As Integer
        Dim dateFirst As Date
        Dim dateSecond As Date
        '--------------------------------------------------------------
        rowCount = 1
        ' Although the bound is every row of the sheet, the loop leaves at the first row whose F
        ' and D are both blank. For example, data in rows 2 to 4 stops at row 5 with rowCount 4.
        For rdrow = 2 To Me.xlSheet.Rows.Count Step 1
            If UtilCls23AC.NullToValue(xlSheet.Range("F" & CStr(rdrow)).Value, "T").Trim.Length > 0 OrElse UtilCls23AC.NullToValue(xlSheet.Range("D" & CStr(rdrow)).Value, "T").Trim.Length > 0 Then
                ' rowCount - 1 is the data row's ordinal used in the messages: sheet row 4 reports
                ' 3, matching the number load_getdataInExcel writes in column A.
                rowCount = rowCount + 1
                ' D and E are required; the message names the column.
                If UtilCls23AC.NullToValue(xlSheet.Range("D" & CStr(rdrow)).Value, "T").Trim.Length = 0 Then
                    MessageBox.Show("برجاء ادخال قيمة في العمود D", UtilCls23AC.msgCaptionFnd, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    xlSheet.Range("D" & CStr(rdrow)).Select()
                    Exit Function
                End If
                If UtilCls23AC.NullToValue(xlSheet.Range("E" & CStr(rdrow)).Value, "T").Trim.Length = 0 Then
                    MessageBox.Show("برجاء ادخال قيمة في العمود E", UtilCls23AC.msgCaptionFnd, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    xlSheet.Range("E" & CStr(rdrow)).Select()
                    Exit Function
                End If

                '-------------------------
                Try
                    ' Date cells are checked with UtilCls23AC.IsValidDate on their text. An
                    ' exception inside the Try skips that check instead of failing the row.
                    If xlSheet.Range("F" & CStr(rdrow)).Value IsNot Nothing Then
                        If Not UtilCls23AC.IsValidDate(CStr(UtilCls23AC.NullToValue(xlSheet.Range("F" & CStr(rdrow)).Value, "T"))) Then
                            MessageBox.Show("برجاء ادخال تاريخ صحيح في الصف رقم:" & CStr(rowCount - 1), UtilCls23AC.msgCaptionFnd, MessageBoxButtons.OK, MessageBoxIcon.Error)
                            xlSheet.Range("F" & CStr(rdrow)).Select()
                            Exit Function
                        End If
                    End If
                Catch ex As Exception
                End Try
                Try
                    If xlSheet.Range("G" & CStr(rdrow)).Value IsNot Nothing Then
                        If Not UtilCls23AC.IsValidDate(CStr(UtilCls23AC.NullToValue(xlSheet.Range("G" & CStr(rdrow)).Value, "T"))) Then
                            MessageBox.Show("برجاء ادخال تاريخ صحيح في الصف رقم:" & CStr(rowCount - 1), UtilCls23AC.msgCaptionFnd, MessageBoxButtons.OK, MessageBoxIcon.Error)
                            xlSheet.Range("G" & CStr(rdrow)).Select()
                            Exit Function
                        End If
                    End If
                Catch ex As Exception
                End Try
                Try
                    ' When G is filled, it must not be earlier than F.
                    If UtilCls23AC.NullToValue(xlSheet.Range("G" & CStr(rdrow)).Value, "DT").Trim.Length > 0 Then
                        dateFirst = CDate(xlSheet.Range("G" & CStr(rdrow)).Value)
                        dateSecond = CDate(xlSheet.Range("F" & CStr(rdrow)).Value)
                        If dateFirst.Date < dateSecond.Date Then
                            MessageBox.Show("المفروض ان يكون تاريخ القرار الخاص اكبر من او يساوى تاريخ اعتماد القرار في الصف رقم:" & CStr(rowCount - 1), UtilCls23AC.msgCaptionFnd, MessageBoxButtons.OK, MessageBoxIcon.Error)
                            xlSheet.Range("G" & CStr(rdrow)).Select()
                            Exit Function
                        End If
                    End If
                Catch ex As Exception
                End Try
                Try
                    If xlSheet.Range("H" & CStr(rdrow)).Value IsNot Nothing Then
                        If Not UtilCls23AC.IsValidDate(CStr(UtilCls23AC.NullToValue(xlSheet.Range("H" & CStr(rdrow)).Value, "T"))) Then
                            MessageBox.Show("برجاء ادخال تاريخ صحيح في الصف رقم:" & CStr(rowCount - 1), UtilCls23AC.msgCaptionFnd, MessageBoxButtons.OK, MessageBoxIcon.Error)
                            xlSheet.Range("H" & CStr(rdrow)).Select()
                            Exit Function
                        End If
                    End If
                Catch ex As Exception
                End Try
                ' When H is filled, it must not be earlier than G; this comparison sits outside
                ' any Try.
                If UtilCls23AC.NullToValue(xlSheet.Range("H" & CStr(rdrow)).Value, "T").Trim.Length > 0 Then
                    dateFirst = CDate(xlSheet.Range("G" & CStr(rdrow)).Value)
                    dateSecond = CDate(xlSheet.Range("H" & CStr(rdrow)).Value)
                    If dateFirst.Date > dateSecond.Date Then
                        MessageBox.Show("المفروض ان يكون تاريخ الاصدار اكبر من او يساوى تاريخ القرار الخاص في الصف رقم:" & CStr(rowCount - 1), UtilCls23AC.msgCaptionFnd, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        xlSheet.Range("H" & CStr(rdrow)).Select()
                        Exit Function
                    End If
                End If
                If UtilCls23AC.NullToValue(xlSheet.Range("I" & CStr(rdrow)).Value, "T").ToString.Trim.Length = 0 Then
                    MessageBox.Show("برجاء ادخال قيمة في العمود I", UtilCls23AC.msgCaptionFnd, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    xlSheet.Range("I" & CStr(rdrow)).Select()
                    Exit Function
                End If
                Try
                    If Not UtilCls23AC.IsValidNumber(CStr(xlSheet.Range("I" & CStr(rdrow)).Value)) Then
                        MessageBox.Show("برجاء ادخال قيمة رقمية في الصف رقم:" & CStr(rowCount - 1), UtilCls23AC.msgCaptionFnd, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        xlSheet.Range("I" & CStr(rdrow)).Select()
                        Exit Function
                    End If
                Catch ex As Exception
                End Try
                If UtilCls23AC.NullToValue(xlSheet.Range("J" & CStr(rdrow)).Value, "T").ToString.Trim.Length = 0 Then
                    MessageBox.Show("برجاء ادخال قيمة في العمود J", UtilCls23AC.msgCaptionFnd, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    xlSheet.Range("J" & CStr(rdrow)).Select()
                    Exit Function
                End If
                If UtilCls23AC.NullToValue(xlSheet.Range("K" & CStr(rdrow)).Value, "T").ToString.Trim.Length = 0 Then
                    MessageBox.Show("برجاء ادخال قيمة في العمود K", UtilCls23AC.msgCaptionFnd, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    xlSheet.Range("K" & CStr(rdrow)).Select()
                    Exit Function
                End If
                Try
                    If Not UtilCls23AC.IsValidNumber(CStr(xlSheet.Range("K" & CStr(rdrow)).Value)) Then
                        MessageBox.Show("برجاء ادخال قيمة رقمية في الصف رقم:" & CStr(rowCount - 1), UtilCls23AC.msgCaptionFnd, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        xlSheet.Range("K" & CStr(rdrow)).Select()
                        Exit Function
                    End If
                Catch ex As Exception
                End Try
                If UtilCls23AC.NullToValue(xlSheet.Range("L" & CStr(rdrow)).Value, "T").ToString.Trim.Length = 0 Then
                    MessageBox.Show("برجاء ادخال قيمة في العمود L", UtilCls23AC.msgCaptionFnd, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    xlSheet.Range("L" & CStr(rdrow)).Select()
                    Exit Function
                End If
                Try
                    If Not UtilCls23AC.IsValidNumber(CStr(xlSheet.Range("L" & CStr(rdrow)).Value)) Then
                        MessageBox.Show("برجاء ادخال قيمة رقمية في الصف رقم:" & CStr(rowCount - 1), UtilCls23AC.msgCaptionFnd, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        xlSheet.Range("L" & CStr(rdrow)).Select()
                        Exit Function
                    End If
                Catch ex As Exception
                End Try
                If UtilCls23AC.NullToValue(xlSheet.Range("M" & CStr(rdrow)).Value, "T").ToString.Trim.Length = 0 Then
                    MessageBox.Show("برجاء ادخال قيمة في العمود M", UtilCls23AC.msgCaptionFnd, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    xlSheet.Range("M" & CStr(rdrow)).Select()
                    Exit Function
                End If
                Try
                    If Not UtilCls23AC.IsValidNumber(CStr(xlSheet.Range("M" & CStr(rdrow)).Value)) Then
                        MessageBox.Show("برجاء ادخال قيمة رقمية في الصف رقم:" & CStr(rowCount - 1), UtilCls23AC.msgCaptionFnd, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        xlSheet.Range("M" & CStr(rdrow)).Select()
                        Exit Function
                    End If
                Catch ex As Exception
                End Try
                If UtilCls23AC.NullToValue(xlSheet.Range("N" & CStr(rdrow)).Value, "T").ToString.Trim.Length = 0 Then
                    MessageBox.Show("برجاء ادخال قيمة في العمود N", UtilCls23AC.msgCaptionFnd, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    xlSheet.Range("N" & CStr(rdrow)).Select()
                    Exit Function
                End If
                Try
                    If Not UtilCls23AC.IsValidNumber(CStr(xlSheet.Range("N" & CStr(rdrow)).Value)) Then
                        MessageBox.Show("برجاء ادخال قيمة رقمية في الصف رقم:" & CStr(rowCount - 1), UtilCls23AC.msgCaptionFnd, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        xlSheet.Range("N" & CStr(rdrow)).Select()
                        Exit Function
                    End If
                Catch ex As Exception
                End Try
                If UtilCls23AC.NullToValue(xlSheet.Range("O" & CStr(rdrow)).Value, "T").ToString.Trim.Length = 0 Then
                    MessageBox.Show("برجاء ادخال قيمة في العمود O", UtilCls23AC.msgCaptionFnd, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    xlSheet.Range("O" & CStr(rdrow)).Select()
                    Exit Function
                End If
                If UtilCls23AC.NullToValue(xlSheet.Range("P" & CStr(rdrow)).Value, "T").ToString.Trim.Length = 0 Then
                    MessageBox.Show("برجاء ادخال قيمة في العمود P", UtilCls23AC.msgCaptionFnd, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    xlSheet.Range("P" & CStr(rdrow)).Select()
                    Exit Function
                End If
                Try
                    ' Q is optional, but when filled it must be a valid date not earlier than H.
                    If xlSheet.Range("Q" & CStr(rdrow)).Value IsNot Nothing Then
                        If Not UtilCls23AC.IsValidDate(CStr(UtilCls23AC.NullToValue(xlSheet.Range("Q" & CStr(rdrow)).Value, "T"))) Then
                            MessageBox.Show("برجاء ادخال تاريخ صحيح في الصف رقم:" & CStr(rowCount - 1), UtilCls23AC.msgCaptionFnd, MessageBoxButtons.OK, MessageBoxIcon.Error)
                            xlSheet.Range("Q" & CStr(rdrow)).Select()
                            Exit Function
                        End If
                    End If
                Catch ex As Exception
                End Try
                If UtilCls23AC.NullToValue(xlSheet.Range("Q" & CStr(rdrow)).Value, "T").Trim.Length > 0 Then
                    dateFirst = CDate(xlSheet.Range("H" & CStr(rdrow)).Value)
                    dateSecond = CDate(xlSheet.Range("Q" & CStr(rdrow)).Value)
                    If dateFirst.Date > dateSecond.Date Then
                        MessageBox.Show("المفروض ان يكون تاريخ الانتهاء اكبر من او يساوى تاريخ الاصدار في الصف رقم:" & CStr(rowCount - 1), UtilCls23AC.msgCaptionFnd, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        xlSheet.Range("Q" & CStr(rdrow)).Select()
                        Exit Function
                    End If
                End If
                ' S is required and must be a valid date. C and R are the field columns with no
                ' check at all.
                If UtilCls23AC.NullToValue(xlSheet.Range("S" & CStr(rdrow)).Value, "T").ToString.Trim.Length = 0 Then
                    MessageBox.Show("برجاء ادخال قيمة في العمود S", UtilCls23AC.msgCaptionFnd, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    xlSheet.Range("S" & CStr(rdrow)).Select()
                    Exit Function
                End If
                Try
                    If xlSheet.Range("S" & CStr(rdrow)).Value IsNot Nothing Then
                        If Not UtilCls23AC.IsValidDate(CStr(UtilCls23AC.NullToValue(xlSheet.Range("S" & CStr(rdrow)).Value, "T"))) Then
                            MessageBox.Show("برجاء ادخال تاريخ صحيح في الصف رقم:" & CStr(rowCount - 1), UtilCls23AC.msgCaptionFnd, MessageBoxButtons.OK, MessageBoxIcon.Error)
                            xlSheet.Range("S" & CStr(rdrow)).Select()
                            Exit Function
                        End If
                    End If
                Catch ex As Exception
                End Try
                If UtilCls23AC.NullToValue(xlSheet.Range("T" & CStr(rdrow)).Value, "T").ToString.Trim.Length = 0 Then
                    MessageBox.Show("برجاء ادخال قيمة في العمود T", UtilCls23AC.msgCaptionFnd, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    xlSheet.Range("T" & CStr(rdrow)).Select()
                    Exit Function
                End If
                Try
                    If Not UtilCls23AC.IsValidNumber(CStr(xlSheet.Range("T" & CStr(rdrow)).Value)) Then
                        MessageBox.Show("برجاء ادخال قيمة رقمية في الصف رقم:" & CStr(rowCount - 1), UtilCls23AC.msgCaptionFnd, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        xlSheet.Range("T" & CStr(rdrow)).Select()
                        Exit Function
                    End If
                Catch ex As Exception
                End Try
                If UtilCls23AC.NullToValue(xlSheet.Range("U" & CStr(rdrow)).Value, "T").ToString.Trim.Length = 0 Then
                    MessageBox.Show("برجاء ادخال قيمة في العمود U", UtilCls23AC.msgCaptionFnd, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    xlSheet.Range("U" & CStr(rdrow)).Select()
                    Exit Function
                End If
                If UtilCls23AC.NullToValue(xlSheet.Range("V" & CStr(rdrow)).Value, "T").ToString.Trim.Length = 0 Then
                    MessageBox.Show("برجاء ادخال قيمة في العمود V", UtilCls23AC.msgCaptionFnd, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    xlSheet.Range("V" & CStr(rdrow)).Select()
                    Exit Function
                End If
            Else
                ' Row 2 with F and D blank leaves rowCount at 1, so the function returns False without
                ' any message and the save does nothing.
                If rowCount <= 1 Then
                    Exit Function
                End If
                Exit For
            End If
        Next
        check_MasterData = True
    End Function
    '''''''''--------------------------------

    Private Sub Export_toexcel(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_export.Click
        Dim c1 As New SaveFileDialog()
        xlBook = docFramer.ActiveDocument
        xlSheet = xlBook.ActiveSheet
        c1.Title = "Create File"
        c1.Filter = "XLS|*.xls*"
        c1.FileName = "7_3Excel" & UtilCls23AC.presentSherkaName & ".xls"

        If c1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Dim namerand As String
            Try
                docFramer.CreateControl()
                ' A fresh GUID for each export keeps successive temp files from colliding.
                namerand = System.Guid.NewGuid.ToString
                docFramer.Save(System.Windows.Forms.Application.StartupPath + "\temp\" + namerand + ".xls", True)
                System.IO.File.Copy(System.Windows.Forms.Application.StartupPath + "\temp\" + namerand + ".xls", c1.FileName, True)
                Try
                    System.IO.File.Delete(System.Windows.Forms.Application.StartupPath + "\temp\" + namerand + ".xls")
                Catch ex As Exception
                End Try
            Catch ex As Exception
                Dim resa As System.Windows.Forms.DialogResult
                resa = MessageBox.Show(ex.Message)
            End Try
        End If
    End Sub

    '''''''''''''''''''''''''''''

    Private Sub delrecord(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDelete.Click

        deleteIds = New ArrayList
        deleteRows = New ArrayList
        extraList = New ArrayList
        Dim CountRecord As Integer
        Dim UrowIndex As Integer
        Dim value_fa As Integer

        Try
            xlBook = docFramer.ActiveDocument
            xlSheet = xlBook.ActiveSheet
        Catch ex As Exception
            Dim RESPONC As System.Windows.Forms.DialogResult
            RESPONC = MessageBox.Show(ex.Message, UtilCls23AC.msgCaptionFnd, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
        Dim object_value As Object
        ' Selection is late-bound, so Row and Rows.Count are read through Object.
        object_value = xlBook.Application.Selection
        UrowIndex = CInt(object_value.Row)
        'to get number of row count
        CountRecord = CInt(object_value.Rows.Count)


        If (UrowIndex > 1) Then
            Dim RESPONC As System.Windows.Forms.DialogResult
            RESPONC = MessageBox.Show("هل تريد حذف السجلات المعرفة بالفأرة", UtilCls23AC.msgCaptionFnd, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If RESPONC = Windows.Forms.DialogResult.Yes Then
                For i As Integer = UrowIndex To CountRecord + UrowIndex - 1
                    value_fa = CInt(UtilCls23AC.NullToValue(xlSheet.Range("B" & CStr(i)).Value, "J"))
                    ' Only positive ids go to the database list. Rows whose B value is not
                    ' positive are still listed in deleteRows, so they are removed from the sheet
                    ' too.
                    If value_fa > 0 Then
                        deleteIds.Add(value_fa)
                    End If
                    deleteRows.Add(i)
                Next
                Try
                    Marshal.ReleaseComObject(object_value)
                    Marshal.ReleaseComObject(xlBook)
                    Marshal.ReleaseComObject(xlSheet)
                Catch ex As Exception
                End Try
                delete_data(deleteIds)
            End If
        Else
            MessageBox.Show("لا توجد سجلات محدده وجب اختياار سجل واحد على الاقل", UtilCls23AC.msgCaptionFnd, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

        Try
            If Not object_value Is Nothing Then
                Marshal.ReleaseComObject(object_value)
            End If
            If Not xlBook Is Nothing Then
                Marshal.ReleaseComObject(xlBook)
            End If

            If Not xlSheet Is Nothing Then
                Marshal.ReleaseComObject(xlSheet)
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' If there are ids, deletes them through DeleteRecEx for the current company and, when that
    ''' returns True, removes the selected rows from the sheet and reloads. With no ids, only the
    ''' sheet rows are removed.
    ''' </summary>
    Private Sub delete_data(ByVal arr As ArrayList)
        If arr.Count > 0 Then
            sh3Bll = New W23ACBLL.Form_SH3_BLL
            waitForm = New frm_wait
            waitForm.Show()
            Application.DoEvents()
            errObj = BrasatiaException.BrasatiaException.getNewObject()

            If sh3Bll.DeleteRecEx(arr, UtilCls23AC.presentSherka, errObj) = True Then
                ' The sheet rows are removed before reloading because load_getdataInExcel
                ' overwrites only as many rows as there are records; deleting first leaves the
                ' sheet the right length.
                delete_row()
                LoadMasterData()
                load_getdataInExcel()
                waitForm.Close()
                Application.DoEvents()
                Dim response As System.Windows.Forms.DialogResult
                response = MessageBox.Show("حذفت السجلات بنجاح ", UtilCls23AC.msgCaptionFnd, MessageBoxButtons.OK, MessageBoxIcon.Information)

            Else
                waitForm.Close()
                Application.DoEvents()
                MessageBox.Show(errObj.DatabaseError, UtilCls23AC.msgCaptionFnd, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            Me.delete_row()
            MessageBox.Show("حذفت السجلات بنجاح ", UtilCls23AC.msgCaptionFnd, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If


    End Sub
    ''' <summary>
    ''' Removes the rows listed in deleteRows from the active sheet, last first. delrecord lists
    ''' them in ascending order, so each deletion happens below the rows still to go and their
    ''' numbers stay valid. For rows 5, 6 and 7 it deletes 7, then 6, then 5; ascending order would
    ''' delete 5 and then hit the former rows 7 and 9.
    ''' </summary>
    Private Sub delete_row()
        Try
            xlBook = docFramer.ActiveDocument
            xlSheet = xlBook.ActiveSheet

        Catch ex As Exception
            Dim RESPONC As System.Windows.Forms.DialogResult
            RESPONC = MessageBox.Show(ex.Message, UtilCls23AC.msgCaptionFnd, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
        For i As Integer = deleteRows.Count To 1 Step -1
            xlBook.ActiveSheet.Rows(deleteRows(i - 1)).delete()
        Next
        Try
            If Not xlBook Is Nothing Then
                Marshal.ReleaseComObject(xlBook)
            End If

            If Not xlSheet Is Nothing Then
                Marshal.ReleaseComObject(xlSheet)
            End If
        Catch ex As Exception

        End Try
    End Sub

    ' Delegate methods declared as private within your form.
    Private Delegate Sub MyMethodDelegate()
    '''''''''''''''''''---------------------------------------------------------------------
    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        ' The worker only forwards load_grid to the UI thread, because load_grid shows a form and
        ' writes into the workbook hosted by an ActiveX control. Invoke keeps the worker waiting
        ' until load_grid returns; the other branch posts the call with BeginInvoke instead.
        Try
            If Me.InvokeRequired Then
                ' Create an Invoke delegate and invoke it.
                Dim d As New MyMethodDelegate(AddressOf load_grid)
                Me.Invoke(d)
            Else
                ' Create a BeginInvoke delegate and call it asynchronously.
                Me.BeginInvoke(New MyMethodDelegate(AddressOf load_grid))
            End If
        Catch ex As Exception
        End Try
    End Sub
    '''''''''''-------------------------------------------------------------------------
    Private Sub Close_sheet(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub
    'click on key Esc 
    Private Sub Form_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If

    End Sub
    ''' <summary>
    ''' Opens FormSH_3 as an MDI child of UtilCls23AC.GfrmSherka, passes the stored range in
    ''' sendoption's order (from, then to), and closes this form.
    ''' </summary>
    Private Sub newform(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_NView.Click
        Dim frmXbrl As FormSH_3
        frmXbrl = New FormSH_3
        frmXbrl.MdiParent = UtilCls23AC.GfrmSherka
        frmXbrl.sendoption(Me.dtFrom, Me.dtTo)
        frmXbrl.Show()
        frmXbrl = Nothing
        Me.Close()
    End Sub
    ''' <summary>
    ''' Opens princhg modally, handing it the two picker controls themselves rather than their
    ''' values.
    ''' </summary>
    Private Sub chart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim prnch As New princhg
        prnch.sendoption(vbNullString, Me.dtp_Dated, Me.dtp_from)
        prnch.ShowDialog()
        prnch = Nothing
    End Sub

End Class
