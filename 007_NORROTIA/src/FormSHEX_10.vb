Imports BrasatiaException
Imports W23ACBLL
Imports W23ACEntity
Imports Excel = Microsoft.Office.Interop.Excel
Imports WebControlCS
Imports DSOFramer
Imports System.ComponentModel
Imports System.Runtime.InteropServices
''' <summary>
''' Keeps a buy-back register in an Excel workbook hosted in a DSOFramer control, and moves records
''' between that sheet and the database. sendoption sets the date range and the template path before
''' the form is shown. Load opens the template into AxFramerControl2 and starts BackgroundWorker1,
''' whose DoWork hands bgw_maindata_DoWork back to the UI thread so it can query (GetData) and write
''' the records from row 15 down (OpenDoc). Save runs CheckDate over the sheet, then
''' export_shareholder_report feeds each row to the BLL before Insert. Delete collects Ids from the
''' selected rows, removes them, then reloads. The shared fields fileSHEX_0, myDoc, mysheet, srnmax,
''' dtable and the two date numbers tie these steps together, so OpenDocument must run before
''' anything else reads the sheet.
''' </summary>
Public Class FormSHEX_10

    ''' <summary>
    ''' The framer that holds the workbook. OpenDocument assigns it to AxFramerControl2 and every
    ''' later read, save, export and close goes through it. BindComboDocuments declares a local of
    ''' the same name, which does not set this field.
    ''' </summary>
    Dim fileSHEX_0 As AxDSOFramer.AxFramerControl

    ''' <summary>
    ''' Created fresh by GetData, btn_save_Click and delete_record, and set back to Nothing when
    ''' they finish. export_shareholder_report relies on btn_save_Click having created it first.
    ''' </summary>
    Dim oBLLData As RegisterSH_10_BLL
    Dim oBrasatiaException As BrasatiaException.BrasatiaException
    ''' <summary>
    ''' Wait form. Each long path shows it, closes it and disposes it, with DoEvents calls between
    ''' so it can paint while the UI thread is busy.
    ''' </summary>
    Private objwait As frm_wait
    ''' <summary>
    ''' Template workbook path, set by sendoption and opened by OpenDocument.
    ''' </summary>
    Dim fname As String
    ''' <summary>
    ''' Set by CheckDate to 15 plus the number of filled rows, one past the last filled row, and used
    ''' by export_shareholder_report as its upper row bound.
    ''' </summary>
    Dim srnmax As Integer
    Dim exportFailed As Boolean
    ''' <summary>
    ''' Result of GetData. OpenDoc reads its "dataSH10" table and does nothing if that table is
    ''' missing.
    ''' </summary>
    Dim dtable As DataSet

    ''' <summary>
    ''' Range bounds as integers from UtilHelper.DateToNumber, where 0 means no range. Load and
    ''' GetData pair dtp_to with dtp_from and dtp_inst with dtp_Dated. ValidationS pairs them the
    ''' other way round, but GetData runs after it and assigns both again.
    ''' </summary>
    Dim dtp_inst As Integer
    Dim dtp_to As Integer
    Dim srnno As Integer

#Region "Send options"


    ''' <summary>
    ''' Interop references fetched from fileSHEX_0.ActiveDocument at the start of each operation and
    ''' released with Marshal.ReleaseComObject afterwards. Each method must fetch them again rather
    ''' than reuse a wrapper from an earlier call.
    ''' </summary>
    Dim myDoc As Excel.Workbook
    Dim mysheet As Excel.Worksheet

    ''' <summary>
    ''' lstsrno1 receives the database Ids of the selected rows. lstsrn receives their sheet row
    ''' numbers, which clear_cell reads through this field.
    ''' </summary>
    Dim lstsrno1 As ArrayList
    Dim lstsrn As ArrayList
    Dim lst As ArrayList

    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Must be called before Show, because Load copies the two numbers into the pickers only when
    ''' both are greater than zero.
    ''' </summary>
    Public Sub sendoption(ByVal dt_from As Integer, ByVal dt_to As Integer)
        SetFormDefaults(Me)
        dtp_inst = dt_from
        dtp_to = dt_to

        ' The template lives in the application's startup folder. OpenDocument opens it in place,
        ' and any failure to open it is swallowed.
        fname = Application.StartupPath & "\SHEX_10list.xls"

    End Sub
#End Region

    ''' <summary>
    ''' Despite its name, this runs on the UI thread: BackgroundWorker1_DoWork marshals it there,
    ''' and btn_OK_Click calls it directly. Everything here blocks the UI, so DoEvents gives the
    ''' wait form a chance to paint before and after the work.
    ''' </summary>
    Private Sub bgw_maindata_DoWork()
        Me.objwait = New frm_wait
        Me.objwait.Show()
        Application.DoEvents()
        GetData()

        OpenDoc()

        Me.objwait.Close()
        Application.DoEvents()
        Me.objwait.Dispose()
        Application.DoEvents()
    End Sub


    ''' <summary>
    ''' Order matters. LoadDocument opens the template before the worker starts, because OpenDoc
    ''' reads fileSHEX_0.ActiveDocument. The worker's call reaches the UI thread only when it next
    ''' pumps messages, which is normally after this handler has set the pickers below.
    ''' </summary>
    Private Sub FormSHEX_10_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        WindowState = FormWindowState.Maximized

        ' Cleared so that a stale count cannot reach export_shareholder_report before CheckDate
        ' recomputes it.
        srnmax = 0


        LoadDocument()

        BackgroundWorker1.RunWorkerAsync()


        ' Both numbers must be non-zero. If either is 0, the pickers keep their designer state,
        ' which is unchecked.
        If (dtp_inst > 0) And (dtp_to > 0) Then
            Me.dtp_from.Value = UtilHelper.NumberToDate(dtp_to)

            Me.dtp_Dated.Value = UtilHelper.NumberToDate(dtp_inst)

        End If

    End Sub


    ''' <summary>
    ''' Uses the pickers only when both are checked. If either is unchecked, both bounds become 0
    ''' and 0, 0 is what the BLL query receives, along with fno.
    ''' </summary>
    Private Sub GetData()

        oBLLData = New RegisterSH_10_BLL


        If Me.dtp_Dated.Checked And Me.dtp_from.Checked Then

            dtp_to = Convert.ToInt32(UtilHelper.DateToNumber(Me.dtp_from.Value))
            dtp_inst = Convert.ToInt32(UtilHelper.DateToNumber(Me.dtp_Dated.Value))

        Else
            dtp_to = 0
            dtp_inst = 0

        End If

        dtable = oBLLData.GetData_Form_SH10(dtp_inst, dtp_to, fno)


        ' The query object is not kept. Save and delete each build their own.
        oBLLData = Nothing


    End Sub

    ''' <summary>
    ''' The framer is configured by BindComboDocuments before OpenDocument loads a file into it.
    ''' </summary>
    Private Sub LoadDocument()
        BindComboDocuments()

        OpenDocument()


    End Sub

    ''' <summary>
    ''' Binds the field to AxFramerControl2 and loads the template. Each stage has its own empty
    ''' Catch, so a failure leaves the form open with whatever the framer shows, and OpenDoc later
    ''' reports the missing document.
    ''' </summary>
    Public Sub OpenDocument()
        fileSHEX_0 = AxFramerControl2

        Try
            fileSHEX_0.Open(fname)
        Catch ex As Exception

        End Try

        AxFramerControl2.Select()
        Application.DoEvents()

        Try
            ' Hides the control's menus and bars and disables its New, Open, Close, Save and Save
            ' As commands. The workbook can then only be saved or exported through this form's
            ' buttons.
            fileSHEX_0.MenuAccelerators = False
            fileSHEX_0.Titlebar = False
            fileSHEX_0.Toolbars = False
            fileSHEX_0.Menubar = False
            fileSHEX_0.EnableFileCommand(dsoFileCommandType.dsoFileNew) = False
            fileSHEX_0.EnableFileCommand(dsoFileCommandType.dsoFileOpen) = False
            fileSHEX_0.EnableFileCommand(dsoFileCommandType.dsoFileClose) = False
            fileSHEX_0.EnableFileCommand(dsoFileCommandType.dsoFileSave) = False
            fileSHEX_0.EnableFileCommand(dsoFileCommandType.dsoFileSaveAs) = False
            AxFramerControl2.Select()
            Application.DoEvents()
        Catch ex As Exception

        End Try

        Try
            ' Hides the workbook tabs, the formula bar and formula display. The wrapper is
            ' released right away, and OpenDoc fetches a new one.
            myDoc = CType(fileSHEX_0.ActiveDocument, Excel.Workbook)
            myDoc.Application.ActiveWindow.DisplayWorkbookTabs = False
            myDoc.Application.DisplayFormulaBar = False
            myDoc.Application.ActiveWindow.DisplayFormulas = False
            Marshal.ReleaseComObject(CType(myDoc, Object))
        Catch ex As Exception

        End Try

    End Sub


    ''' <summary>
    ''' Only tbDoc2 is ever added to tbcDocsCont, so AxFramerControl2 is the one framer that
    ''' appears. The other three tab pages are never placed on the form.
    ''' </summary>
    Private Sub BindComboDocuments()

        Try

            Dim page As TabPage = tbDoc2
            With page
                .Text = "الصفحات"

                Me.tbcDocsCont.Controls.Add(page)
                Me.tbcDocsCont.SelectedTab = page


                ' Local copy; it does not assign the class field of the same name.
                Dim fileSHEX_0 As AxDSOFramer.AxFramerControl = AxFramerControl2
                fileSHEX_0.Menubar = False
                fileSHEX_0.Titlebar = False
                fileSHEX_0.EventsEnabled = False
                ' These settings are applied before OpenDocument opens the template in this
                ' control.
                fileSHEX_0.ActivationPolicy = dsoActivationPolicy.dsoNoClientAction
                fileSHEX_0.Select()
            End With

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Reads sheet rows 15 through srnmax - 1 into oBLLData.Data_From_SH_10 and calls AddFrom_SH10
    ''' once per row. Preconditions: mysheet is set, oBLLData is created and srnmax comes from
    ''' CheckDate, all of which btn_save_Click arranges in that order. A row whose conversion throws
    ''' gets no AddFrom_SH10 call; its record number is shown, exportFailed is set and the loop stops.
    ''' </summary>
    Private Sub export_shareholder_report()

        Dim j As Integer

        exportFailed = False
        Try
            For J = 15 To srnmax - 1
                Try
                    oBLLData.Data_From_SH_10.Id = CLng(CheckNull(mysheet("Id" & CStr(J)).Value, "A"))
                    If CheckNull(mysheet("B" & CStr(J)).Value, "R").Trim.Length > 0 Then
                        ' A blank date cell maps to 0, the same value OpenDoc treats as no date. A
                        ' non-blank cell goes through CDate and then DateToNumber, so text CDate
                        ' cannot parse throws and drops the row.
                        oBLLData.Data_From_SH_10.Dateofpassing = Convert.ToInt64(UtilHelper.DateToNumber(CDate(CheckNull(mysheet("B" & CStr(J)).Value, "R"))))
                    Else
                        oBLLData.Data_From_SH_10.Dateofpassing = 0
                    End If

                    If CheckNull(mysheet("C" & CStr(J)).Value, "R").Trim.Length > 0 Then
                        oBLLData.Data_From_SH_10.Dateofappr = Convert.ToInt64(UtilHelper.DateToNumber(CDate(CheckNull(mysheet("C" & CStr(J)).Value, "R"))))
                    Else
                        oBLLData.Data_From_SH_10.Dateofappr = 0
                    End If

                    ' CLng and CDbl throw on non-numeric text, which drops the row in the same
                    ' way.
                    oBLLData.Data_From_SH_10.Numberofshares = CLng(CheckNull(mysheet("D" & CStr(J)).Value, "A"))
                    oBLLData.Data_From_SH_10.Priceandamount = CDbl(CheckNull(mysheet("E" & CStr(J)).Value, "D"))
                    If CheckNull(mysheet("F" & CStr(J)).Value, "R").Trim.Length > 0 Then
                        oBLLData.Data_From_SH_10.Dateofopening = Convert.ToInt64(UtilHelper.DateToNumber(CDate(CheckNull(mysheet("F" & CStr(J)).Value, "R"))))
                    Else
                        oBLLData.Data_From_SH_10.Dateofopening = 0
                    End If
                    If CheckNull(mysheet("G" & CStr(J)).Value, "R").Trim.Length > 0 Then
                        oBLLData.Data_From_SH_10.Datebywhich = Convert.ToInt64(UtilHelper.DateToNumber(CDate(CheckNull(mysheet("G" & CStr(J)).Value, "R"))))
                    Else
                        oBLLData.Data_From_SH_10.Datebywhich = 0
                    End If

                    oBLLData.Data_From_SH_10.Descriptionofshares = CStr(CheckNull(mysheet("H" & CStr(J)).Value, "R"))
                    ' Column A carries the folio number, matching the final value OpenDoc writes
                    ' into column A.
                    oBLLData.Data_From_SH_10.Folionumber = CStr(CheckNull(mysheet("A" & CStr(J)).Value, "R"))
                    oBLLData.Data_From_SH_10.Nameoflast = CStr(CheckNull(mysheet("I" & CStr(J)).Value, "R"))
                    oBLLData.Data_From_SH_10.Categoryto = CStr(CheckNull(mysheet("J" & CStr(J)).Value, "R"))
                    If CheckNull(mysheet("K" & CStr(J)).Value, "R").Trim.Length > 0 Then
                        oBLLData.Data_From_SH_10.Dateofbuy = Convert.ToInt64(UtilHelper.DateToNumber(CDate(CheckNull(mysheet("K" & CStr(J)).Value, "R"))))
                    Else
                        oBLLData.Data_From_SH_10.Dateofbuy = 0
                    End If
                    oBLLData.Data_From_SH_10.Numberofsecurities = CLng(CheckNull(mysheet("L" & CStr(J)).Value, "A"))
                    oBLLData.Data_From_SH_10.Modeofbuy = CStr(CheckNull(mysheet("M" & CStr(J)).Value, "R"))
                    oBLLData.Data_From_SH_10.Nominalvalue = CDbl(CheckNull(mysheet("N" & CStr(J)).Value, "D"))
                    oBLLData.Data_From_SH_10.Priceatwhich = CDbl(CheckNull(mysheet("O" & CStr(J)).Value, "D"))
                    If CheckNull(mysheet("P" & CStr(J)).Value, "R").Trim.Length > 0 Then
                        oBLLData.Data_From_SH_10.Dateofpayment = Convert.ToInt64(UtilHelper.DateToNumber(CDate(CheckNull(mysheet("P" & CStr(J)).Value, "R"))))
                    Else
                        oBLLData.Data_From_SH_10.Dateofpayment = 0
                    End If

                    oBLLData.Data_From_SH_10.Amountpaidfor = CDbl(CheckNull(mysheet("Q" & CStr(J)).Value, "D"))
                    oBLLData.Data_From_SH_10.Cumulativetotal = CLng(CheckNull(mysheet("R" & CStr(J)).Value, "R"))
                    If CheckNull(mysheet("S" & CStr(J)).Value, "R").Trim.Length > 0 Then
                        oBLLData.Data_From_SH_10.Dateofcancellation = Convert.ToInt64(UtilHelper.DateToNumber(CDate(CheckNull(mysheet("S" & CStr(J)).Value, "R"))))
                    Else
                        oBLLData.Data_From_SH_10.Dateofcancellation = 0
                    End If

                    oBLLData.Data_From_SH_10.Referencetoentry = CStr(CheckNull(mysheet("T" & CStr(J)).Value, "R"))

                    oBLLData.Data_From_SH_10.Remarks = CStr(CheckNull(mysheet("U" & CStr(J)).Value, "R"))

                    oBLLData.Data_From_SH_10.Otherrelevant = CStr(CheckNull(mysheet("V" & CStr(J)).Value, "R"))

                    ' btn_save_Click decides success or failure only from its later Insert call,
                    ' not from this call.
                    oBLLData.AddFrom_SH10()


                Catch ex As Exception
                    exportFailed = True
                    MessageBox.Show(ex.Message & " " & CStr(J - 14), MSG26, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit For
                End Try
            Next


        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' Writes each dtable record into one sheet row, starting at row 15, with columns A to V laid
    ''' out as export_shareholder_report reads them. Rows above 15 are left as the template has
    ''' them. Existing cells are overwritten, not cleared first. delete_record therefore removes
    ''' deleted rows with clear_cell before calling this, so the remaining records shift up and are
    ''' rewritten.
    ''' </summary>
    Private Sub OpenDoc()
        Dim j As Integer

        Try

            ' If the framer holds no workbook, this shows the error and returns without touching
            ' the sheet.
            myDoc = CType(fileSHEX_0.ActiveDocument, Excel.Workbook)


            mysheet = CType(myDoc.ActiveSheet, Excel.Worksheet)

        Catch ex As Exception
            Dim sp As DialogResult

            sp = MessageBox.Show(ex.Message, MSG26, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End Try
        ' Row 15 is the first data row. The record written at sheet row j is record number j - 14.
        j = 15
        If (dtable IsNot Nothing) Then

            If (dtable.Tables("dataSH10") IsNot Nothing) Then


                myDoc = CType(fileSHEX_0.ActiveDocument, Excel.Workbook)


                mysheet = CType(myDoc.ActiveSheet, Excel.Worksheet)


                ' Each record has its own Catch. j still advances after a failure, so a record
                ' that fails part-way leaves its row partly written and the next record goes on
                ' the next row.
                For Each rowSH_0 As DataRow In dtable.Tables("dataSH10").Rows
                    Try

                        ' Column A first gets the serial j - 14 (1 for row 15), but the
                        ' Folionumber write further down replaces it.
                        mysheet("A" & CStr(j)).Value = (j - 14)

                        ' A stored value above 0 is a date number. NumberToDate turns it back into
                        ' a date, and the leading apostrophe makes Excel keep the yyyy/MM/dd text
                        ' as text instead of converting it. CheckDate and
                        ' export_shareholder_report later parse it with CDate.
                        If CheckNull(rowSH_0("DateofPassing"), "D") > 0 Then
                            Dim i As Decimal
                            i = CDec(CheckNull(rowSH_0("DateofPassing"), "D"))
                            mysheet("B" & CStr(j)).Value = "'" & UtilHelper.NumberToDate(i).Date.ToString("yyyy/MM/dd")

                        Else
                            mysheet("B" & CStr(j)).Value = ""

                        End If

                        If CheckNull(rowSH_0("Dateofappr"), "D") > 0 Then
                            Dim inte As Decimal

                            inte = CDec(CheckNull(rowSH_0("Dateofappr"), "D"))
                            mysheet("C" & CStr(j)).Value = "'" & UtilHelper.NumberToDate(inte).Date.ToString("yyyy/MM/dd")

                        Else
                            mysheet("C" & CStr(j)).Value = ""

                        End If

                        mysheet("D" & CStr(j)).Value = CheckNull(rowSH_0("Numberofshares"), "A")
                        mysheet("E" & CStr(j)).Value = CheckNull(rowSH_0("Priceandamount"), "D")

                        If CheckNull(rowSH_0("Dateofopening"), "D") > 0 Then
                            Dim intc As Decimal

                            intc = CDec(CheckNull(rowSH_0("Dateofopening"), "D"))
                            mysheet("F" & CStr(j)).Value = "'" & UtilHelper.NumberToDate(intc).Date.ToString("yyyy/MM/dd")

                        Else
                            mysheet("F" & CStr(j)).Value = ""

                        End If
                        If CheckNull(rowSH_0("Datebywhich"), "D") > 0 Then
                            Dim intd As Decimal

                            intd = CDec(CheckNull(rowSH_0("Datebywhich"), "D"))
                            mysheet("G" & CStr(j)).Value = "'" & UtilHelper.NumberToDate(intd).Date.ToString("yyyy/MM/dd")

                        Else
                            mysheet("G" & CStr(j)).Value = ""

                        End If

                        mysheet("H" & CStr(j)).Value = CheckNull(rowSH_0("Descriptionofshares"), "R")
                        mysheet("A" & CStr(j)).Value = CheckNull(rowSH_0("Folionumber"), "R")
                        mysheet("I" & CStr(j)).Value = CheckNull(rowSH_0("Nameoflast"), "R")
                        mysheet("J" & CStr(j)).Value = CheckNull(rowSH_0("Categoryto"), "R")
                        If CheckNull(rowSH_0("Dateofbuy"), "D") > 0 Then
                            Dim inte As Decimal

                            inte = CDec(CheckNull(rowSH_0("Dateofbuy"), "D"))
                            mysheet("K" & CStr(j)).Value = "'" & UtilHelper.NumberToDate(inte).Date.ToString("yyyy/MM/dd")

                        Else
                            mysheet("K" & CStr(j)).Value = ""

                        End If
                        mysheet("L" & CStr(j)).Value = CheckNull(rowSH_0("Numberofsecurities"), "A")
                        mysheet("M" & CStr(j)).Value = CheckNull(rowSH_0("Modeofbuy"), "R")
                        mysheet("N" & CStr(j)).Value = CheckNull(rowSH_0("Nominalvalue"), "D")
                        mysheet("O" & CStr(j)).Value = CheckNull(rowSH_0("Priceatwhich"), "D")
                        If CheckNull(rowSH_0("Dateofpayment"), "D") > 0 Then
                            Dim inte As Decimal

                            inte = CDec(CheckNull(rowSH_0("Dateofpayment"), "D"))
                            mysheet("P" & CStr(j)).Value = "'" & UtilHelper.NumberToDate(inte).Date.ToString("yyyy/MM/dd")

                        Else
                            mysheet("P" & CStr(j)).Value = ""

                        End If

                        mysheet("Q" & CStr(j)).Value = CheckNull(rowSH_0("Amountpaidfor"), "D")
                        mysheet("R" & CStr(j)).Value = CheckNull(rowSH_0("Cumulativetotal"), "A")
                        If CheckNull(rowSH_0("Dateofcancellation"), "D") > 0 Then
                            Dim inte As Decimal

                            inte = CDec(CheckNull(rowSH_0("Dateofcancellation"), "D"))
                            mysheet("S" & CStr(j)).Value = "'" & UtilHelper.NumberToDate(inte).Date.ToString("yyyy/MM/dd")

                        Else
                            mysheet("S" & CStr(j)).Value = ""

                        End If

                        mysheet("T" & CStr(j)).Value = CheckNull(rowSH_0("Referencetoentry"), "R")

                        mysheet("U" & CStr(j)).Value = CheckNull(rowSH_0("Remarks"), "R")

                        mysheet("V" & CStr(j)).Value = CheckNull(rowSH_0("Otherrelevant"), "R")

                        mysheet("Id" & CStr(j)).Value = CheckNull(rowSH_0("Id"), "A")

                    Catch ex As Exception

                    End Try

                    j = j + 1
                Next

                Dim lastUsed As Integer = mysheet.UsedRange.Row + mysheet.UsedRange.Rows.Count - 1
                If lastUsed >= j Then
                    mysheet.Range("A" & CStr(j), "V" & CStr(lastUsed)).ClearContents()
                    mysheet.Range("ID" & CStr(j), "ID" & CStr(lastUsed)).ClearContents()
                End If

                ' Releases the wrappers. The fields are then set to Nothing so that later methods
                ' fetch the sheet again from ActiveDocument.
                Marshal.ReleaseComObject(CType(myDoc, Object))
                Marshal.ReleaseComObject(CType(mysheet, Object))

            End If
        End If
        myDoc = Nothing
        mysheet = Nothing
    End Sub


    ''' <summary>
    ''' Closes the framer's document. Any error is ignored, so closing the form is never blocked.
    ''' </summary>
    Private Sub FormSHEX_10_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            fileSHEX_0.Close()
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Reloads on the UI thread only after the range passes ValidationS. GetData then reads the
    ''' pickers again.
    ''' </summary>
    Private Sub btn_OK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_OK.Click

        If ValidationS() = True Then

            bgw_maindata_DoWork()

        End If


    End Sub

    ''' <summary>
    ''' Both pickers must be checked, and dtp_from must not be earlier than dtp_Dated; equal days
    ''' pass through the DateDiff = 0 branch. For example, dtp_Dated on day 10 and dtp_from on day 5
    ''' shows the MSG298 message and returns False. The two unchecked-picker cases return at once.
    ''' </summary>
    Private Function ValidationS() As Boolean

        Dim fq As Boolean = True

        ' Assigned from the picker values before checking whether the pickers are checked. GetData
        ' assigns both bounds again after a successful validation.
        dtp_to = Convert.ToInt32(UtilHelper.DateToNumber(Me.dtp_Dated.Value))


        dtp_inst = Convert.ToInt32(UtilHelper.DateToNumber(Me.dtp_from.Value))

        If dtp_Dated.Checked = False Then

            MessageBox.Show(MSG294, MSG295, MessageBoxButtons.OK, MessageBoxIcon.Information)
            fq = False
            Return fq
        End If


        If dtp_from.Checked = False Then

            Dim sp As DialogResult

            sp = MessageBox.Show(MSG296, MSG297, MessageBoxButtons.OK, MessageBoxIcon.Information)
            fq = False
            Return fq
        End If

        If DateDiff(DateInterval.Day, dtp_from.Value.Date, dtp_Dated.Value.Date) = 0 Then

        Else


            If (dtp_from.Value.Date < dtp_Dated.Value.Date) Then

                Dim sp As DialogResult

                sp = MessageBox.Show(MSG298, MSG299, MessageBoxButtons.OK, MessageBoxIcon.Information)
                fq = False
            End If
        End If

        Return fq
    End Function


    ''' <summary>
    ''' Asks the user for a target file, then saves a copy of the workbook there.
    ''' </summary>
    Private Sub btn_export_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_export.Click

        'Export to new excel

        Dim svDg As New SaveFileDialog()

        svDg.Title = SheetName_10
        svDg.Filter = Excel_file
        svDg.FileName = SheetName_10 & qNum_Code_10 & ".xls"

        Dim r As DialogResult = svDg.ShowDialog()
        If r = DialogResult.OK Then

            Try

                fileSHEX_0.CreateControl()

                ' A GUID name always points to a new file in the startup folder, so Save with
                ' False as its second argument has nothing to overwrite. File.Copy with True then
                ' replaces the user's chosen file if it already exists. This local fname hides the
                ' template path field.
                Dim fname As String = System.Guid.NewGuid.ToString()

                fileSHEX_0.Save(Application.StartupPath & "\" & fname & ".xls", False)
                System.IO.File.Copy((Application.StartupPath & "\" & fname & ".xls"), svDg.FileName, True)
                ' The framer may keep the saved file open; then it stays, and the export still succeeds.
                Try : System.IO.File.Delete(Application.StartupPath & "\" & fname & ".xls") : Catch : End Try
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try

        End If

    End Sub

    ''' <summary>
    ''' Runs on a pool thread, where InvokeRequired is True. Invoke therefore runs
    ''' bgw_maindata_DoWork on the UI thread and blocks this thread until it finishes. The worker
    ''' only defers the load past the Load event. The BeginInvoke line is reached only if this
    ''' handler is already on the UI thread.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try

            If Me.InvokeRequired Then
                'ثريد المغلوط
                Dim d As New dh(AddressOf bgw_maindata_DoWork)
                Me.Invoke(d)
                Exit Sub
            End If

            Dim result As IAsyncResult = Me.BeginInvoke(New dh(AddressOf bgw_maindata_DoWork))
        Catch ex As Exception

        End Try
    End Sub


    Private Sub btn_Close_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub

    Private Sub FormSHEX_10_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Key code 27 is Escape.
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Opens FormSH_10 as a child of FrmMDIMain with the stored dtp_inst and dtp_to, then closes
    ''' this form. Those numbers reflect the last ValidationS or GetData call, not necessarily the
    ''' pickers as they are now.
    ''' </summary>
    Private Sub btn_NView_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_NView.Click
        Dim frm As New FormSH_10

        frm.MdiParent = FrmMDIMain

        frm.sendoption(dtp_inst, dtp_to)

        frm.Show()
        frm = Nothing
        Me.Close()
    End Sub

    ''' <summary>
    ''' Order: fetch the sheet, validate every row with CheckDate (which also sets srnmax), feed the
    ''' rows to a new BLL with export_shareholder_report, release the COM wrappers, then Insert. If
    ''' CheckDate returns False, nothing is sent to the database.
    ''' </summary>
    Private Sub btn_save_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_save.Click

        Try
            myDoc = CType(fileSHEX_0.ActiveDocument, Excel.Workbook)


            mysheet = CType(myDoc.ActiveSheet, Excel.Worksheet)

        Catch ex As Exception
            Dim sp As DialogResult

            sp = MessageBox.Show(ex.Message, MSG26, MessageBoxButtons.OK, MessageBoxIcon.Information)

            Exit Sub
        End Try

        If CheckDate() = True Then

            Me.objwait = New frm_wait
            Me.objwait.Show()
            Application.DoEvents()

            ' A fresh error holder per save. Its DatabaseError text is what the failure message
            ' shows.
            oBrasatiaException = BrasatiaException.BrasatiaException.getNewObject()

            oBLLData = New RegisterSH_10_BLL

            export_shareholder_report()

            ' The wrappers are released before Insert. On success, GetData and OpenDoc reload the
            ' saved records and rewrite the sheet from row 15.
            Marshal.ReleaseComObject(CType(myDoc, Object))

            Marshal.ReleaseComObject(CType(mysheet, Object))

            myDoc = Nothing
            mysheet = Nothing

            ' A result greater than 0 is treated as success; anything else shows the database
            ' error.
            If exportFailed Then
                Me.objwait.Close()
                Application.DoEvents()
            ElseIf oBLLData.Insert(fno, oBrasatiaException) > 0 Then
                GetData()
                OpenDoc()
                Me.objwait.Close()
                Application.DoEvents()
                Dim sp As DialogResult

                sp = MessageBox.Show(MSG300, MSG26, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                Me.objwait.Close()
                Application.DoEvents()
                Dim sp As DialogResult

                sp = MessageBox.Show(oBrasatiaException.DatabaseError, MSG26, MessageBoxButtons.OK, MessageBoxIcon.Error)

            End If

        End If

        oBLLData = Nothing


        objwait.Dispose()
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Turns the current Excel selection into two lists: row numbers to remove from the sheet, and
    ''' database Ids to delete.
    ''' </summary>
    Private Sub btn_delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDelete.Click
        lstsrno1 = New ArrayList()
        lstsrn = New ArrayList()
        lst = New ArrayList()


        Try
            myDoc = CType(fileSHEX_0.ActiveDocument, Excel.Workbook)

            mysheet = CType(myDoc.ActiveSheet, Excel.Worksheet)

        Catch ex As Exception

            Dim sp As DialogResult

            sp = MessageBox.Show(ex.Message, MSG26, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End Try

        Dim objSelection As Object


        objSelection = CType(myDoc.Application.Selection, Object)


        Dim s As Integer
        Dim rCount As Integer
        ' Row is the first selected row and Rows.Count is the height of the selection. For a
        ' selection of rows 16 to 18, s is 16, rCount is 3, and the loop below visits 16, 17 and
        ' 18.
        s = CInt(objSelection.Row)
        rCount = CInt(objSelection.Rows.Count)

        If (s > 0) Then

            Dim result As DialogResult = MessageBox.Show(MSG301, MSG26, MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2)

            If result = DialogResult.Yes Then

                For j As Integer = s To (rCount + s - 1)

                    Dim srn1 As Integer = CInt(CheckNull(mysheet("Id" & CStr(j)).Value, "A"))

                    ' Only Ids above 0 are sent to the database. Rows without an Id, such as
                    ' unsaved rows, are still listed in lstsrn, so they are removed from the sheet
                    ' as well.
                    If srn1 > 0 Then

                        Dim ind As Integer = lstsrno1.Add(srn1)

                    End If

                    Dim ind1 As Integer = lstsrn.Add(j)

                Next


                Try

                    Marshal.ReleaseComObject(objSelection)
                    Marshal.ReleaseComObject(CType(myDoc, Object))
                    Marshal.ReleaseComObject(CType(mysheet, Object))

                Catch ex As Exception

                End Try
                ' Receives only the Ids. The row numbers reach clear_cell through the lstsrn
                ' field.
                delete_record(lstsrno1)
            End If
        Else
            Dim sp As DialogResult

            sp = MessageBox.Show(MSG302, MSG26, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
        ' delete_record may already have replaced myDoc and mysheet through clear_cell and
        ' OpenDoc, and OpenDoc leaves them Nothing. Hence the Nothing checks, and any COM error
        ' here is ignored.
        Try

            If (objSelection IsNot Nothing) Then

                Marshal.ReleaseComObject(objSelection)

            End If


            If (myDoc IsNot Nothing) Then

                Marshal.ReleaseComObject(CType(myDoc, Object))

            End If


            If (mysheet IsNot Nothing) Then

                Marshal.ReleaseComObject(CType(mysheet, Object))

            End If
        Catch ex As Exception

        End Try

    End Sub


    ''' <summary>
    ''' The parameter holds database Ids and hides the lstsrn field of the same name. When
    ''' DeleteRecEx returns True, the rows are removed from the sheet, the data is reloaded and the
    ''' sheet rewritten. With an empty list, only the selected sheet rows are removed and the same
    ''' confirmation is shown.
    ''' </summary>
    Private Sub delete_record(ByVal lstsrn As ArrayList)


        If lstsrn.Count > 0 Then

            oBLLData = New RegisterSH_10_BLL
            Me.objwait = New frm_wait
            Me.objwait.Show()
            Application.DoEvents()

            oBrasatiaException = BrasatiaException.BrasatiaException.getNewObject()


            If oBLLData.DeleteRecEx(lstsrn, fno, oBrasatiaException) = True Then

                clear_cell()
                GetData()
                OpenDoc()
                Me.objwait.Close()
                Application.DoEvents()
                Dim sp As DialogResult

                sp = MessageBox.Show(MSG303, MSG26, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                Me.objwait.Close()
                Application.DoEvents()
                MessageBox.Show(oBrasatiaException.DatabaseError, MSG26, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        Else

            clear_cell()

            MessageBox.Show(MSG303, MSG26, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If


    End Sub

    ''' <summary>
    ''' Deletes the sheet rows whose numbers are in the lstsrn field, not delete_record's parameter.
    ''' </summary>
    Private Sub clear_cell()
        Try

            myDoc = CType(fileSHEX_0.ActiveDocument, Excel.Workbook)


            mysheet = CType(myDoc.ActiveSheet, Excel.Worksheet)

        Catch ex As Exception

            Dim sp As DialogResult

            sp = MessageBox.Show(ex.Message, MSG26, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End Try

        ' Goes from the last entry to the first, so deleting a row does not shift rows still
        ' waiting to be deleted. With rows 16, 17 and 18, it deletes 18, then 17, then 16.
        For i As Integer = lstsrn.Count To 1 Step -1

            Dim objectCell As Object = myDoc.ActiveSheet

            objectCell.Rows(lstsrn(i - 1)).Delete()

        Next

        Try

            If (myDoc IsNot Nothing) Then

                Marshal.ReleaseComObject(CType(myDoc, Object))

            End If


            If (mysheet IsNot Nothing) Then

                Marshal.ReleaseComObject(CType(mysheet, Object))

            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Scans rows from 15 downward. A row counts as filled while column G is non-blank, and the
    ''' scan stops at the first blank G. Each filled row is checked for date text in B, C, F, G, K,
    ''' P and S, numbers in D, E, L, N, O, Q and R, F not after G, the one-year rule and the
    ''' seven-day rule. The first failure shows a message, usually selects the cell, and returns
    ''' False. Every check sits in its own Try with an empty Catch, so an exception skips just that
    ''' check.
    ''' </summary>
    Private Function CheckDate() As Boolean

        Dim firstDate1 As Date
        Dim firstDate2 As Date
        Dim scheckdate As Boolean = False
        Dim y As Integer
        Const l As Integer = 15


        ' srnmax starts at 15 and gains one per filled row. With rows 15 to 17 filled it reaches
        ' 18, and row 18 ends the scan. The row number shown in the messages is srnmax - 15.
        srnmax = l

        y = 15

        Dim r As Integer = mysheet.Rows.Count


        For J = y To r
            If NullToString(mysheet("G" & CStr(J)).Value).Trim.Length > 0 Then
                srnmax = srnmax + 1


                If TypeOf mysheet("B" & CStr(J)).Value Is Integer AndAlso CInt(mysheet("B" & CStr(J)).Value) = -2146826246 Then

                    MessageBox.Show(MSG304 & CStr(J - 14), MSG26, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Dim so As Object = mysheet("B" & CStr(J)).Select
                    Exit Function

                End If

                Try
                    ' Checked only when the cell holds a value; an empty B passes.
                    If mysheet("B" & CStr(J)).Value IsNot Nothing Then

                        If IsValidDate(CStr(CheckNull(mysheet("B" & CStr(J)).Value, "R"))) = False Then

                            Dim sp As DialogResult

                            sp = MessageBox.Show(MSG305 & CStr(srnmax - 15), MSG26, MessageBoxButtons.OK, MessageBoxIcon.Error)

                            Dim so As Object = mysheet("B" & CStr(J)).Select

                            Exit Function

                        End If
                    End If


                Catch ex As Exception

                End Try


                Try
                    If mysheet("C" & CStr(J)).Value IsNot Nothing Then

                        If IsValidDate(CStr(CheckNull(mysheet("C" & CStr(J)).Value, "R"))) = False Then

                            Dim sp As DialogResult

                            sp = MessageBox.Show(MSG305 & CStr(srnmax - 15), MSG26, MessageBoxButtons.OK, MessageBoxIcon.Error)

                            Dim so As Object = mysheet("C" & CStr(J)).Select

                            Exit Function

                        End If
                    End If


                Catch ex As Exception

                End Try

                Try

                    If IsValidNumber(CStr(mysheet("D" & CStr(J)).Value)) = False Then
                        Dim sp As DialogResult

                        sp = MessageBox.Show(MSG16 & CStr(srnmax - 15), MSG26, MessageBoxButtons.OK, MessageBoxIcon.Error)

                        mysheet("D" & CStr(J)).Select()

                        Exit Function
                    End If

                Catch ex As Exception

                End Try

                Try

                    If IsValidNumber(CStr(mysheet("E" & CStr(J)).Value)) = False Then
                        Dim sp As DialogResult

                        sp = MessageBox.Show(MSG16 & CStr(srnmax - 15), MSG26, MessageBoxButtons.OK, MessageBoxIcon.Error)

                        mysheet("E" & CStr(J)).Select()

                        Exit Function
                    End If

                Catch ex As Exception

                End Try

                Try
                    If mysheet("F" & CStr(J)).Value IsNot Nothing Then

                        If IsValidDate(CStr(CheckNull(mysheet("F" & CStr(J)).Value, "R"))) = False Then
                            Dim sp As DialogResult

                            sp = MessageBox.Show(MSG305 & CStr(srnmax - 15), MSG26, MessageBoxButtons.OK, MessageBoxIcon.Error)

                            mysheet("F" & CStr(J)).Select()

                            Exit Function
                        End If
                    End If

                Catch ex As Exception

                End Try

                Try
                    If mysheet("G" & CStr(J)).Value IsNot Nothing Then

                        If IsValidDate(CStr(CheckNull(mysheet("G" & CStr(J)).Value, "R"))) = False Then
                            Dim sp As DialogResult

                            sp = MessageBox.Show(MSG305 & CStr(srnmax - 15), MSG26, MessageBoxButtons.OK, MessageBoxIcon.Error)

                            Dim so As Object = mysheet("G" & CStr(J)).Select

                            Exit Function
                        End If
                    End If

                Catch ex As Exception

                End Try

                Try
                    If mysheet("G" & CStr(J)).Value IsNot Nothing Then

                        ' The opening date in F must not fall after the by-which date in G. Both
                        ' cells are parsed with CDate.
                        If (CheckNull(mysheet("F" & CStr(J)).Value, "R").Trim.Length > 0) And (CheckNull(mysheet("G" & CStr(J)).Value, "R").Trim.Length > 0) Then

                            Dim openingDate As Date = CDate(mysheet("F" & CStr(J)).Value)
                            Dim byWhichDate As Date = CDate(mysheet("G" & CStr(J)).Value)

                            If openingDate.Date > byWhichDate.Date Then
                                MessageBox.Show(MSG271 & CStr(srnmax - 15), MSG26, MessageBoxButtons.OK, MessageBoxIcon.Error)
                                Dim so As Object = mysheet("G" & CStr(J)).Select
                                Exit Function

                            End If
                        End If
                    End If
                Catch ex As Exception

                End Try

                Try
                    ' G is non-blank on this path, so this rule runs only when B or C is empty.
                    ' firstDate1 and firstDate2 are reset for each row, so a date missing in this
                    ' row leaves the Date default.
                    firstDate1 = Nothing
                    firstDate2 = Nothing
                    If (mysheet("B" & CStr(J)).Value Is Nothing) = True Or (mysheet("C" & CStr(J)).Value Is Nothing) = True Or (mysheet("G" & CStr(J)).Value Is Nothing) = True Then

                        If CheckNull(mysheet("G" & CStr(J)).Value, "R").Trim.Length > 0 Then

                            If CheckNull(mysheet("B" & CStr(J)).Value, "R").Trim.Length > 0 Then

                                firstDate1 = CDate(mysheet("B" & CStr(J)).Value)

                                firstDate1 = firstDate1.AddYears(1)
                            End If

                            If CheckNull(mysheet("C" & CStr(J)).Value, "R").Trim.Length > 0 Then

                                firstDate2 = CDate(mysheet("C" & CStr(J)).Value)
                                firstDate2 = firstDate2.AddYears(1)

                            End If

                            ' G is compared with the later of B plus one year and C plus one year.
                            ' For example, on the first row with B set and C empty, firstDate2 is
                            ' the Date default, so G must not fall after B plus one year.
                            If firstDate1.Date > firstDate2.Date Then


                                If mysheet("G" & CStr(J)).Value > firstDate1.Date Then


                                    Dim sb As DialogResult

                                    sb = MessageBox.Show(MSG306, MSG26, MessageBoxButtons.OK, MessageBoxIcon.Error)

                                    mysheet("G" & CStr(J)).Select()
                                    Exit Function
                                End If

                            Else

                                Dim firstDate3 As Date = CDate(mysheet("G" & CStr(J)).Value)

                                If firstDate3.Date > firstDate2.Date Then

                                    Dim sb As DialogResult

                                    sb = MessageBox.Show(MSG306, MSG26, MessageBoxButtons.OK, MessageBoxIcon.Error)


                                    Dim so As Object = mysheet("G" & CStr(J)).Select
                                    Exit Function
                                End If

                            End If

                        End If
                    End If


                Catch ex As Exception

                End Try

                Try
                    If mysheet("K" & CStr(J)).Value IsNot Nothing Then

                        If IsValidDate(CStr(CheckNull(mysheet("K" & CStr(J)).Value, "R"))) = False Then
                            Dim sp As DialogResult

                            sp = MessageBox.Show(MSG305 & CStr(srnmax - 15), MSG26, MessageBoxButtons.OK, MessageBoxIcon.Error)

                            mysheet("K" & CStr(J)).Select()

                            Exit Function
                        End If
                    End If
                Catch ex As Exception

                End Try

                Try

                    If IsValidNumber(CStr(mysheet("L" & CStr(J)).Value)) = False Then
                        Dim sp As DialogResult

                        sp = MessageBox.Show(MSG16 & CStr(srnmax - 15), MSG26, MessageBoxButtons.OK, MessageBoxIcon.Error)

                        Dim so As Object = mysheet("L" & CStr(J)).Select

                        Exit Function
                    End If

                Catch ex As Exception

                End Try
                Try

                    If IsValidNumber(CStr(mysheet("N" & CStr(J)).Value)) = False Then

                        MessageBox.Show(MSG16 & CStr(srnmax - 15), MSG26, MessageBoxButtons.OK, MessageBoxIcon.Error)

                        mysheet("N" & CStr(J)).Select()

                        Exit Function
                    End If

                Catch ex As Exception

                End Try

                Try

                    If IsValidNumber(CStr(mysheet("O" & CStr(J)).Value)) = False Then
                        Dim sp As DialogResult

                        sp = MessageBox.Show(MSG16 & CStr(srnmax - 15), MSG26, MessageBoxButtons.OK, MessageBoxIcon.Error)

                        Dim so As Object = mysheet("O" & CStr(J)).Select

                        Exit Function
                    End If

                Catch ex As Exception

                End Try

                Try
                    If mysheet("P" & CStr(J)).Value IsNot Nothing Then

                        If IsValidDate(CStr(CheckNull(mysheet("P" & CStr(J)).Value, "R"))) = False Then
                            Dim sp As DialogResult

                            sp = MessageBox.Show(MSG305 & CStr(srnmax - 15), MSG26, MessageBoxButtons.OK, MessageBoxIcon.Error)

                            Dim so As Object = mysheet("P" & CStr(J)).Select

                            Exit Function
                        End If
                    End If

                Catch ex As Exception

                End Try

                Try
                    If IsValidNumber(CStr(mysheet("Q" & CStr(J)).Value)) = False Then

                        Dim sp As DialogResult

                        sp = MessageBox.Show(MSG16 & CStr(srnmax - 15), MSG26, MessageBoxButtons.OK, MessageBoxIcon.Error)

                        mysheet("Q" & CStr(J)).Select()

                        Exit Function
                    End If
                Catch ex As Exception

                End Try

                Try
                    If IsValidNumber(CStr(mysheet("R" & CStr(J)).Value)) = False Then

                        MessageBox.Show(MSG16 & CStr(srnmax - 15), MSG26, MessageBoxButtons.OK, MessageBoxIcon.Error)

                        mysheet("R" & CStr(J)).Select()

                        Exit Function
                    End If
                Catch ex As Exception

                End Try

                Try
                    If mysheet("S" & CStr(J)).Value IsNot Nothing Then

                        If IsValidDate(CStr(CheckNull(mysheet("S" & CStr(J)).Value, "R"))) = False Then
                            Dim sp As DialogResult

                            sp = MessageBox.Show(MSG305 & CStr(srnmax - 15), MSG26, MessageBoxButtons.OK, MessageBoxIcon.Error)

                            mysheet("S" & CStr(J)).Select()

                            Exit Function
                        End If
                    End If

                Catch ex As Exception

                End Try

                Try

                    If CheckNull(mysheet("S" & CStr(J)).Value, "R").Trim.Length IsNot Nothing Then

                        ' S must not fall more than seven days after G. S eight days after G shows
                        ' MSG81 and returns False without selecting a cell.
                        Dim lastDate As Date = CDate(mysheet("G" & CStr(J)).Value)
                        lastDate = lastDate.AddDays(7)

                        If mysheet("S" & CStr(J)).Value > lastDate Then

                            Dim sp As DialogResult
                            sp = MessageBox.Show(MSG81, MSG26, MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Exit Function

                        End If
                    End If

                Catch ex As Exception

                End Try
            Else
                ' The first blank G ends the scan. If no filled row was seen, srnmax is still 15
                ' and the function returns False without a message, so btn_save_Click saves
                ' nothing.
                If srnmax <= l Then

                    Exit Function

                End If

                Exit For

            End If

        Next

        ' Reached after the Exit For, when at least one filled row passed every check.
        scheckdate = True
        Return scheckdate

    End Function

    ''' <summary>
    ''' Opens the princhg dialog modally with the key "SHEX10RPT" and the two picker controls
    ''' themselves rather than the stored date numbers.
    ''' </summary>
    Private Sub princh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim ofrmprinch As New princhg
        ofrmprinch.sendoption("SHEX10RPT", dtp_Dated, dtp_from)
        Dim k = ofrmprinch.ShowDialog

        ofrmprinch = Nothing

    End Sub

    ''' <summary>
    ''' Its signature matches bgw_maindata_DoWork, so that method can be passed to Invoke and
    ''' BeginInvoke.
    ''' </summary>
    Private Delegate Sub dh()
End Class
