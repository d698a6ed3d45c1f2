Imports Excel = Microsoft.Office.Interop.Excel
Imports System.Runtime.InteropServices
Imports WebControlCS

''' <summary>
''' Every feature of the form works on one workbook shown in AxFramerControl4, reached through the
''' AxFramerControl5 alias. Each handler reads docWp and sepr again from ActiveDocument, works on
''' the sheet, then releases the COM references with Marshal.ReleaseComObject. Rows move from the
''' database to the sheet in LoadDoc, and from the sheet back to the database through Can_Save and
''' add_file1.
''' </summary>
Public Class Frm_MBPExcel1

    ''' <summary>
    ''' A new business object is created for each load, save or delete and set to Nothing
    ''' afterwards. add_file1 relies on btn_save_Click having created it first.
    ''' </summary>
    Dim _Reg_MBP_BLL As W23ACBLL.Reg_MBP_BLL
    ''' <summary>
    ''' getNewObject creates a new instance before each Insert or DeleteRecEx call, and the business
    ''' layer receives it. When Insert does not return a positive count, its DatabaseError text is
    ''' shown to the user.
    ''' </summary>
    Dim _BrasatiaException As BrasatiaException.BrasatiaException

    ''' <summary>
    ''' LoadFormData, delete_file and btn_save_Click share this wait window. Each of them creates a
    ''' new instance before showing it.
    ''' </summary>
    Dim frm As frm_wait

    ''' <summary>
    ''' Only sendoption sets this template path. Form Load then opens it through Import_XLS and
    ''' OpenDocument, so sendoption has to run before the form is shown.
    ''' </summary>
    Dim pathwordfile As String

    ''' <summary>
    ''' These are date numbers made by UtilHelper.DateToNumber. LoadData_From_MPB sets both to 0
    ''' when the pickers are not both checked, and passes them to GetData_Form_MBP.
    ''' </summary>
    Dim _dfrom As Integer
    Dim _dto As Integer


    ''' <summary>
    ''' LoadData_From_MPB fills this dataset and LoadDoc reads it. LoadDoc writes only the table
    ''' named by tu.Tbl_Name_mpExcel into the sheet.
    ''' </summary>
    Private ds_Data_From_MBP As DataSet


    ''' <summary>
    ''' Can_Save sets this to the sheet row number of the last accepted entry. Entries run in an
    ''' unbroken block from row 2. Example: entries in rows 2, 3 and 4 with row 5 blank leave it at
    ''' 4, so add_file1 reads rows 2 to 4.
    ''' </summary>
    Dim The_Coun_Row As Integer


    ''' <summary>
    ''' These are the shared workbook and worksheet references. Each operation takes them again from
    ''' AxFramerControl5.ActiveDocument and releases them when it finishes.
    ''' </summary>
    Private docWp As Excel.Workbook
    Private sepr As Excel.Worksheet

    ''' <summary>
    ''' OpenDocument sets this alias to AxFramerControl4. Every later handler uses it, so the form
    ''' must finish loading before any button is used.
    ''' </summary>
    Private AxFramerControl5 As AxDSOFramer.AxFramerControl


    ''' <summary>
    ''' btn_delete_Click fills this list with record ids read from column C1Z of the selected rows.
    ''' Only values above zero are added, and this list is what is sent to DeleteRecEx.
    ''' </summary>
    Dim Index_Row_Array_List As ArrayList
    ''' <summary>
    ''' This list holds every selected sheet row number in ascending order, whether or not the row
    ''' has an id. DeleteSheetRows removes these rows from the sheet.
    ''' </summary>
    Dim Index_Row As ArrayList
    Dim Index_Row_In_Worksheet As ArrayList

    ''' <summary>
    ''' BackgroundWorker1_DoWork uses this delegate to run LoadFormData on the UI thread.
    ''' </summary>
    Private Delegate Sub LoadCallback()

#Region " Load,close , load file,save,delete....etc from toolbox"

    Public Sub New()
        ' Required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
    End Sub

    Public Sub sendoption(ByVal dt_from As Integer, ByVal dt_to As Integer)
        ' The incoming numbers and the template path are stored after this call. Form Load reads
        ' them.
        arb.ShowForm(Me)

        _dfrom = dt_from
        _dto = dt_to

        ' The template is expected in the application's startup folder next to the executable.
        pathwordfile = System.Windows.Forms.Application.StartupPath() & "\XlsMpPh.xlsx"

    End Sub

    ''' <summary>
    ''' The template is opened synchronously first, so the frame holds a workbook before any data is
    ''' written into it.
    ''' </summary>
    Private Sub Frm_MBPExcel1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        WindowState = FormWindowState.Maximized
        The_Coun_Row = 0

        Import_XLS()

        ' DoWork marshals LoadFormData back with Invoke. The UI thread is still busy in this
        ' handler, so the picker values set below are in place before LoadFormData runs.
        BackgroundWorker1.RunWorkerAsync()

        ' The pickers are set only when both numbers are nonzero. The numbers are crossed:
        ' dtp_from receives _dto and dtp_Dated receives _dfrom. LoadData_From_MPB later reads
        ' dtp_Dated back into _dto and dtp_from into _dfrom, so a value passed as dt_from reaches
        ' GetData_Form_MBP as _dto.
        If _dfrom > 0 And _dto > 0 Then
            dtp_from.Value = UtilHelper.NumberToDate(_dto)
            dtp_Dated.Value = UtilHelper.NumberToDate(_dfrom)
        End If
    End Sub

    ''' <summary>
    ''' This runs on the UI thread, either directly from btn_OK or through Invoke. DoEvents lets the
    ''' wait window paint before the database call and the cell writes block the thread.
    ''' </summary>
    Private Sub LoadFormData()
        frm = New frm_wait

        frm.Show()

        Application.DoEvents()

        LoadData_From_MPB()

        LoadDoc()

        frm.Close()

        Application.DoEvents()

        frm.Dispose()
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' DoWork runs on a pool thread, so InvokeRequired is True there. Invoke blocks the worker
    ''' until LoadFormData finishes, and any exception it throws comes back here and is reported
    ''' through ReportLoadError.
    ''' The BeginInvoke path runs only when this method is called on the UI thread.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try
            If Me.InvokeRequired Then
                Me.Invoke(New LoadCallback(AddressOf LoadFormData))
                Exit Sub
            End If
            Dim asyncResult As IAsyncResult = Me.BeginInvoke(New LoadCallback(AddressOf LoadFormData))
        Catch ex As Exception
            Me.Invoke(New Action(Of String)(AddressOf ReportLoadError), ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Closes the wait window left open by a failed load and shows the error on the UI thread.
    ''' </summary>
    Private Sub ReportLoadError(ByVal message As String)
        If frm IsNot Nothing AndAlso Not frm.IsDisposed Then
            frm.Close()
            frm.Dispose()
        End If
        MessageBox.Show(message, msgBoxCaption, MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub

    ''' <summary>
    ''' The designer sets KeyPreview to True, so Esc closes the form even while a child control has
    ''' focus.
    ''' </summary>
    Private Sub Frm_MBPExcel1_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Close()
        End If
    End Sub

    Private Sub LoadData_From_MPB()

        _Reg_MBP_BLL = New W23ACBLL.Reg_MBP_BLL

        ' Both pickers must be checked for the query to be filtered. If either one is unchecked,
        ' both numbers become 0.
        If dtp_Dated.Checked And dtp_from.Checked Then

            _dto = System.Convert.ToInt32(UtilHelper.DateToNumber(dtp_Dated.Value))
            _dfrom = System.Convert.ToInt32(UtilHelper.DateToNumber(dtp_from.Value))

        Else

            _dto = 0
            _dfrom = 0

        End If

        ' The arguments go to the business layer in the order _dto, _dfrom.
        ds_Data_From_MBP = _Reg_MBP_BLL.GetData_Form_MBP(_dto, _dfrom, dg_LocalName)

        _Reg_MBP_BLL = Nothing

    End Sub

    ''' <summary>
    ''' Writes one sheet row per data row, starting at row 2, and overwrites cells in place. Sheet
    ''' rows beyond the returned data are cleared up to the end of the used range. If the dataset or its table is missing,
    ''' the sheet is left as it is.
    ''' </summary>
    Private Sub LoadDoc()
        Try
            docWp = AxFramerControl5.ActiveDocument
            sepr = CType(docWp.ActiveSheet, Excel.Worksheet) 'excel worsheet
        Catch ex As Exception
            Dim result As DialogResult = (MessageBox.Show(ex.Message, msgBoxCaption, _
                                MessageBoxButtons.OK, MessageBoxIcon.Error))
            Exit Sub
        End Try

        ' Row 2 is the first data row. The serial written to column ColM is the row number minus
        ' one, so row 2 gets 1 and row 3 gets 2.
        Dim count_of_row As Integer = 2

        Dim date_mur As Decimal
        Dim ddate As Decimal
        Dim exp_date As Decimal
        Dim flagn1 As Decimal
        Dim flagn2 As Decimal


        If Not ds_Data_From_MBP Is Nothing Then
            If Not ds_Data_From_MBP.Tables(tu.Tbl_Name_mpExcel) Is Nothing Then

                docWp = AxFramerControl5.ActiveDocument
                sepr = CType(docWp.ActiveSheet, Excel.Worksheet) 'excel worsheet

                For Each dRw As DataRow In ds_Data_From_MBP.Tables(tu.Tbl_Name_mpExcel).Rows

                    Try
                        sepr.Range(ColM & count_of_row).Value = count_of_row - 1
                        sepr.Range(cole & count_of_row).Value = arb.CheckNull(dRw(tu.Col_Nature_Tras), Letter_A_vert)

                        ' A date column gets text only when its stored number is above zero. The
                        ' number is converted with NumberToDate, formatted with CellDateFormat and
                        ' prefixed with CellTextPrefix. add_file1 reverses this with CDate and
                        ' DateToNumber. A zero becomes an empty cell, which Can_Save rejects for
                        ' several of these columns.
                        If arb.CheckNull(dRw(tu.Col_Date_Mur), Letter_A_vert) > 0 Then
                            date_mur = CDec(arb.CheckNull(dRw(tu.Col_Date_Mur), ColN))
                            sepr.Range(collf & count_of_row).Value = CellTextPrefix & UtilHelper.NumberToDate(date_mur).Date.ToString(CellDateFormat)

                        Else
                            sepr.Range(collf & count_of_row).Value = ""
                        End If

                        sepr.Range(ColN & count_of_row).Value = arb.CheckNull(dRw(tu.Col_Person_Name), Letter_A_vert)
                        sepr.Range(d1g & count_of_row).Value = arb.CheckNull(dRw(tu.Col_Person_add), Letter_A_vert)

                        sepr.Range(PMo & count_of_row).Value = arb.CheckNull(dRw(tu.Col_amount), ColN)

                        sepr.Range(f1e & count_of_row).Value = arb.CheckNull(dRw(tu.Col_Period), Letter_A_vert)

                        sepr.Range(f1k & count_of_row).Value = arb.CheckNull(dRw(tu.Col_Porpose_Loan), Letter_A_vert)

                        sepr.Range(d1m & count_of_row).Value = arb.CheckNull(dRw(tu.Col_Premium_Loan), ColN)


                        If arb.CheckNull(dRw(tu.Col_date_Passing), Letter_A_vert) > 0 Then
                            ddate = CDec(arb.CheckNull(dRw(tu.Col_date_Passing), ColN))
                            sepr.Range(ColDatePassing & count_of_row).Value = CellTextPrefix & UtilHelper.NumberToDate(ddate).Date.ToString(CellDateFormat)
                        Else
                            sepr.Range(ColDatePassing & count_of_row).Value = ""
                        End If

                        If arb.CheckNull(dRw(tu.Col_Date_Selling), Letter_A_vert) > 0 Then
                            exp_date = CDec(arb.CheckNull(dRw(tu.Col_Date_Selling), ColN))
                            sepr.Range(f1r & count_of_row).Value = CellTextPrefix & UtilHelper.NumberToDate(exp_date).Date.ToString(CellDateFormat)
                        Else
                            sepr.Range(f1r & count_of_row).Value = ""
                        End If

                        sepr.Range(f1u & count_of_row).Value = arb.CheckNull(dRw(tu.Col_Rate), ColN)

                        ' Column C1p is filled from the FlagN value as a date. Can_Save later
                        ' requires this date to be no earlier than the collf date.
                        If arb.CheckNull(dRw(tu.Col_FlagN), Letter_A_vert) > 0 Then
                            flagn1 = CDec(arb.CheckNull(dRw(tu.Col_FlagN), ColN))
                            sepr.Range(C1p & count_of_row).Value = CellTextPrefix & UtilHelper.NumberToDate(flagn1).Date.ToString(CellDateFormat)
                        Else
                            sepr.Range(C1p & count_of_row).Value = ""
                        End If

                        sepr.Range(Letter_H_vert & count_of_row).Value = arb.CheckNull(dRw(tu.Col_FlagC), Letter_A_vert)
                        sepr.Range(Letter_I_vert & count_of_row).Value = arb.CheckNull(dRw(tu.Col_Number_Sec), ColN)
                        sepr.Range(Letter_K_vert & count_of_row).Value = arb.CheckNull(dRw(tu.Col_Nominal_Value), ColN)
                        sepr.Range(Letter_N_vert & count_of_row).Value = arb.CheckNull(dRw(tu.Col_Paid), ColN)
                        sepr.Range(Letter_P_vert & count_of_row).Value = arb.CheckNull(dRw(tu.Col_cost), ColN)

                        ' Column Letter_A_vert is filled from Col_Rubrics as a date. Can_Save
                        ' later requires it to be on or after the collf date.
                        If arb.CheckNull(dRw(tu.Col_Rubrics), ColN) > 0 Then
                            flagn2 = CDec(arb.CheckNull(dRw(tu.Col_Rubrics), ColN))
                            sepr.Range(Letter_A_vert & count_of_row).Value = CellTextPrefix & UtilHelper.NumberToDate(flagn2).Date.ToString(CellDateFormat)
                        Else
                            sepr.Range(Letter_A_vert & count_of_row).Value = ""
                        End If


                        sepr.Range(C1S & count_of_row).Value = arb.CheckNull(dRw(tu.Col_Selling_price), ColN)
                        sepr.Range(C1V & count_of_row).Value = arb.CheckNull(dRw(tu.Col_Remark), Letter_A_vert)
                        sepr.Range(C1Y & count_of_row).Value = arb.CheckNull(dRw(tu.Col_Sing), Letter_A_vert)
                        ' Column C1Z holds the record id from tu.Col_Letter. btn_delete_Click
                        ' reads it to find rows to delete from the database, and add_file1 writes
                        ' it back as Id.
                        sepr.Range(C1Z & count_of_row).Value = arb.CheckNull(dRw(tu.Col_Letter), d1m)


                    Catch ex As Exception

                    End Try

                    ' When a cell write throws, the empty Catch skips the rest of that row. The
                    ' counter still advances here, so the following data rows stay on their own
                    ' sheet rows.
                    count_of_row += 1
                Next

                Dim last_used_row As Integer = sepr.UsedRange.Row + sepr.UsedRange.Rows.Count - 1
                If last_used_row >= count_of_row Then
                    sepr.Range(count_of_row & ":" & last_used_row).ClearContents()
                End If

                Marshal.ReleaseComObject(docWp)
                Marshal.ReleaseComObject(sepr)
            End If
        End If

        ' The fields are cleared on every path, so later handlers have to take the workbook again
        ' from AxFramerControl5.
        docWp = Nothing
        sepr = Nothing
    End Sub

    Private Sub Import_XLS()

        ' The tab page and frame settings are applied before the document is opened.
        InitDocumentTab()

        OpenDocument()
    End Sub

    ''' <summary>
    ''' Opens the template in the frame and hides the title bar, toolbars and menus. It also
    ''' disables the Save, Save As, Print, Properties and Close file commands, so saving and
    ''' exporting go through this form's buttons. If the open fails, the error is shown to the user.
    ''' </summary>
    Public Sub OpenDocument()
        AxFramerControl5 = AxFramerControl4

        Try
            AxFramerControl5.Open(pathwordfile)
        Catch ex As Exception
            MessageBox.Show(ex.Message, msgBoxCaption, _
                                MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        Me.AxFramerControl4.Select()
        Application.DoEvents()

        Try
            AxFramerControl5.MenuAccelerators = False
            AxFramerControl5.Titlebar = False
            AxFramerControl5.Toolbars = False
            AxFramerControl5.Menubar = False
            AxFramerControl5.EnableFileCommand(DSOFramer.dsoFileCommandType.dsoFileSave) = False
            AxFramerControl5.EnableFileCommand(DSOFramer.dsoFileCommandType.dsoFilePrint) = False
            AxFramerControl5.EnableFileCommand(DSOFramer.dsoFileCommandType.dsoFileProperties) = False
            AxFramerControl5.EnableFileCommand(DSOFramer.dsoFileCommandType.dsoFileSaveAs) = False
            AxFramerControl5.EnableFileCommand(DSOFramer.dsoFileCommandType.dsoFileClose) = False
            Me.AxFramerControl4.Select()
            Application.DoEvents()

            docWp = CType(AxFramerControl5.ActiveDocument, Microsoft.Office.Interop.Excel.Workbook)
            ' DisplayFormulaBar and EditDirectlyInCell belong to the Excel Application object, so
            ' they affect that whole Excel instance and not just this sheet.
            CType(docWp.Application.ActiveWindow, Microsoft.Office.Interop.Excel.Window).DisplayWorkbookTabs = False 'HideTabs
            CType(docWp.Application, Microsoft.Office.Interop.Excel.Application).DisplayFormulaBar = False 'Toolbar
            CType(docWp.Application.ActiveWindow, Microsoft.Office.Interop.Excel.Window).DisplayFormulas = False  'ShowAllZValues
            CType(docWp.Application, Microsoft.Office.Interop.Excel.Application).EditDirectlyInCell = False 'Allow Editing

            ' A Locked flag restricts editing only while the worksheet is protected. The six cell
            ' addresses come from the LockedCell constants.
            docWp.ActiveSheet.Cells(LockedCell1).Locked = True
            docWp.ActiveSheet.Cells(LockedCell2).Locked = True
            docWp.ActiveSheet.Cells(LockedCell3).Locked = True
            docWp.ActiveSheet.Cells(LockedCell4).Locked = True
            docWp.ActiveSheet.Cells(LockedCell5).Locked = True
            docWp.ActiveSheet.Cells(LockedCell6).Locked = True

            Marshal.ReleaseComObject(docWp)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The designer never adds any tab page to tbcDocsCont. This method adds tbDoc1 alone, so
    ''' AxFramerControl4 is the only frame shown. New and Open are disabled so the user cannot
    ''' replace the loaded template.
    ''' </summary>
    Private Sub InitDocumentTab()
        Try
            Dim framer As AxDSOFramer.AxFramerControl
            Dim docPage As TabPage = tbDoc1
            docPage.Text = DocTabTitle
            tbcDocsCont.Controls.Add(docPage)
            tbcDocsCont.SelectedTab = docPage
            framer = AxFramerControl4
            framer.Menubar = False
            framer.Titlebar = False
            framer.ActivationPolicy = DSOFramer.dsoActivationPolicy.dsoKeepUIActiveOnAppDeactive
            framer.EnableFileCommand(DSOFramer.dsoFileCommandType.dsoFileNew) = False
            framer.EnableFileCommand(DSOFramer.dsoFileCommandType.dsoFileOpen) = False
            framer.EventsEnabled = True
            framer.Select()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Validates the pickers before a manual load. Both must be checked, and dtp_from must not be
    ''' earlier than dtp_Dated. Example: dtp_Dated on the 1st and dtp_from on the 10th passes, and
    ''' so does the same day on both. The reverse order shows msgBox_Error_Data_To_2 and returns
    ''' False.
    ''' </summary>
    Private Function CanLoadEntry() As Boolean
        CanLoadEntry = True

        ' Both numbers are computed before validation. LoadData_From_MPB computes them again from
        ' the same pickers.
        _dto = System.Convert.ToInt32(UtilHelper.DateToNumber(dtp_Dated.Value))
        _dfrom = System.Convert.ToInt32(UtilHelper.DateToNumber(dtp_from.Value))

        If dtp_Dated.Checked = False Then
            Dim result As DialogResult = (MessageBox.Show(msgBox_NoDate, msgBox_refresh, _
                               MessageBoxButtons.OK, MessageBoxIcon.Information))
            CanLoadEntry = False
            Exit Function
        End If


        If dtp_from.Checked = False Then
            Dim result As DialogResult = (MessageBox.Show(msgBox_EndDate, msgBox_refresh, _
                             MessageBoxButtons.OK, MessageBoxIcon.Information))
            CanLoadEntry = False
            Exit Function
        End If

        ' DateDiff with DateInterval.Day ignores the week arguments. A zero difference means the
        ' same calendar day, so the order check is skipped for it.
        If DateDiff(DateInterval.Day, dtp_from.Value.Date, dtp_Dated.Value.Date, _
                                FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) <> 0 Then
            Dim d1 As Date = dtp_from.Value
            If d1.Date < dtp_Dated.Value.Date Then
                Dim result As DialogResult = (MessageBox.Show(msgBox_Error_Data_To_2, msgBox_refresh, _
                            MessageBoxButtons.OK, MessageBoxIcon.Information))
                CanLoadEntry = False
                Exit Function
            End If
        End If
    End Function

    ''' <summary>
    ''' Closes the document hosted in the frame before the form goes away. Errors are swallowed,
    ''' including the case where AxFramerControl5 was never assigned.
    ''' </summary>
    Private Sub Frm_MBPExcel1_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            AxFramerControl5.Close()
        Catch ex As Exception

        End Try
    End Sub


    Private Sub btn_finish_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_OK.Click

        If CanLoadEntry() Then
            ' Unlike the automatic load on startup, this path validates the dates first and runs
            ' on the UI thread directly.
            LoadFormData()
        End If

    End Sub

    Private Sub btn_NView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_NView.Click
        ' Opens the new-entry form as an MDI child with the current date numbers, then closes this
        ' form.
        Dim frm_new As New Form_MBP
        frm_new.MdiParent = MainMdiForm
        frm_new.sendoption(_dto, _dfrom)
        frm_new.Show()
        frm_new = Nothing
        Close()
    End Sub

#End Region

#Region " Information Excel "

    ''' <summary>
    ''' Deletes the selected sheet rows. Rows that carry an id in C1Z are also deleted from the
    ''' database. Example: selecting rows 3 to 5 gives Start_Select_Row 3 and Count_Select_Rows 3,
    ''' so rows 3, 4 and 5 are scanned. If row 4 has no id, only the ids from rows 3 and 5 go to the
    ''' database, but all three rows are removed from the sheet.
    ''' </summary>
    Private Sub btn_delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_delete.Click
        Index_Row_Array_List = New ArrayList
        Index_Row = New ArrayList
        Index_Row_In_Worksheet = New ArrayList

        Try
            docWp = CType(AxFramerControl5.ActiveDocument, Microsoft.Office.Interop.Excel.Workbook)
            sepr = CType(docWp.ActiveSheet, Excel.Worksheet)
        Catch ex As Exception
            Dim result As DialogResult = (MessageBox.Show(ex.Message, msgBoxCaption, _
                                MessageBoxButtons.OK, MessageBoxIcon.Error))
            Exit Sub
        End Try

        'To obtain which rows are highlighted
        Dim _Selection As Object = CType(docWp.Application, Microsoft.Office.Interop.Excel.Application).Selection
        ' _Selection is typed Object, so Row and Rows.Count are resolved late, at run time,
        ' against whatever Excel has selected.
        Dim Start_Select_Row As Integer = _Selection.Row
        Dim Count_Select_Rows As Integer = _Selection.Rows.Count

        Dim _c As Integer
        Dim _r As Integer
        ' A selection that starts on row 1 is rejected as a whole, so the first row can never be
        ' deleted through this button.
        If Start_Select_Row > 1 Then
            Dim result As DialogResult = (MessageBox.Show(msgBox_WannaDelete, msgBoxCaption, _
                                                          MessageBoxButtons.YesNoCancel, _
                                                          MessageBoxIcon.Question, _
                                                          MessageBoxDefaultButton.Button2))

            ' No and Cancel both leave the sheet and database untouched.
            If result = DialogResult.Yes Then
                For _r = Start_Select_Row To Count_Select_Rows + Start_Select_Row - 1
                    _c = arb.CheckNull(sepr.Range(C1Z & _r).Value, d1m)
                    If _c > 0 Then
                        Index_Row_Array_List.Add(_c)
                    End If

                    Index_Row.Add(_r)

                Next

                Try
                    Marshal.ReleaseComObject(_Selection)
                    Marshal.ReleaseComObject(docWp)
                    Marshal.ReleaseComObject(sepr)
                Catch ex As Exception

                End Try


                delete_file(Index_Row_Array_List)

            End If
        Else
            MessageBox.Show(msgBox_SelectText, msgBoxCaption, _
                                                          MessageBoxButtons.OK, _
                                                          MessageBoxIcon.Error)
        End If

        ' This block runs on every branch, including when the user declines or row 1 was selected.
        ' One Try covers all three releases, so a failure on one skips the ones after it.
        Try
            If _Selection IsNot Nothing Then
                Marshal.ReleaseComObject(_Selection)
            End If

            If docWp IsNot Nothing Then
                Marshal.ReleaseComObject(docWp)
            End If

            If sepr IsNot Nothing Then
                Marshal.ReleaseComObject(sepr)
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Removes sheet rows in both branches. When ids exist, DeleteRecEx must succeed before the
    ''' rows are removed from the sheet, and the sheet is then reloaded from the database. When no
    ''' selected row had an id, only the sheet is changed and no database call is made.
    ''' </summary>
    Private Sub delete_file(ByVal Index_Row_Array_List As ArrayList)

        If Index_Row_Array_List.Count > 0 Then
            _Reg_MBP_BLL = New W23ACBLL.Reg_MBP_BLL
            frm = New frm_wait
            frm.Show()
            Application.DoEvents()

            _BrasatiaException = BrasatiaException.BrasatiaException.getNewObject()

            If _Reg_MBP_BLL.DeleteRecEx(Index_Row_Array_List, dg_LocalName, _BrasatiaException) Then
                DeleteSheetRows()

                ' The reload rewrites the sheet from row 2, so the surviving rows' serials and ids
                ' match the database again.
                LoadData_From_MPB()
                LoadDoc()
                frm.Close()
                Application.DoEvents()
                MessageBox.Show(msgBox_DeleteSuccessfully, msgBoxCaption, _
                            MessageBoxButtons.OK, MessageBoxIcon.Information)

            Else
                frm.Close()
                Application.DoEvents()
                MessageBox.Show(_BrasatiaException.DatabaseError, msgBoxCaption, _
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            DeleteSheetRows()

            MessageBox.Show(msgBox_DeleteSuccessfully, msgBoxCaption, _
                          MessageBoxButtons.OK, MessageBoxIcon.Information)

        End If


    End Sub

    ''' <summary>
    ''' Removes the rows listed in Index_Row from the bottom up, so deleting one row never shifts
    ''' the rows still waiting. Example: for rows 3, 4 and 5 the order is 5, 4, 3. Going top down,
    ''' deleting row 3 would move the old row 4 up to 3, and the next call would remove the old row
    ''' 5.
    ''' </summary>
    Private Sub DeleteSheetRows()
        Try
            docWp = CType(AxFramerControl5.ActiveDocument, Microsoft.Office.Interop.Excel.Workbook)
            sepr = CType(docWp.ActiveSheet, Excel.Worksheet)
        Catch ex As Exception
            MessageBox.Show(ex.Message, msgBoxCaption, _
                                MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try

        Dim czIndex_Row As Integer
        For czIndex_Row = Index_Row.Count To 1 Step -1
            ' czIndex_Row counts from Count down to 1, and the ArrayList index is zero-based, so
            ' the code subtracts 1.
            docWp.ActiveSheet.Rows(Index_Row(czIndex_Row - 1)).Delete()
        Next
        Try
            If docWp IsNot Nothing Then
                Marshal.ReleaseComObject(docWp)
            End If
            If sepr IsNot Nothing Then
                Marshal.ReleaseComObject(sepr)
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Needs sepr to be set by the caller. It scans from row 2, and a row counts as an entry while
    ''' its cole text, trimmed and lowercased, equals arb.h1, arb.buy, arb.rt1 or arb.sb_. The first
    ''' row that does not match ends the scan. On the first failed check it shows a message, selects
    ''' the offending cell and returns False.
    ''' </summary>
    Private Function Can_Save() As Boolean
        Can_Save = False

        The_Coun_Row = 1

        Dim maxrow As Integer = 2 'row 2 start
        Dim irow As Integer

        ' sepr.Rows.Count is the sheet's full row count and not the used range. The loop stops
        ' early through Exit For at the first row that is not an entry.
        For irow = maxrow To sepr.Rows.Count
            If arb.ToName(sepr.Range(cole & irow).Value).Trim().ToLower() = arb.h1 Or _
               arb.ToName(sepr.Range(cole & irow).Value).Trim().ToLower() = arb.buy Or _
               arb.ToName(sepr.Range(cole & irow).Value).Trim().ToLower() = arb.rt1 Or _
               arb.ToName(sepr.Range(cole & irow).Value).Trim().ToLower() = arb.sb_ Then

                ' The count goes up before the checks, so The_Coun_Row - 1 in a message is the
                ' entry's position. Example: the third entry sits in row 4, so the count becomes 4
                ' and the message shows 3.
                The_Coun_Row = The_Coun_Row + 1

                If arb.CheckNull(sepr.Range(collf & irow).Value, Letter_A_vert).Trim.Length = 0 Then
                    ' This message, like the later ones, adds The_Coun_Row - 1, which is 1 for the
                    ' first data row.
                    Dim result As DialogResult = (MessageBox.Show(msgBox_Empty_Name & (The_Coun_Row - 1), msgBoxCaption, _
                                    MessageBoxButtons.OK, MessageBoxIcon.Error))
                    sepr.Range(collf & irow).Select()
                    Exit Function
                End If

                ' Each Try below treats an exception inside the check as a pass, and validation
                ' moves on to the next column.
                Try
                    If Not sepr.Range(collf & irow).Value Is Nothing Then
                        If Not arb.IsValidDate(sepr.Range(collf & irow).Value) Then
                            Dim result As DialogResult = (MessageBox.Show(msgBoxdate & (The_Coun_Row - 1), msgBoxCaption, _
                                            MessageBoxButtons.OK, MessageBoxIcon.Error))
                            sepr.Range(collf & irow).Select()
                            Exit Function
                        End If
                    End If

                Catch ex As Exception

                End Try

                Try
                    If Not arb.toNumeric(sepr.Range(PMo & irow).Value) Then
                        Dim result As DialogResult = (MessageBox.Show(msgBox_Number & (The_Coun_Row - 1), msgBoxCaption, _
                                       MessageBoxButtons.OK, MessageBoxIcon.Error))
                        sepr.Range(PMo & irow).Select()
                        Exit Function
                    End If

                Catch ex As Exception

                End Try


                Try
                    If Not arb.toNumeric(sepr.Range(d1m & irow).Value) Then
                        Dim result As DialogResult = (MessageBox.Show(msgBox_Number & (The_Coun_Row - 1), msgBoxCaption, _
                                        MessageBoxButtons.OK, MessageBoxIcon.Error))
                        sepr.Range(d1m & irow).Select()
                        Exit Function
                    End If
                Catch ex As Exception

                End Try

                ' The passing date, the selling date and the C1p date must all be non-empty. The
                ' collf date was already required above. The Letter_A_vert date is checked only
                ' when present.
                If arb.CheckNull(sepr.Range(ColDatePassing & irow).Value, Letter_A_vert).ToString.Trim.Length() = 0 Then
                    MessageBox.Show(msgBox_DatePassingEmpty & (The_Coun_Row - 1), msgBoxCaption, _
                                    MessageBoxButtons.OK, MessageBoxIcon.Error)
                    sepr.Range(ColDatePassing & irow).Select()
                    Exit Function
                End If

                Try
                    If Not sepr.Range(ColDatePassing & irow).Value Is Nothing Then
                        If Not arb.IsValidDate(arb.CheckNull(sepr.Range(ColDatePassing & irow).Value, Letter_A_vert).Trim) Then
                            MessageBox.Show(msgBoxdate & (The_Coun_Row - 1), msgBoxCaption, _
                                          MessageBoxButtons.OK, MessageBoxIcon.Error)
                            sepr.Range(ColDatePassing & irow).Select()
                            Exit Function
                        End If
                    End If
                Catch ex As Exception

                End Try

                If arb.CheckNull(sepr.Range(f1r & irow).Value, Letter_A_vert).ToString.Trim.Length() = 0 Then

                    MessageBox.Show(msgBox_dateISEmpty & (The_Coun_Row - 1), msgBoxCaption, _
                                    MessageBoxButtons.OK, MessageBoxIcon.Error)
                    sepr.Range(f1r & irow).Select()
                    Exit Function
                End If

                Try
                    If Not sepr.Range(f1r & irow).Value Is Nothing Then
                        If Not arb.IsValidDate(arb.CheckNull(sepr.Range(f1r & irow).Value, Letter_A_vert).Trim) Then
                            Dim result As DialogResult = (MessageBox.Show(msgBoxdate & (The_Coun_Row - 1), msgBoxCaption, _
                                    MessageBoxButtons.OK, MessageBoxIcon.Error))
                            sepr.Range(f1r & irow).Select()
                            Exit Function
                        End If
                    End If
                Catch ex As Exception

                End Try

                Try
                    If Not arb.toNumeric(sepr.Range(f1u & irow).Value) Then
                        Dim result As DialogResult = (MessageBox.Show(msgBox_Number & (The_Coun_Row - 1), msgBoxCaption, _
                                   MessageBoxButtons.OK, MessageBoxIcon.Error))
                        sepr.Range(f1u & irow).Select()
                        Exit Function
                    End If
                Catch ex As Exception

                End Try

                If arb.CheckNull(sepr.Range(C1p & irow).Value, Letter_A_vert).ToString.Trim.Length() = 0 Then
                    Dim result As DialogResult = (MessageBox.Show(msgBox_FlagDateEmpty & (The_Coun_Row - 1), msgBoxCaption, _
                                    MessageBoxButtons.OK, MessageBoxIcon.Error))
                    sepr.Range(C1p & irow).Select()
                    Exit Function
                End If

                Try
                    If Not sepr.Range(C1p & irow).Value Is Nothing Then
                        If Not arb.IsValidDate(arb.CheckNull(sepr.Range(C1p & irow).Value, Letter_A_vert).Trim) Then
                            Dim result As DialogResult = (MessageBox.Show(msgBoxdate & (The_Coun_Row - 1), msgBoxCaption, _
                                       MessageBoxButtons.OK, MessageBoxIcon.Error))
                            sepr.Range(C1p & irow).Select()
                            Exit Function
                        End If
                    End If
                Catch ex As Exception

                End Try

                Try
                    If Not arb.toNumeric(sepr.Range(Letter_I_vert & irow).Value) Then
                        MessageBox.Show(msgBox_Number & (The_Coun_Row - 1), msgBoxCaption, _
                                MessageBoxButtons.OK, MessageBoxIcon.Error)
                        sepr.Range(Letter_I_vert & irow).Select()
                        Exit Function
                    End If
                Catch ex As Exception

                End Try

                Try
                    If Not arb.toNumeric(sepr.Range(Letter_K_vert & irow).Value) Then
                        MessageBox.Show(msgBox_Number & (The_Coun_Row - 1), msgBoxCaption, _
                                   MessageBoxButtons.OK, MessageBoxIcon.Error)
                        sepr.Range(Letter_K_vert & irow).Select()
                        Exit Function
                    End If
                Catch ex As Exception

                End Try

                Try
                    If Not arb.toNumeric(sepr.Range(Letter_P_vert & irow).Value) Then
                        Dim result As DialogResult = (MessageBox.Show(msgBox_Number & (The_Coun_Row - 1), msgBoxCaption, _
                                   MessageBoxButtons.OK, MessageBoxIcon.Error))
                        sepr.Range(Letter_P_vert & irow).Select()
                        Exit Function
                    End If
                Catch ex As Exception

                End Try

                Try
                    If Not sepr.Range(Letter_A_vert & irow).Value Is Nothing Then
                        If Not arb.IsValidDate(arb.CheckNull(sepr.Range(Letter_A_vert & irow).Value, ValueTypeDate).Trim) Then
                            Dim result As DialogResult = (MessageBox.Show(msgBoxdate & (The_Coun_Row - 1), msgBoxCaption, _
                                       MessageBoxButtons.OK, MessageBoxIcon.Error))
                            sepr.Range(Letter_A_vert & irow).Select()
                            Exit Function
                        End If
                    End If
                Catch ex As Exception

                End Try


                ' Together, the comparisons below require ColDatePassing ≤ f1r ≤ collf ≤ C1p, and
                ' also collf ≤ Letter_A_vert when that date is present. The cell values are converted implicitly to Date.
                ' Example: passing on the 1st, selling on the 5th, collf on the 10th and C1p on
                ' the 12th passes.
                Dim DATE1 As Date = sepr.Range(ColDatePassing & irow).Value
                Dim DATE2 As Date = sepr.Range(collf & irow).Value

                If DATE2.Date < DATE1.Date Then
                    MessageBox.Show(msgBox_Error_Data_To & (The_Coun_Row - 1), msgBoxCaption, _
                                MessageBoxButtons.OK, MessageBoxIcon.Error)
                    sepr.Range(ColDatePassing & irow).Select()
                    Exit Function
                End If

                Dim Date3 As Date = sepr.Range(f1r & irow).Value
                Dim Date4 As Date = sepr.Range(collf & irow).Value

                If Date4.Date < Date3.Date Then
                    Dim result As DialogResult = (MessageBox.Show(msgBox_Error_Data_To_3 & (The_Coun_Row - 1), msgBoxCaption, _
                                MessageBoxButtons.OK, MessageBoxIcon.Error))
                    sepr.Range(f1r & irow).Select()
                    Exit Function
                End If

                Dim Date5 As Date = sepr.Range(ColDatePassing & irow).Value
                Dim Date6 As Date = sepr.Range(f1r & irow).Value

                If Date6.Date < Date5.Date Then
                    ' This message alone has no entry number appended.
                    Dim result As DialogResult = (MessageBox.Show(msgBox_Error_Data_To_1, msgBoxCaption, _
                                MessageBoxButtons.OK, MessageBoxIcon.Error))
                    sepr.Range(f1r & irow).Select()
                    Exit Function
                End If

                Dim Date7 As Date = sepr.Range(C1p & irow).Value
                Dim Date8 As Date = sepr.Range(collf & irow).Value

                If Date7.Date < Date8.Date Then
                    MessageBox.Show(msgBox_Error_Data_To_4 & (The_Coun_Row - 1), msgBoxCaption, _
                                MessageBoxButtons.OK, MessageBoxIcon.Error)
                    sepr.Range(C1p & irow).Select()
                    Exit Function
                End If

                If arb.CheckNull(sepr.Range(Letter_A_vert & irow).Value, Letter_A_vert).ToString.Trim.Length() > 0 Then
                Dim Date9 As Date = sepr.Range(Letter_A_vert & irow).Value
                Dim Date10 As Date = sepr.Range(collf & irow).Value

                ' The empty Then branch is the passing case. Example: collf on the 10th and
                ' Letter_A_vert on the 10th or later passes, while the 9th fails with
                ' msgBox_Error_Data_To_5.
                If Date9.Date >= Date10.Date Then

                Else
                    Dim result As DialogResult = (MessageBox.Show(msgBox_Error_Data_To_5 & (The_Coun_Row - 1), msgBoxCaption, _
                                MessageBoxButtons.OK, MessageBoxIcon.Error))
                    sepr.Range(Letter_A_vert & irow).Select()
                    Exit Function
                End If
                End If
            Else
                ' A sheet with no entries returns False without showing a message. Otherwise the
                ' scan stops here with at least one valid entry.
                If (The_Coun_Row <= 1) Then
                    Exit Function
                End If
                Exit For
            End If
        Next

        Can_Save = True

    End Function

    ''' <summary>
    ''' Copies each validated row, from 2 to The_Coun_Row, into the Data_From_MBP properties and
    ''' calls AddFrom_MBP for it. It needs _Reg_MBP_BLL and sepr to be set and The_Coun_Row to come
    ''' from a successful Can_Save. btn_save_Click calls Insert only after this loop ends.
    ''' </summary>
    Private Sub add_file1()
        Dim c_row As Integer
        Try

            For c_row = 2 To The_Coun_Row
                ' A row that throws stops the loop, and the exception goes back to the caller
                ' so that Insert is not called.
                Try
                    ' Column C1Z carries the id that LoadDoc wrote. Rows typed in by the user have
                    ' whatever the cell holds there.
                    _Reg_MBP_BLL.Data_From_MBP.Id = arb.CheckNull(sepr.Range(C1Z & c_row).Value, d1m)
                    _Reg_MBP_BLL.Data_From_MBP.Nature_Tras = arb.CheckNull(sepr.Range(cole & c_row).Value, Letter_A_vert)

                    If arb.CheckNull(sepr.Range(collf & c_row).Value, Letter_A_vert).Trim.Length > 0 Then
                        ' Text dates go back through CDate and DateToNumber and are stored as
                        ' Int64. An empty cell is stored as 0, which matches LoadDoc writing an
                        ' empty cell for a zero.
                        _Reg_MBP_BLL.Data_From_MBP.Date_Mur = Convert.ToInt64(UtilHelper.DateToNumber(CDate(arb.CheckNull(sepr.Range(collf & c_row).Value, Letter_A_vert))))
                    Else
                        _Reg_MBP_BLL.Data_From_MBP.Date_Mur = 0
                    End If

                    _Reg_MBP_BLL.Data_From_MBP.Person_Name = arb.CheckNull(sepr.Range(ColN & c_row).Value, Letter_A_vert)
                    _Reg_MBP_BLL.Data_From_MBP.Person_Add = arb.CheckNull(sepr.Range(d1g & c_row).Value, Letter_A_vert)
                    _Reg_MBP_BLL.Data_From_MBP.Amount = arb.CheckNull(sepr.Range(PMo & c_row).Value, ColN)
                    _Reg_MBP_BLL.Data_From_MBP.Period = arb.CheckNull(sepr.Range(f1e & c_row).Value, Letter_A_vert)
                    _Reg_MBP_BLL.Data_From_MBP.Porpose_Loan = arb.CheckNull(sepr.Range(f1k & c_row).Value, Letter_A_vert)
                    _Reg_MBP_BLL.Data_From_MBP.Premium_Loan = arb.CheckNull(sepr.Range(d1m & c_row).Value, ColN)


                    If arb.CheckNull(sepr.Range(ColDatePassing & c_row).Value, Letter_A_vert).Trim.Length > 0 Then
                        _Reg_MBP_BLL.Data_From_MBP.date_Passing = Convert.ToInt64(UtilHelper.DateToNumber(CDate(arb.CheckNull(sepr.Range(ColDatePassing & c_row).Value, Letter_A_vert))))
                    Else
                        _Reg_MBP_BLL.Data_From_MBP.date_Passing = 0
                    End If

                    If arb.CheckNull(sepr.Range(f1r & c_row).Value, Letter_A_vert).Trim.Length > 0 Then

                        _Reg_MBP_BLL.Data_From_MBP.Date_Selling = Convert.ToInt64(UtilHelper.DateToNumber(CDate(arb.CheckNull(sepr.Range(f1r & c_row).Value, Letter_A_vert))))

                    Else
                        _Reg_MBP_BLL.Data_From_MBP.Date_Selling = 0
                    End If

                    _Reg_MBP_BLL.Data_From_MBP.Rate = arb.CheckNull(sepr.Range(f1u & c_row).Value, ColN)

                    If arb.CheckNull(sepr.Range(C1p & c_row).Value, Letter_A_vert).Trim.Length > 0 Then
                        ' FlagN1 and FlagN2 are stored as Double, unlike the other date fields,
                        ' which use Int64.
                        _Reg_MBP_BLL.Data_From_MBP.FlagN1 = Convert.ToDouble(UtilHelper.DateToNumber(CDate(arb.CheckNull(sepr.Range(C1p & c_row).Value, Letter_A_vert))))
                    Else
                        _Reg_MBP_BLL.Data_From_MBP.FlagN1 = CDbl(0)
                    End If


                    _Reg_MBP_BLL.Data_From_MBP.FlagC1 = arb.CheckNull(sepr.Range(Letter_H_vert & c_row).Value, Letter_A_vert)
                    _Reg_MBP_BLL.Data_From_MBP.Number_Sec = arb.CheckNull(sepr.Range(Letter_I_vert & c_row).Value, ColN)
                    _Reg_MBP_BLL.Data_From_MBP.Nominal_Value = arb.CheckNull(sepr.Range(Letter_K_vert & c_row).Value, ColN)
                    _Reg_MBP_BLL.Data_From_MBP.Paid = arb.CheckNull(sepr.Range(Letter_N_vert & c_row).Value, ColN)
                    _Reg_MBP_BLL.Data_From_MBP.cost = arb.CheckNull(sepr.Range(Letter_P_vert & c_row).Value, ColN)

                    If arb.CheckNull(sepr.Range(Letter_A_vert & c_row).Value, Letter_A_vert).Trim.Length > 0 Then
                        _Reg_MBP_BLL.Data_From_MBP.FlagN2 = Convert.ToDouble(UtilHelper.DateToNumber(CDate(arb.CheckNull(sepr.Range(Letter_A_vert & c_row).Value, Letter_A_vert))))
                    Else
                        _Reg_MBP_BLL.Data_From_MBP.FlagN2 = CDbl(0)
                    End If

                    _Reg_MBP_BLL.Data_From_MBP.Selling_price = arb.CheckNull(sepr.Range(C1S & c_row).Value, ColN)
                    _Reg_MBP_BLL.Data_From_MBP.Remark = arb.CheckNull(sepr.Range(C1V & c_row).Value, Letter_A_vert)
                    _Reg_MBP_BLL.Data_From_MBP.Sing = arb.CheckNull(sepr.Range(C1Y & c_row).Value, Letter_A_vert)
                    _Reg_MBP_BLL.AddFrom_MBP()
                Catch ex As Exception
                    Throw
                End Try
            Next

        Catch ex As Exception
            Throw
        End Try
    End Sub
#End Region

#Region " Buttonts functions > Save, New , print , save ...etc "

    ''' <summary>
    ''' The save flow takes the sheet, validates it with Can_Save and buffers the rows through
    ''' add_file1. It then releases the COM references and calls Insert. On success the sheet is
    ''' reloaded from the database; on failure the sheet is left as it is and the database error is
    ''' shown.
    ''' </summary>
    Private Sub btn_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_save.Click
        Try
            docWp = CType(AxFramerControl5.ActiveDocument, Microsoft.Office.Interop.Excel.Workbook)
            sepr = CType(docWp.ActiveSheet, Excel.Worksheet)
        Catch ex As Exception
            Dim result As DialogResult = (MessageBox.Show(ex.Message, msgBoxCaption, _
                                MessageBoxButtons.OK, MessageBoxIcon.Error))
            Exit Sub
        End Try

        'Check before save
        If Can_Save() Then

            frm = New frm_wait
            frm.Show()
            Application.DoEvents()

            _BrasatiaException = BrasatiaException.BrasatiaException.getNewObject()

            _Reg_MBP_BLL = New W23ACBLL.Reg_MBP_BLL

            Dim bufferError As String = Nothing
            Try
                add_file1()
            Catch ex As Exception
                bufferError = ex.Message
            End Try

            ' The references are released after add_file1 returns or fails, because Insert does
            ' not touch the sheet.
            Marshal.ReleaseComObject(docWp)
            Marshal.ReleaseComObject(sepr)
            docWp = Nothing
            sepr = Nothing

            ' A return above zero counts as success. LoadDoc then rewrites the sheet so ids from
            ' the database reach column C1Z.
            If bufferError IsNot Nothing Then
                frm.Close()
                Application.DoEvents()

                MessageBox.Show(bufferError, msgBoxCaption, _
                                MessageBoxButtons.OK, MessageBoxIcon.Error)
            ElseIf _Reg_MBP_BLL.Insert(dg_LocalName, _BrasatiaException) > 0 Then
                LoadData_From_MPB()
                LoadDoc()
                frm.Close()
                Application.DoEvents()

                Dim result As DialogResult = (MessageBox.Show(msgBox_SaveSuccessfully, msgBoxCaption, _
                                                                    MessageBoxButtons.OK, MessageBoxIcon.Information))
            Else
                frm.Close()
                Application.DoEvents()

                Dim result As DialogResult = (MessageBox.Show(_BrasatiaException.DatabaseError, msgBoxCaption, _
                                MessageBoxButtons.OK, MessageBoxIcon.Error))
            End If
        Else
            Marshal.ReleaseComObject(docWp)
            Marshal.ReleaseComObject(sepr)
            docWp = Nothing
            sepr = Nothing
        End If
        _Reg_MBP_BLL = Nothing
        frm.Dispose()
        Application.DoEvents()

    End Sub

    Private Sub btn_close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Exports the frame's current workbook. It is saved under a GUID name in the startup folder,
    ''' so repeated exports never share a file name, then copied over the path the user chose and
    ''' deleted.
    ''' </summary>
    Private Sub btn_excel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_export.Click
        Dim dlg As New SaveFileDialog

        dlg.Title = " تصدير"
        dlg.Filter = "Excel Files|*.xlsx"

        dlg.FileName = "MBPExcel" & FileHelpers_ExcelStorageType & ExcelFileExtension

        If dlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Dim xyz As String
            Try
                ' CreateControl makes sure the ActiveX window exists before Save is called on it.
                CType(AxFramerControl5, Control).CreateControl()
                xyz = Guid.NewGuid.ToString
                AxFramerControl5.Save(System.Windows.Forms.Application.StartupPath & "\" & xyz & ExcelFileExtension, True, Type.Missing, Type.Missing)
                System.IO.File.Copy(System.Windows.Forms.Application.StartupPath & "\" & xyz & ExcelFileExtension, dlg.FileName, True)
                ' The framer may keep the saved file open; then it stays, and the export still succeeds.
                Try
                    System.IO.File.Delete(System.Windows.Forms.Application.StartupPath & "\" & xyz & ExcelFileExtension)
                Catch ex As Exception
                End Try

            Catch ex As Exception
                Dim result As DialogResult = MessageBox.Show(ex.Message)
            End Try
        End If
    End Sub

    Private Sub btn_print_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_print.Click
        Dim frm_print As New princhg

        ' The picker controls themselves are passed rather than their values, so the print form
        ' reads their current state, including Checked.
        frm_print.sendoption(arb.buy, _
                                     dtp_Dated, _
                                    dtp_from)

        Dim dds As Windows.Forms.DialogResult = frm_print.ShowDialog

        frm_print = Nothing
    End Sub

#End Region

End Class
