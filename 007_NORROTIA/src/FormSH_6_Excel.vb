Imports W23ACBLL
Imports Excel = Microsoft.Office.Interop.Excel
Imports DSOFramer
Imports AxDSOFramer
Imports System.IO
Imports System.Runtime.InteropServices
Imports WebControlCS

''' <summary>
''' Shows a register sheet inside an embedded Excel host and moves its rows to and from the database
''' for a period given as two numeric dates. Load opens the template into frmWorksheet1 and then
''' starts BackgroundWorker1, which hands control back to the UI thread to fetch the data set
''' (LoadMasterData) and write it into the sheet from row 2000 down (Map_Data). Save checks the
''' filled rows (InsertValidate), which also counts them into the shared field row, and then
''' GetDataFromExcel stages rows 2000 through row for one Insert call. Delete collects the selected
''' rows and their column-a ids, removes the records and rows, then reloads. The fields wb and ws
''' are shared by these methods, so each entry point fetches them from
''' FramerControlItem.ActiveDocument before any helper that reads them.
''' </summary>
Public Class FormSH_6_Excel
    Dim f_wait As frm_wait
    Dim FullPathFile As String
    ''' <summary>
    ''' Last sheet row to read when saving, starting at 2000; InsertValidate raises it by one for
    ''' each row whose column m is filled, and GetDataFromExcel loops from 2000 up to it.
    ''' </summary>
    Dim row As Integer
    ''' <summary>
    ''' Data set from the last LoadMasterData call; Map_Data reads only its "Non_variation" table.
    ''' </summary>
    Dim dtsheet_sh2 As DataSet
    Dim lastRow As Integer
    Dim sh6_Bll As W23ACBLL.Form_SH6_BLL
    ''' <summary>
    ''' Workbook and worksheet handles shared between methods; most paths release them after use and
    ''' set them to Nothing, so each caller fetches them again first.
    ''' </summary>
    Dim wb As Excel.Workbook
    Dim ws As Excel.Worksheet
    Dim BrasatiaException As Global.BrasatiaException.BrasatiaException
    ''' <summary>
    ''' Ids from column a of the selected rows, filled by BtnDelete_Click and passed to
    ''' DeleteRecord.
    ''' </summary>
    Dim arrid As ArrayList
    ''' <summary>
    ''' Sheet row numbers of every selected row, with or without an id; RemoveRowExcel deletes these
    ''' rows.
    ''' </summary>
    Dim arrposition As ArrayList
    Dim arrlenext As ArrayList
    ''' <summary>
    ''' Period bounds as numbers made by UtilHelper.DateToNumber; 0 means no period was chosen.
    ''' </summary>
    Dim ToDate As Integer
    Dim FromDate As Integer
    ''' <summary>
    ''' The host control every sheet operation goes through; OpenDocument sets it to frmWorksheet1,
    ''' so it is Nothing until the document has been opened.
    ''' </summary>
    Dim FramerControlItem As AxFramerControl

#Region "backgroundwork_dataImported"


    ''' <summary>
    ''' Runs on a worker thread, where InvokeRequired is True, so Invoke runs CallEndWork on the UI
    ''' thread and blocks this thread until it finishes; the sheet COM objects and the forms are
    ''' touched only on the UI thread. Exceptions are caught and dropped here.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try
            If Me.InvokeRequired = True Then
                Dim d As New Workingdata(AddressOf CallEndWork)
                Me.Invoke(d)
            Else
                BeginInvoke(New Workingdata(AddressOf CallEndWork))
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Loads the data for the current picker state and writes it into the sheet, behind a wait
    ''' form. LoadMasterData must run before Map_Data because Map_Data reads the data set it fills.
    ''' Used at start-up and again from the OK button.
    ''' </summary>
    Private Sub CallEndWork()
        f_wait = New frm_wait
        f_wait.Show()
        ' Lets the wait form paint before the blocking database and sheet calls start.
        Application.DoEvents()
        LoadMasterData()
        Map_Data()

        f_wait.Close()
        Application.DoEvents()
        f_wait.Dispose()
        Application.DoEvents()

    End Sub
#End Region

    ''' <summary>
    ''' Called by the opener before Show so that Load can copy the two numeric dates into the
    ''' pickers.
    ''' </summary>
    Public Sub sendoption(ByVal dt_from As Integer, ByVal dt_to As Integer)
        SetFormStyle(Me)
        Me.FromDate = dt_from
        Me.ToDate = dt_to
        Me.FullPathFile = Application.StartupPath & "\SH_6.xls"

    End Sub

    ''' <summary>
    ''' The document must be opened before the worker starts, because Map_Data reaches the sheet
    ''' through FramerControlItem, which OpenDocument sets.
    ''' </summary>
    Private Sub FormSH_6_Excel_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.WindowState = FormWindowState.Maximized
        ' Sheet data rows start at 2000; the same base is used by Map_Data, InsertValidate and
        ' GetDataFromExcel.
        row = 2000


        ' Both dates must be positive to fill the pickers; otherwise the pickers keep their
        ' designer state, unchecked, and LoadMasterData then asks for period 0 to 0.
        If FromDate > 0 And ToDate > 0 Then
            dtp_Dated.Value = UtilHelper.NumberToDate(ToDate)
            dtp_from.Value = UtilHelper.NumberToDate(FromDate)

        End If

        CreateNewDocument()

        Me.BackgroundWorker1.RunWorkerAsync()
    End Sub

    ''' <summary>
    ''' Works out the period from the pickers and fetches the register for the current company. The
    ''' period is used only when both pickers are checked; otherwise FromDate and ToDate are both
    ''' set to 0. GetData_Form_SH6 takes FromDate first and ToDate second. If anything throws, the
    ''' error message is shown and dtsheet_sh2 keeps what it held before.
    ''' </summary>
    Public Sub LoadMasterData()
        Try

            sh6_Bll = New Form_SH6_BLL

            If dtp_from.Checked = True And dtp_Dated.Checked = True Then
                FromDate = Convert.ToInt32(UtilHelper.DateToNumber(dtp_from.Value))
                ToDate = Convert.ToInt32(UtilHelper.DateToNumber(dtp_Dated.Value))
            Else : FromDate = 0 : ToDate = 0
            End If


            dtsheet_sh2 = sh6_Bll.GetData_Form_SH6(FromDate, ToDate, W23ACEntity.cControl.CompanyID)

            ' The BLL object is used for this one fetch only; the save and delete paths each
            ' create their own.
            sh6_Bll = Nothing
        Catch ex As Exception
            MessageBox.Show(ex.Message, cResource.cMsgBoxTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Prepares the tab page and host settings first, then opens the template into the host.
    ''' </summary>
    Private Sub CreateNewDocument()
        loadNewDocument()
        OpenDocument()

    End Sub

    ''' <summary>
    ''' Opens the sh_6.xls template from the startup folder into frmWorksheet1 and hides the host's
    ''' and Excel's chrome. Each stage has its own Try, so a failure in one stage still lets the
    ''' later ones run.
    ''' </summary>
    Public Sub OpenDocument()
        FramerControlItem = frmWorksheet1

        Try

            FramerControlItem.Open(Application.StartupPath & "\sh_6.xls")


        Catch ex As Exception
        End Try
        Me.frmWorksheet1.Select()
        Application.DoEvents()
        Try
            ' Of the file commands only Save As stays enabled; New, Open, Save and Print are
            ' turned off in the host.
            FramerControlItem.MenuAccelerators = False 'True when use shortcut
            FramerControlItem.Toolbars = False
            FramerControlItem.Titlebar = False
            FramerControlItem.Menubar = False
            FramerControlItem.EnableFileCommand(dsoFileCommandType.dsoFileNew) = False
            FramerControlItem.EnableFileCommand(dsoFileCommandType.dsoFileOpen) = False
            FramerControlItem.EnableFileCommand(dsoFileCommandType.dsoFileSave) = False
            FramerControlItem.EnableFileCommand(dsoFileCommandType.dsoFileSaveAs) = True
            FramerControlItem.EnableFileCommand(dsoFileCommandType.dsoFilePrint) = False
            Me.frmWorksheet1.Select()

            Application.DoEvents()
        Catch ex As Exception
        End Try

        Try
            ' The workbook is needed only to set window options here; its runtime wrapper is
            ' released right away, so later methods fetch their own.
            wb = CType(FramerControlItem.ActiveDocument, Excel.Workbook)
            wb.Application.ActiveWindow.DisplayWorkbookTabs = False
            wb.Application.DisplayFormulaBar = False 'Turn off formula_Bar
            wb.Application.ActiveWindow.DisplayFormulas = False 'True when have no value, Excel will show "0" on cell( default)
            System.Runtime.InteropServices.Marshal.ReleaseComObject(wb)
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Adds tbDoc1 to the tab control, selects it and sets frmWorksheet1's host options before any
    ''' document is opened. The local FramerControlItem hides the field of the same name, so the
    ''' field is not set here.
    ''' </summary>
    Private Sub loadNewDocument()
        Try
            Dim TabPage As TabPage
            TabPage = tbDoc1
            ' The caption string comes out as "Doc-7".
            TabPage.Text = "Doc-" & 7
            tbcDocsCont.Controls.Add(TabPage)
            tbcDocsCont.SelectedTab = TabPage
            Dim FramerControlItem As AxFramerControl = frmWorksheet1
            FramerControlItem.Menubar = False
            FramerControlItem.Titlebar = False
            FramerControlItem.EventsEnabled = False 'Disable SaveAs and close  function
            FramerControlItem.ActivationPolicy = dsoActivationPolicy.dsoBlockActivatePolicy
            FramerControlItem.Select()


        Catch ex As Exception


        End Try
    End Sub


    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub

    Private Sub FormShow2_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Stages every sheet row from 2000 through row for saving: each row fills
    ''' sh6_Bll.Data_From_SH6 and calls AddFrom_SH6, and btn_save_Click then sends them all with one
    ''' Insert. It needs InsertValidate to have set row, a new sh6_Bll, and ws and wb fetched. It
    ''' assumes the filled rows are contiguous from row 2000; a row with no cell filled (the one
    ''' after the last) is not staged.
    ''' </summary>
    Private Sub GetDataFromExcel()
        Try
            For j As Integer = 2000 To row
                Dim blankRow As Boolean = True
                For Each col As String In New String() {"a", "e", "f", "g", "h", "i", "m", "n", "p", "q", "r", "s", "t", "u", "v", "x"}
                    If catc_excel_rowEx(ws.Range(col & CStr(j)).Value, "Detail1").Length > 0 Then blankRow = False
                Next
                If blankRow Then Continue For

                ' Each row has its own Try, so a row whose cell conversion throws stops the
                ' staging with an error that names that row.
                Try
                    ' Column a holds the database Id that Map_Data wrote; the column letters here
                    ' match the ones Map_Data writes, so a loaded row can be saved back.
                    sh6_Bll.Data_From_SH6.Id = catc_excel_rowEx(Me.ws.Range("a" & CStr(j)).Value, "sh_1_Excel")
                    sh6_Bll.Data_From_SH6.NameGarantee = catc_excel_rowEx(ws.Range("m" & CStr(j)).Value, "Detail1")
                    sh6_Bll.Data_From_SH6.NumberOption = catc_excel_rowEx(Me.ws.Range("n" & CStr(j)).Value, "sh_1_Excel")

                    ' A blank date cell is stored as 0; otherwise the text is parsed with CDate
                    ' and stored as a DateToNumber value, the same form Map_Data reads back.
                    If catc_excel_rowEx(wb.ActiveSheet.Range("e" & CStr(j)).Value(), "Detail1").ToString.Length > 0 Then
                        sh6_Bll.Data_From_SH6.DateOptionVisted = Convert.ToInt64(UtilHelper.DateToNumber(CDate(catc_excel_rowEx(ws.Range("e" & CStr(j)).Value, "Detail1")))) 'date
                    Else
                        sh6_Bll.Data_From_SH6.DateOptionVisted = 0
                    End If

                    sh6_Bll.Data_From_SH6.ExcerisedPeriod = CStr(catc_excel_rowEx(Me.ws.Range("f" & CStr(j)).Value, "Detail1"))


                    If catc_excel_rowEx(wb.ActiveSheet.Range("g" & CStr(j)).Value(), "Detail1").ToString.Length > 0 Then
                        sh6_Bll.Data_From_SH6.DateonExcersised = Convert.ToInt64(UtilHelper.DateToNumber(CDate(catc_excel_rowEx(ws.Range("g" & CStr(j)).Value, "Detail1")))) 'date
                    Else
                        sh6_Bll.Data_From_SH6.DateonExcersised = 0
                    End If

                    sh6_Bll.Data_From_SH6.optionExersised = catc_excel_rowEx(Me.ws.Range("h" & CStr(j)).Value, "sh_1_Excel")
                    sh6_Bll.Data_From_SH6.ExcerisePrice = catc_excel_rowEx(Me.ws.Range("p" & CStr(j)).Value, "Detail1")
                    sh6_Bll.Data_From_SH6.NumberOfshare = catc_excel_rowEx(Me.ws.Range("q" & CStr(j)).Value, "sh_1_Excel")

                    sh6_Bll.Data_From_SH6.FollionoReg = CStr(catc_excel_rowEx(Me.ws.Range("r" & CStr(j)).Value, "Detail1"))
                    sh6_Bll.Data_From_SH6.LockInPeriod = CStr(catc_excel_rowEx(Me.ws.Range("s" & CStr(j)).Value, "Detail1"))
                    sh6_Bll.Data_From_SH6.Optionlapesed = catc_excel_rowEx(Me.ws.Range("t" & CStr(j)).Value, "sh_1_Excel")
                    sh6_Bll.Data_From_SH6.TotalNumoption = CStr(catc_excel_rowEx(Me.ws.Range("u" & CStr(j)).Value, "sh_1_Excel"))
                    sh6_Bll.Data_From_SH6.AmountFofited = catc_excel_rowEx(Me.ws.Range("v" & CStr(j)).Value, "Detail1")
                    sh6_Bll.Data_From_SH6.AnyVariationterm = CStr(catc_excel_rowEx(Me.ws.Range("x" & CStr(j)).Value, "Detail1"))
                    sh6_Bll.Data_From_SH6.Remarks = CStr(catc_excel_rowEx(Me.ws.Range("i" & CStr(j)).Value, "Detail1"))

                    sh6_Bll.AddFrom_SH6()

                Catch ex As Exception
                    Throw New Exception("Row " & CStr(j - 1999) & ": " & ex.Message, ex)
                End Try


            Next
        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' Saves the sheet: fetches the workbook and sheet, validates, stages rows and inserts, then
    ''' reloads the data and redraws the sheet so new rows pick up their Ids in column a. Nothing is
    ''' written when validation fails.
    ''' </summary>
    Private Sub btn_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_save.Click

        Try
            ' Both InsertValidate and GetDataFromExcel read the ws and wb fields, so they must be
            ' set before either runs; a failure here shows the message and stops the save.
            wb = CType(FramerControlItem.ActiveDocument, Excel.Workbook)
            ws = CType(wb.ActiveSheet, Excel.Worksheet)
        Catch ex As Exception
            Dim result As DialogResult = MessageBox.Show(ex.Message)
            Exit Sub
        End Try

        If InsertValidate() = True Then
            f_wait = New frm_wait
            f_wait.Show()
            Application.DoEvents()
            BrasatiaException = Global.BrasatiaException.BrasatiaException.getNewObject
            sh6_Bll = New Form_SH6_BLL
            Try
                GetDataFromExcel()
            Catch ex As Exception
                f_wait.Close()
                Application.DoEvents()
                MessageBox.Show(ex.Message, cResource.cMsgBoxTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
                sh6_Bll = Nothing
                f_wait.Dispose()
                Exit Sub
            End Try
            ' The sheet handles are released before the database call; Map_Data fetches fresh ones
            ' for the reload.
            System.Runtime.InteropServices.Marshal.ReleaseComObject(wb)
            System.Runtime.InteropServices.Marshal.ReleaseComObject(ws)
            wb = Nothing
            ws = Nothing
            ' A return greater than 0 counts as success; on failure the message held in
            ' BrasatiaException.DatabaseError is shown and the sheet is left as the user edited it.
            If sh6_Bll.Insert(W23ACEntity.cControl.CompanyID, BrasatiaException) > 0 Then
                LoadMasterData()
                Map_Data()
                f_wait.Close()
                Application.DoEvents()


                Dim result As DialogResult = MessageBox.Show("Success Import Data", cResource.cMsgBoxTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)


            Else
                f_wait.Close()
                Application.DoEvents()
                MessageBox.Show(BrasatiaException.DatabaseError, cResource.cMsgBoxTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If

        sh6_Bll = Nothing
        f_wait.Dispose()
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Writes the "Non_variation" rows into the sheet, one record per sheet row from 2000 down;
    ''' other tables in the data set are ignored. For example, the third record goes to row 2002,
    ''' and column c there gets "2" (i - 2000). Rows from the previous load beyond the last record have their written columns cleared. A
    ''' record whose write throws is skipped, but i still moves on, so its sheet row stays blank and
    ''' the following records keep their positions.
    ''' </summary>
    Private Sub Map_Data()
        Try
            wb = CType(FramerControlItem.ActiveDocument, Excel.Workbook)
            ws = CType(wb.ActiveSheet, Excel.Worksheet)
        Catch ex As Exception
            MessageBox.Show(ex.Message, cResource.cMsgBoxTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
        Dim i As Integer = 2000
        If Not dtsheet_sh2 Is Nothing Then
            If Not dtsheet_sh2.Tables("Form_SH6") Is Nothing Then
                wb = CType(FramerControlItem.ActiveDocument, Excel.Workbook)
                ws = CType(wb.ActiveSheet, Excel.Worksheet)

                For Each dr As DataRow In dtsheet_sh2.Tables("Form_SH6").Rows
                    Try
                        ws.Range("c" & CStr(i)).Value = CStr(i - 2000)
                        ws.Range("m" & CStr(i)).Value = catc_excel_rowEx(dr("Name_of_the_Grant"), "Detail1")
                        ws.Range("n" & CStr(i)).Value = catc_excel_rowEx(dr("Number_of_Options_granted_to_the_Transferee"), "sh_1_Excel")
                        If catc_excel_rowEx(dr("Date_on_which_the_Option_Vested"), "Detail1") > 0 Then
                            Dim dateExcel As Decimal = catc_excel_rowEx(dr("Date_on_which_the_Option_Vested"), "Detail1")
                            ' Dates are written as text with a leading apostrophe, so Excel keeps
                            ' the "yyyy-MM-dd" string instead of turning it into a date serial;
                            ' InsertValidate and GetDataFromExcel parse this text back.
                            ws.Range("e" & CStr(i)).Value = "'" & UtilHelper.NumberToDate(dateExcel).Date.ToString("yyyy-MM-dd")
                        Else
                            ' Dates stored as 0 or less show as an empty cell, which
                            ' GetDataFromExcel turns back into 0.
                            ws.Range("e" & CStr(i)).Value = ""
                        End If
                        ws.Range("f" & CStr(i)).Value = catc_excel_rowEx(dr("Exercise_Period"), "Detail1")
                        If catc_excel_rowEx(dr("Date_on_which_the_Option_was_Exercised"), "Detail1") > 0 Then
                            Dim dateExcel As Decimal = catc_excel_rowEx(dr("Date_on_which_the_Option_was_Exercised"), "Detail1")
                            ws.Range("g" & CStr(i)).Value = "'" & UtilHelper.NumberToDate(dateExcel).Date.ToString("yyyy-MM-dd")
                        Else
                            ws.Range("g" & CStr(i)).Value = ""
                        End If
                        ws.Range("h" & CStr(i)).Value = catc_excel_rowEx(dr("Number_of_Options_Exercised"), "sh_1_Excel")
                        ws.Range("p" & CStr(i)).Value = catc_excel_rowEx(dr("Exercise_Price"), "Detail1")
                        ws.Range("q" & CStr(i)).Value = catc_excel_rowEx(dr("Number_of_Shares_Arising_as_a_Result_of_Exercise_of_Options"), "sh_1_Excel")
                        ws.Range("r" & CStr(i)).Value = catc_excel_rowEx(dr("Folio_Number_in_the_Register_of_Shareholders"), "Detail1")
                        ws.Range("s" & CStr(i)).Value = catc_excel_rowEx(dr("Lock_In_Period"), "Detail1")
                        ws.Range("t" & CStr(i)).Value = catc_excel_rowEx(dr("Number_of_Option_Lapsed"), "sh_1_Excel")
                        ws.Range("u" & CStr(i)).Value = catc_excel_rowEx(dr("Total_Number_of_Options_in_Force"), "sh_1_Excel")
                        ws.Range("v" & CStr(i)).Value = catc_excel_rowEx(dr("Amount_forfeited"), "Detail1")
                        ws.Range("x" & CStr(i)).Value = catc_excel_rowEx(dr("Any_variation_in_the_actual_number_of_shares_allotted"), "Detail1")
                        ws.Range("i" & CStr(i)).Value = catc_excel_rowEx(dr("Remarks"), "Detail1")
                        ' The Id goes to column a; BtnDelete_Click and GetDataFromExcel read it
                        ' from there to tell saved rows from new ones.
                        ws.Range("a" & CStr(i)).Value = catc_excel_rowEx(dr("Id"), "sh_1_Excel")


                    Catch ex As Exception
                    End Try
                    i += 1
                Next
                For k As Integer = i To lastRow - 1
                    For Each col As String In New String() {"a", "c", "e", "f", "g", "h", "i", "m", "n", "p", "q", "r", "s", "t", "u", "v", "x"}
                        ws.Range(col & CStr(k)).Value = ""
                    Next
                Next
                lastRow = i
                System.Runtime.InteropServices.Marshal.ReleaseComObject(wb)
                System.Runtime.InteropServices.Marshal.ReleaseComObject(ws)
            End If
        End If
        wb = Nothing
        ws = Nothing
    End Sub

    ''' <summary>
    ''' Checks every row from 2000 whose trimmed column m (the name) is not empty, and returns False
    ''' at the first bad cell after showing a message and selecting that cell. Each check sits in
    ''' its own Try, so a cell whose check throws counts as passing. As a side effect, row ends at
    ''' 2000 plus the number of filled rows, which GetDataFromExcel then uses as its end row.
    ''' </summary>
    Private Function InsertValidate() As Boolean
        InsertValidate = False
        row = 2000
        For i As Integer = 2000 To ws.Rows.Count

            If catc_excel_rowEx(ws.Range("m" & CStr(i)).Value, "Detail1").ToString.Trim.Length > 0 Then
                ' After this step, row - 2000 is the 1-based count of filled rows so far, and the
                ' messages use it as the row number: the first filled row gives row 2001 and shows
                ' "1".
                row += 1
                If catc_excel_rowEx(ws.Range("m" & CStr(i)).Value, "Detail1").ToString.Trim.Length > 250 Then
                    Dim result As DialogResult = MessageBox.Show("NameGarantee Field:Max Characters = 250.Please re-check", cResource.cMsgBoxTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Dim exevb2 As Object = ws.Range("m" & CStr(i)).Select()
                    Exit Function
                End If
                Try
                    If Not CheckDecimalEx(CStr(ws.Range("n" & CStr(i)).Value)) Then
                        Dim result As DialogResult = MessageBox.Show("None detail " & CStr(row - 2000) & ": Number of Options: " & vbNewLine & "Please verify data before you click to button save", cResource.cMsgBoxTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        ws.Range("n" & CStr(i)).Select()
                        Exit Function
                    End If
                Catch ex As Exception
                End Try
                Try
                    ' An empty date cell is allowed; only a present value has to pass CheckDateEx.
                    If Not ws.Range("e" & CStr(i)).Value Is Nothing Then
                        If Not CheckDateEx(CStr(ws.Range("e" & CStr(i)).Value)) Then
                            Dim result As DialogResult = MessageBox.Show("None detail " & CStr(row - 2000) & ": Date Option Visted: " & vbNewLine & "The Date Input Data is Not Conform", cResource.cMsgBoxTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            ws.Range("e" & CStr(i)).Select()
                            Exit Function
                        End If
                    End If
                Catch ex As Exception
                End Try
                Try
                    If ws.Range("g" & CStr(i)).Value Is Nothing Then
                    Else
                        If Not CheckDateEx(CStr(ws.Range("g" & CStr(i)).Value)) Then
                            Dim result As DialogResult = MessageBox.Show("None detail " & CStr(row - 2000) & ": Date Exercised: " & vbNewLine & "The Date Input Data is Not Conform", cResource.cMsgBoxTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            ws.Range("g" & CStr(i)).Select()
                            Exit Function
                        End If
                    End If

                Catch ex As Exception
                End Try

                Try
                    ' The order check runs only when column g has a value, and it fails when the
                    ' date in column e is later than the date in column g; equal dates pass
                    ' because only the date parts are compared.
                    If catc_excel_rowEx(ws.Range("g" & CStr(i)).Value, "Detail1").ToString.Trim.Length > 0 Then
                        Dim startDate As Date = CDate(ws.Range("e" & CStr(i)).Value)
                        Dim EndDate As Date = CDate(ws.Range("g" & CStr(i)).Value)
                        If Date.Compare(startDate.Date, EndDate.Date) > 0 Then
                            Dim result As DialogResult = MessageBox.Show("Error Data in Row: " & CStr(row - 2000) & vbNewLine & "Date on Option Exercised field must greater than Date Option Exercised field" & vbNewLine & "Please re-check", cResource.cMsgBoxTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Dim exevb2 As Object = ws.Range("g" & CStr(i)).Select()
                            Exit Function
                        End If
                    End If
                Catch ex As Exception
                End Try

                Try
                    If Not CheckDecimalEx(CStr(ws.Range("h" & CStr(i)).Value)) Then
                        Dim result As DialogResult = MessageBox.Show("None detail " & CStr(row - 2000) & ": Option Exercised: " & vbNewLine & "Please verify data before you click to button save", cResource.cMsgBoxTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        ws.Range("h" & CStr(i)).Select()
                        Exit Function
                    End If
                Catch ex As Exception
                End Try


                ' When column h has a value, it must not be greater than the Number of Options in
                ' column n; both are converted with CLng. This check has no Try of its own, so a
                ' conversion error leaves the method through the exception.
                If catc_excel_rowEx(ws.Range("h" & CStr(i)).Value, "Detail1").ToString.Length > 0 Then
                    Dim numberOption As Long = CLng(ws.Range("n" & CStr(i)).Value)
                    Dim optionExercised As Long = CLng(ws.Range("h" & CStr(i)).Value)
                    If numberOption < optionExercised Then
                        Dim result As DialogResult = MessageBox.Show("Option Exercised must not be greater than Number of Options. Error Data in Row: " & CStr(row - 2000), cResource.cMsgBoxTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Dim exevb2 As Object = ws.Range("h" & CStr(i)).Select()
                        Exit Function
                    End If
                End If

                Try
                    If Not CheckDecimalEx(CStr(ws.Range("p" & CStr(i)).Value)) Then
                        Dim result As DialogResult = MessageBox.Show("None detail " & CStr(row - 2000) & ": Exercise Price: " & vbNewLine & "Please verify data before you click to button save", cResource.cMsgBoxTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        ws.Range("p" & CStr(i)).Select()
                        Exit Function
                    End If
                Catch ex As Exception
                End Try

                Try
                    If Not CheckDecimalEx(CStr(ws.Range("q" & CStr(i)).Value)) Then
                        Dim result As DialogResult = MessageBox.Show("None detail " & CStr(row - 2000) & ": Number of Shares: " & vbNewLine & "Please verify data before you click to button save", cResource.cMsgBoxTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        ws.Range("q" & CStr(i)).Select()
                        Exit Function
                    End If
                Catch ex As Exception
                End Try


                Try
                    If Not CheckDecimalEx(CStr(ws.Range("t" & CStr(i)).Value)) Then
                        Dim result As DialogResult = MessageBox.Show("None detail " & CStr(row - 2000) & ": Number of Shares: " & vbNewLine & "Please verify data before you click to button save", cResource.cMsgBoxTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        ws.Range("t" & CStr(i)).Select()
                        Exit Function
                    End If
                Catch ex As Exception
                End Try
                Try
                    If Not CheckDecimalEx(CStr(ws.Range("u" & CStr(i)).Value)) Then
                        Dim result As DialogResult = MessageBox.Show("None detail " & CStr(row - 2000) & ": Total number of option: " & vbNewLine & "Please verify data before you click to button save", cResource.cMsgBoxTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        ws.Range("u" & CStr(i)).Select()
                        Exit Function
                    End If
                Catch ex As Exception
                End Try
                Try
                    If Not CheckDecimalEx(CStr(ws.Range("v" & CStr(i)).Value)) Then
                        Dim result As DialogResult = MessageBox.Show("None detail " & CStr(row - 2000) & ": Total number of option: " & vbNewLine & "Please verify data before you click to button save", cResource.cMsgBoxTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        ws.Range("v" & CStr(i)).Select()
                        Exit Function
                    End If
                Catch ex As Exception
                End Try



            Else
                ' A blank name ends the scan only once more than 145 filled rows have been
                ' counted; with fewer, the loop goes on through every row up to ws.Rows.Count.
                If row > 2145 Then
                    Exit For
                End If

            End If
        Next
        InsertValidate = True

    End Function

    ''' <summary>
    ''' Exports the sheet by having the host save it to a file in the startup folder named with a
    ''' new GUID, then copying that file to the chosen path and overwriting any file already there.
    ''' The GUID keeps each export's file name from colliding with earlier ones.
    ''' </summary>
    Private Sub btn_export_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_export.Click

        Dim fluDataSource As New SaveFileDialog()

        wb = CType(FramerControlItem.ActiveDocument, Excel.Workbook)
        ws = CType(wb.ActiveSheet, Excel.Worksheet)
        fluDataSource.Title = "what file you want to export file?"
        fluDataSource.Filter = cResource.cExcelSaveFileDialog
        fluDataSource.FileName = "sh_6" & W23ACEntity.cControl.CompanyID & ".xls"
        If fluDataSource.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Try
                FramerControlItem.CreateControl()
                Dim asb As String = Guid.NewGuid.ToString
                FramerControlItem.Save(Application.StartupPath & "\sh_tempSix" & asb & ".xls", True, Type.Missing, Type.Missing)
                File.Copy(Application.StartupPath & "\sh_tempSix" & asb & ".xls", fluDataSource.FileName, True)
                Try
                    File.Delete(Application.StartupPath & "\sh_tempSix" & asb & ".xls")
                Catch ex As Exception
                End Try

            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Opens FormSH_6 as an MDI child for the same period values and then closes this form.
    ''' </summary>
    Private Sub btn_NView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_NView.Click
        Dim FormSH_6 As New FormSH_6
        FormSH_6.MdiParent = FormPrincipal
        FormSH_6.sendoption(FromDate, ToDate)
        FormSH_6.Show()
        FormSH_6 = Nothing
        Me.Close()

    End Sub

    ''' <summary>
    ''' Deletes the rows covered by the current selection in the sheet. The first selected row must
    ''' be above 9, otherwise a warning is shown and nothing changes. Every selected row number is
    ''' recorded for removal from the sheet, but only rows with a positive Id in column a are sent
    ''' to the database. For example, selecting rows 2003 to 2005 where only row 2003 has an Id
    ''' gives arrid = [that Id] and arrposition = [2003, 2004, 2005].
    ''' </summary>
    Private Sub BtnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDelete.Click
        arrid = New ArrayList
        arrposition = New ArrayList
        arrlenext = New ArrayList
        Try
            Me.wb = CType(FramerControlItem.ActiveDocument, Excel.Workbook)
            Me.ws = CType(wb.ActiveSheet, Excel.Worksheet)
        Catch ex As Exception
            MessageBox.Show(ex.Message, cResource.cMsgBoxTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try

        Dim objAppExcel As Object
        ' Selection is read late-bound as Object; Row is the first selected row and Rows.Count the
        ' height of the selected block.
        objAppExcel = wb.Application.Selection

        Dim a As Integer = objAppExcel.Row
        Dim b As Integer = objAppExcel.Rows.Count
        Dim result As DialogResult
        If a > 9 Then
            result = MessageBox.Show("Would you like to delete this item?", cResource.cMsgBoxTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
            If result = DialogResult.Yes Then
                Dim intPos As Integer

                For i As Integer = a To ((a + b) - 1)
                    intPos = catc_excel_rowEx(ws.Range("a" & CStr(i)).Value, "sh_1_Excel")
                    If intPos > 0 Then
                        arrid.Add(intPos)
                    End If

                    arrposition.Add(i)
                Next

                Try
                    Dim objNothing As Object = System.Runtime.InteropServices.Marshal.ReleaseComObject(objAppExcel)
                    Dim ReleaseObject As Object = System.Runtime.InteropServices.Marshal.ReleaseComObject(wb)
                    ReleaseObject = System.Runtime.InteropServices.Marshal.ReleaseComObject(ws)

                Catch ex As Exception
                End Try

                DeleteRecord(arrid)
            End If

        Else
            MessageBox.Show("The frist row is not remove", cResource.cMsgBoxTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)

        End If

        ' Final release of whatever COM handles are still held, including on the paths that
        ' skipped the earlier release; errors from releasing twice are dropped.
        Try
            If IsNothing(objAppExcel) = False Then
                Marshal.ReleaseComObject(objAppExcel)
            End If
            If IsNothing(wb) = False Then
                Marshal.ReleaseComObject(wb)
            End If
            If IsNothing(ws) = False Then
                Marshal.ReleaseComObject(ws)
            End If
        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' With Ids, the records are deleted in the database first; only on success are the sheet rows
    ''' removed and the data reloaded and redrawn. With no Ids, the selection held only unsaved
    ''' rows, so they are removed from the sheet without a database call.
    ''' </summary>
    Private Sub DeleteRecord(ByVal e As ArrayList)
        If e.Count > 0 Then

            sh6_Bll = New Form_SH6_BLL

            f_wait = New frm_wait
            f_wait.Show()
            Application.DoEvents()
            BrasatiaException = Global.BrasatiaException.BrasatiaException.getNewObject

            If sh6_Bll.DeleteRecEx(e, W23ACEntity.cControl.CompanyID, BrasatiaException) Then
                RemoveRowExcel()
                LoadMasterData()
                Map_Data()
                f_wait.Close()
                Application.DoEvents()


                Dim result As DialogResult = MessageBox.Show("Delete Data Success", cResource.cMsgBoxTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)

            Else
                f_wait.Close()
                Application.DoEvents()
                MessageBox.Show(BrasatiaException.DatabaseError, cResource.cMsgBoxTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        Else
            RemoveRowExcel()
            Dim result As DialogResult = MessageBox.Show("Delete Data Success", cResource.cMsgBoxTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub
    ''' <summary>
    ''' Deletes the rows listed in arrposition from the active sheet, working from the last entry
    ''' back to the first. Since the entries go up in order, removing the lower rows first keeps the
    ''' row numbers of the rows still waiting valid; for [2003, 2004, 2005] it deletes 2005, then
    ''' 2004, then 2003.
    ''' </summary>
    Private Sub RemoveRowExcel()
        Try
            Me.wb = CType(FramerControlItem.ActiveDocument, Excel.Workbook)
            Me.ws = CType(wb.ActiveSheet, Excel.Worksheet)
        Catch ex As Exception
            Dim result As DialogResult = MessageBox.Show(ex.Message, cResource.cMsgBoxTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try

        For i As Integer = arrposition.Count To 1 Step -1

            Dim objNoName As Object = wb.ActiveSheet.Rows(arrposition.Item(i - 1)).EntireRow().Delete()

        Next
        Try
            If IsNothing(wb) = False Then
                Marshal.ReleaseComObject(wb)
            End If
            If IsNothing(ws) = False Then
                Marshal.ReleaseComObject(ws)
            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Reloads the sheet for the picker period, on the UI thread and without the background worker,
    ''' once the date check passes.
    ''' </summary>
    Private Sub btn_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_OK.Click
        If InsertValidate_Date() Then
            CallEndWork()
        End If

    End Sub
    ''' <summary>
    ''' Checks that both pickers are checked and that their dates are in order, and sets FromDate
    ''' and ToDate from the pickers as it goes. LoadMasterData, run next by CallEndWork, works the
    ''' period out from the pickers again.
    ''' </summary>
    Private Function InsertValidate_Date() As Boolean
        InsertValidate_Date = False


        ToDate = Convert.ToInt32(UtilHelper.DateToNumber(dtp_Dated.Value))
        FromDate = Convert.ToInt32(UtilHelper.DateToNumber(dtp_from.Value))

        If dtp_Dated.Checked = False Then
            Dim result As DialogResult = MessageBox.Show("Field Selection From not checked", "Inputing required", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return False
        End If
        If dtp_from.Checked = False Then
            Dim result As DialogResult = MessageBox.Show("Field Selection To  not checked", "Inputing required", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return False
        End If
        ' The order check runs only when DateDiff reports a year difference of 0 or more from
        ' the end picker to the start picker.
        If DateDiff(DateInterval.Year, dtp_Dated.Value.Date, dtp_from.Value.Date) >= 0 Then
            If (dtp_Dated.Value.Date() < dtp_from.Value.Date()) Then
                MessageBox.Show("Start Date must Less than End Date", "Date", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If
        End If
        InsertValidate_Date = True


    End Function

    ''' <summary>
    ''' Opens princhg modally with the key string "stockOption_six" and both date pickers.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim princhg As New princhg
        princhg.sendoption("stockOption_six", dtp_from, dtp_Dated)
        princhg.ShowDialog()
        princhg = Nothing
    End Sub

    ''' <summary>
    ''' Parameterless delegate matching CallEndWork, so the worker can hand it to Invoke and
    ''' BeginInvoke.
    ''' </summary>
    Private Delegate Sub Workingdata()
End Class
