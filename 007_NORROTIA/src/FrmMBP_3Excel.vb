Imports System.IO

Imports System.Data
Imports W23ACBLL

Imports WebControlCS
Imports WebControlCS.UtilHelper


''' <summary>
''' Form that shows the MBP_3 template in AxFramerControl1 and moves records between the sheet and
''' MBP_3_BLL. Records fill sheet rows from 15 down, one per row, and column eZ holds each record's
''' Id, which save and delete read back to tie a row to its database record. Every operation takes
''' the workbook and active sheet afresh from the framer control, uses them, then releases the COM
''' references.
''' </summary>
Public Class FrmMBP_3Excel

    ''' <summary>
    ''' Created fresh by each load, save or delete and set to Nothing afterwards. A save relies on
    ''' one instance collecting every row through AddFrom_MBP_3 before Insert is called on that same
    ''' instance.
    ''' </summary>
    Dim objMBP_3 As MBP_3_BLL
    Dim objException As BrasatiaException.BrasatiaException

    ''' <summary>
    ''' Created new for each long operation, shown while it runs, then closed and disposed.
    ''' </summary>
    Dim myWait As frm_wait

    ''' <summary>
    ''' Built by sendoption from the startup path; Load opens this file, so it must be set before
    ''' the form is shown.
    ''' </summary>
    Dim pathExcel As String
    ''' <summary>
    ''' Set to -1 on load; validateBdetail sets it to the upper row bound that Insert_to_DB loops up
    ''' to.
    ''' </summary>
    Dim myRowCounter As Integer
    ''' <summary>
    ''' Result of the last call_filldatetoexcel; call_fill_excel reads it.
    ''' </summary>
    Dim myDataset As DataSet
    ''' <summary>
    ''' Numeric date bounds from sendoption, recomputed on each reload and passed on to
    ''' RegisterMBP_3.
    ''' </summary>
    Dim dt_to As Integer
    Dim T As Integer
    Dim dt_from As Integer

    ''' <summary>
    ''' Taken again from V_webFramcont.ActiveDocument at the start of each operation and released
    ''' with ReleaseComObject at its end, so no reference is kept between clicks.
    ''' </summary>
    Dim objExcel As Excel.Workbook
    Dim objSH As Excel.Worksheet

    ''' <summary>
    ''' Filled by btn_delete_Click: arr holds the positive eZ Ids to delete from the database,
    ''' arr_rownum holds the sheet row number of every selected row.
    ''' </summary>
    Dim arr As ArrayList
    Dim arr_rownum As ArrayList
    Dim arr_code As ArrayList

    ''' <summary>
    ''' Must be called before Show, because Load reads these bounds and OpenDocument opens
    ''' pathExcel.
    ''' </summary>
    Public Sub sendoption(ByVal dt_from As Integer, ByVal dt_to As Integer)
        SetMdiChild(Me)
        Me.dt_from = dt_from
        Me.dt_to = dt_to

        Me.pathExcel = Application.StartupPath & c_templates_path & "\" & "MBP_3.xls"
    End Sub

    ''' <summary>
    ''' Order matters: My_Add_TAB opens the template and sets V_webFramcont before the worker
    ''' starts, and DOWORK fills the sheet through that control.
    ''' </summary>
    Private Sub FrmMBP_3Excel_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized
        Me.myRowCounter = -1
        My_Add_TAB()

        ' DoWork hands DOWORK back to the UI thread, which is busy in this handler, so the load
        ' and fill run only once the UI thread processes messages again after Load returns.
        BackgroundWorker1.RunWorkerAsync()

        ' Applied only when both bounds are positive. dt_to goes into dtp_from (the To picker) and
        ' dt_from into dtp_Dated (the From picker), the same pairing call_filldatetoexcel reads
        ' back.
        If Me.dt_from > 0 And Me.dt_to > 0 Then
            Me.dtp_from.Value = NumberToDate(Me.dt_to)

            Me.dtp_Dated.Value = NumberToDate(Me.dt_from)
        End If
    End Sub


    ''' <summary>
    ''' Loads the records for the current picker range and writes them into the sheet, all on the UI
    ''' thread. DoEvents lets the wait form paint before the blocking work and close cleanly after
    ''' it.
    ''' </summary>
    Private Sub DOWORK()
        myWait = New frm_wait
        myWait.Show()
        Application.DoEvents()

        call_filldatetoexcel()

        call_fill_excel()

        myWait.Close()
        Application.DoEvents()
        myWait.Dispose()
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' The pickers bound the query only when both are checked. dt_to comes from dtp_from and
    ''' dt_from from dtp_Dated, matching their To and From labels. In every other case the fixed
    ''' bounds 0 and 99999999 are passed.
    ''' </summary>
    Private Sub call_filldatetoexcel()

        objMBP_3 = New MBP_3_BLL
        If Me.dtp_Dated.Checked = True And Me.dtp_from.Checked = True Then
            dt_to = Convert.ToInt32(DateToNumber(Me.dtp_from.Value))
            dt_from = Convert.ToInt32(DateToNumber(Me.dtp_Dated.Value))
        Else
            dt_to = 99999999
            dt_from = 0
        End If


        ' Replaces myDataset. Nothing is written to the sheet here; call_fill_excel does that
        ' afterwards.
        myDataset = objMBP_3.GetData_MBP_3(dt_from, dt_to, gc_RegULSApproved)

        objMBP_3 = Nothing

    End Sub


    ''' <summary>
    ''' Sets up and selects the tab and its framer control, then opens the template into it.
    ''' </summary>
    Private Sub My_Add_TAB()

        Fill_BYDateee()

        OpenDocument()

    End Sub

    ''' <summary>
    ''' Every sheet operation reads ActiveDocument through this control. It is assigned in
    ''' OpenDocument, so it is Nothing until the template has been opened.
    ''' </summary>
    Dim V_webFramcont As AxDSOFramer.AxFramerControl
#Region "##########################function#######################"

#Region "OpenDocument"
    ''' <summary>
    ''' Opens the template in AxFramerControl1, hides the framer's title bar and menus, and disables
    ''' its New, Open, Save, Save As and Print commands, so the document leaves the form only
    ''' through Save and Export. Each stage has its own Try with an empty catch, so a failed open
    ''' still lets the later stages run against whatever document is active.
    ''' </summary>
    Sub OpenDocument()

        V_webFramcont = Me.AxFramerControl1
        Try
            V_webFramcont.Open(Me.pathExcel)
        Catch ex As Exception
        End Try


        Me.AxFramerControl1.Select()
        Application.DoEvents()

        Try
            V_webFramcont.MenuAccelerators = False
            V_webFramcont.Titlebar = False
            V_webFramcont.Toolbars = True

            V_webFramcont.Menubar = False

            V_webFramcont.EnableFileCommand(DSOFramer.dsoFileCommandType.dsoFileNew) = False
            V_webFramcont.EnableFileCommand(DSOFramer.dsoFileCommandType.dsoFileOpen) = False
            V_webFramcont.EnableFileCommand(DSOFramer.dsoFileCommandType.dsoFileSave) = False
            V_webFramcont.EnableFileCommand(DSOFramer.dsoFileCommandType.dsoFileSaveAs) = False
            V_webFramcont.EnableFileCommand(DSOFramer.dsoFileCommandType.dsoFilePrint) = False

            Me.AxFramerControl1.Select()
            Application.DoEvents()
        Catch ex As Exception

        End Try

        Try
            ' Adjusts the Excel window and hides or clears fixed template rows, autofitting
            ' columns after each change. A failure here skips the rest of the block, including the
            ' release below.
            objExcel = V_webFramcont.ActiveDocument
            objExcel.Application.ActiveWindow.DisplayWorkbookTabs = True
            objExcel.Application.DisplayFormulaBar = False
            objExcel.Application.ActiveWindow.DisplayFormulas = False
            objExcel.ActiveSheet.Rows(15.0).EntireRow.Hidden = True
            objExcel.ActiveSheet.UsedRange.EntireColumn.AutoFit()

            objExcel.ActiveSheet.Rows(11.0).EntireRow.Hidden = True
            objExcel.ActiveSheet.UsedRange.EntireColumn.AutoFit()

            objExcel.ActiveSheet.Rows(27.0).EntireRow.ClearContents
            objExcel.ActiveSheet.UsedRange.EntireColumn.AutoFit()


            objExcel.ActiveSheet.Rows(28.0).EntireRow.ClearContents
            objExcel.ActiveSheet.UsedRange.EntireColumn.AutoFit()

            objExcel.ActiveSheet.Rows(29.0).EntireRow.ClearContents
            objExcel.ActiveSheet.UsedRange.EntireColumn.AutoFit()
            objExcel.ActiveSheet.Rows(24.0).EntireRow.ClearContents
            objExcel.ActiveSheet.UsedRange.EntireColumn.AutoFit()

            ' Only this reference is released. The document stays open in the control and each
            ' later operation fetches it again.
            Runtime.InteropServices.Marshal.ReleaseComObject(objExcel)

        Catch ex As Exception

        End Try


    End Sub
#End Region

#Region "My_Add_TAB"


    ''' <summary>
    ''' The only tab page put into tbcDocsCont. Windowless activation and enabled events are set
    ''' here, before OpenDocument opens the file.
    ''' </summary>
    Private Sub Fill_BYDateee()

        Try

            Dim tbcontdoc As TabPage = Me.tbDoc1

            tbcontdoc.Text = "مذكرة اعلام المساهمين"


            Me.tbcDocsCont.Controls.Add(tbcontdoc)
            Me.tbcDocsCont.SelectedTab = tbcontdoc
            With Me.AxFramerControl1

                .Menubar = False
                .Titlebar = False
                .EventsEnabled = True
                .ActivationPolicy = DSOFramer.dsoActivationPolicy.docActivateWindowLess

                .Select()

            End With
        Catch ex As Exception

        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Writes myDataset's rows into the sheet from row 15 down, with a running number in dN: row 15
    ''' gets 1, row 16 gets 2. If the sheet can't be reached, a warning is shown and nothing is
    ''' written. If the dataset or its table is missing, only the fields are cleared.
    ''' </summary>
    Private Sub call_fill_excel()

        Try
            objExcel = V_webFramcont.ActiveDocument
            objSH = objExcel.ActiveSheet
        Catch ex As Exception

            Dim dr_er As DialogResult = MessageBox.Show(ex.Message _
        , C_App_Name, MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Exit Sub
        End Try


        Dim i As Integer
        i = 15

        If Not myDataset Is Nothing Then
            If Not myDataset.Tables(C_data_table_MBP_3) Is Nothing Then
                objExcel = V_webFramcont.ActiveDocument
                objSH = objExcel.ActiveSheet


                Dim row As DataRow
                For Each row In myDataset.Tables(C_data_table_MBP_3).Rows


                    Try
                        objSH.Range("dN" + i.ToString()).Value = i - 14

                        Dim DateES_No_Detect As Decimal
                        ' Dates are stored as numbers. A value above C_empty_Value becomes a date
                        ' string in C_date_format, and any other value leaves the cell blank. Save
                        ' parses these strings back with CDate.
                        If NumObZero(row.Item("DateResoulation"), "N") > C_empty_Value Then
                            DateES_No_Detect = NumObZero(row.Item("DateResoulation"), "N")

                            objSH.Range("Y" + i.ToString()).Value = NumberToDate(DateES_No_Detect).Date.ToString(C_date_format)
                        Else
                            objSH.Range("Y" + i.ToString()).Value = ""
                        End If
                        Dim DateAssembly_Hold As Decimal
                        If NumObZero(row.Item("DateInvestment"), "N") > C_empty_Value Then
                            DateAssembly_Hold = NumObZero(row.Item("DateInvestment"), "N")

                            objSH.Range("dz" + i.ToString()).Value = NumberToDate(DateAssembly_Hold).Date.ToString(C_date_format)
                        Else
                            objSH.Range("dz" + i.ToString()).Value = ""
                        End If


                        objSH.Range("N" + i.ToString()).Value = NumObZero(row.Item("NamePerson"), "EY")
                        objSH.Range("eb" + i.ToString()).Value = NumObZero(row.Item("Address"), "EY")
                        objSH.Range("ed" + i.ToString()).Value = NumObZero(row.Item("EmailId"), "EY")
                        objSH.Range("SDDSD" + i.ToString()).Value = NumObZero(row.Item("PurposeInvestment"), "EY")
                        objSH.Range("eg" + i.ToString()).Value = NumObZero(row.Item("NameCompany"), "EY")
                        objSH.Range("DE" + i.ToString()).Value = NumObZero(row.Item("ClassSecurity"), "EY")
                        objSH.Range("ej" + i.ToString()).Value = NumObZero(row.Item("NumberSecurity"))
                        objSH.Range("em" + i.ToString()).Value = NumObZero(row.Item("ClientIdentification"), "EY")

                        objSH.Range("eO" + i.ToString()).Value = NumObZero(row.Item("Facevalue"), "N")
                        objSH.Range("EP" + i.ToString()).Value = NumObZero(row.Item("PaidUpvalue"), "N")
                        objSH.Range("dL" + i.ToString()).Value = NumObZero(row.Item("costAcusation"), "N")
                        Dim DateDisposal As Decimal
                        If NumObZero(row.Item("DateDisposal"), "N") > C_empty_Value Then
                            DateDisposal = NumObZero(row.Item("DateDisposal"), "N")

                            objSH.Range("ES" + i.ToString()).Value = NumberToDate(DateDisposal).Date.ToString(C_date_format)
                        Else
                            objSH.Range("ES" + i.ToString()).Value = ""
                        End If
                        objSH.Range("eV" + i.ToString()).Value = NumObZero(row.Item("NumDisSecurity"))
                        objSH.Range("EW" + i.ToString()).Value = NumObZero(row.Item("SaleConsidration"), "N")
                        objSH.Range("EX" + i.ToString()).Value = NumObZero(row.Item("BalanceSecurity"), "N")
                        objSH.Range("EY" + i.ToString()).Value = NumObZero(row.Item("Remarks"), "EY")
                        ' The record's Id goes to eZ. Save sends it back as Data_MBP_3.Id and
                        ' delete uses it to choose the database records, so this column links each
                        ' row to its record.
                        objSH.Range("eZ" + i.ToString()).Value = NumObZero(row.Item("Id"))

                    Catch ex As Exception

                    End Try
                    ' Advances even when a row failed, so a bad record leaves a partly filled row
                    ' instead of moving later records up.
                    i = i + 1
                Next

                ' Rows below the last one written are cleared up to the end of the used range, so
                ' the rows of an earlier, longer load do not stay on the sheet.
                Dim last_used_row As Integer = objSH.UsedRange.Row + objSH.UsedRange.Rows.Count - 1
                If last_used_row >= i Then
                    objSH.Range(i & ":" & last_used_row).ClearContents()
                End If

                ' Released only when data was written. On every path the fields are cleared, so
                ' the next operation takes the sheet afresh.
                Runtime.InteropServices.Marshal.ReleaseComObject(objExcel)
                Runtime.InteropServices.Marshal.ReleaseComObject(objSH)
            End If
        End If

        objExcel = Nothing
        objSH = Nothing
    End Sub

    ''' <summary>
    ''' Reads each sheet row from 15 to myRowCounter - 1 into objMBP_3.Data_MBP_3 and queues it with
    ''' AddFrom_MBP_3; nothing reaches the database until btn_status_Click calls Insert. It needs
    ''' objSH and myRowCounter set by validateBdetail and a fresh objMBP_3, and the column mapping
    ''' must stay aligned with call_fill_excel.
    ''' </summary>
    Private Sub Insert_to_DB()

        Try


            Dim count As Integer


            For count = 15 To myRowCounter - 1
                Try
                    ' eZ carries the Id written by call_fill_excel, tying this row to its loaded
                    ' record.
                    objMBP_3.Data_MBP_3.Id = NumObZero(Me.objSH.Range("eZ" + count.ToString()).Value)

                    ' A blank cell becomes C_empty_Value. Otherwise the text is parsed with CDate
                    ' and turned back into the numeric form, the reverse of call_fill_excel. Text
                    ' CDate can't parse throws, and the row-level catch then drops the whole row
                    ' from the batch.
                    If NumObZero(Me.objSH.Range("Y" + count.ToString()).Value, "EY").Trim.Length > 0 Then
                        objMBP_3.Data_MBP_3.DateResoulation = System.Convert.ToInt64(UtilHelper.DateToNumber(CDate(NumObZero(Me.objSH.Range("Y" + count.ToString()).Value, "EY"))))
                    Else
                        objMBP_3.Data_MBP_3.DateResoulation = C_empty_Value

                    End If


                    If NumObZero(Me.objSH.Range("dz" + count.ToString()).Value, "EY").Trim.Length > 0 Then
                        objMBP_3.Data_MBP_3.DateInvestment = System.Convert.ToInt64(UtilHelper.DateToNumber(CDate(NumObZero(Me.objSH.Range("dz" + count.ToString()).Value, "EY"))))
                    Else
                        objMBP_3.Data_MBP_3.DateInvestment = C_empty_Value

                    End If

                    objMBP_3.Data_MBP_3.NamePerson = CType(NumObZero(Me.objSH.Range("N" + count.ToString()).Value, "EY"), String)
                    objMBP_3.Data_MBP_3.Address = CType(NumObZero(Me.objSH.Range("eb" + count.ToString()).Value, "EY"), String)
                    objMBP_3.Data_MBP_3.EmailId = CType(NumObZero(Me.objSH.Range("ed" + count.ToString()).Value, "EY"), String)
                    objMBP_3.Data_MBP_3.PurposeInvestment = CType(NumObZero(Me.objSH.Range("SDDSD" + count.ToString()).Value, "EY"), String)
                    objMBP_3.Data_MBP_3.NameCompany = CType(NumObZero(Me.objSH.Range("eg" + count.ToString()).Value, "EY"), String)
                    objMBP_3.Data_MBP_3.ClassSecurity = CType(NumObZero(Me.objSH.Range("DE" + count.ToString()).Value, "EY"), String)
                    objMBP_3.Data_MBP_3.NumberSecurity = NumObZero(Me.objSH.Range("ej" + count.ToString()).Value)
                    objMBP_3.Data_MBP_3.ClientId = CType(NumObZero(Me.objSH.Range("em" + count.ToString()).Value, "EY"), String)
                    objMBP_3.Data_MBP_3.Facevalue = CType(NumObZero(Me.objSH.Range("eO" + count.ToString()).Value, "N"), Double)
                    objMBP_3.Data_MBP_3.PaidUpvalue = CType(NumObZero(Me.objSH.Range("EP" + count.ToString()).Value, "N"), Double)
                    objMBP_3.Data_MBP_3.CostAcusation = CType(NumObZero(Me.objSH.Range("dL" + count.ToString()).Value, "N"), Double)

                    If NumObZero(Me.objSH.Range("ES" + count.ToString()).Value, "EY").Trim.Length > 0 Then
                        objMBP_3.Data_MBP_3.DateDisposal = System.Convert.ToInt64(UtilHelper.DateToNumber(CDate(NumObZero(Me.objSH.Range("ES" + count.ToString()).Value, "EY"))))
                    Else
                        objMBP_3.Data_MBP_3.DateDisposal = C_empty_Value

                    End If

                    objMBP_3.Data_MBP_3.NumDisSecurity = NumObZero(Me.objSH.Range("eV" + count.ToString()).Value)
                    objMBP_3.Data_MBP_3.SaleConsidration = CType(NumObZero(Me.objSH.Range("EW" + count.ToString()).Value, "N"), Double)
                    objMBP_3.Data_MBP_3.BalanceSecurity = CType(NumObZero(Me.objSH.Range("EX" + count.ToString()).Value, "N"), Double)
                    objMBP_3.Data_MBP_3.Remarks = CType(NumObZero(Me.objSH.Range("EY" + count.ToString()).Value, "EY"), String)

                    ' Queues this row. Any exception above skips this call, so only fully read
                    ' rows are queued.
                    objMBP_3.AddFrom_MBP_3()
                Catch ex As Exception

                End Try
            Next

        Catch exc As Exception

        End Try



    End Sub

#Region "validations"
    ''' <summary>
    ''' Checks the pickers before a reload. Both must be checked, and dtp_from (To) must not be
    ''' earlier than dtp_Dated (From). Example: From 10 March with To 9 March is rejected, while
    ''' equal dates pass because DateDiff returns 0.
    ''' </summary>
    Private Function call_validate_beforpage() As Boolean
        call_validate_beforpage = True
        dt_to = Convert.ToInt32(DateToNumber(Me.dtp_from.Value))

        dt_from = Convert.ToInt32(DateToNumber(Me.dtp_Dated.Value))
        If Not Me.dtp_Dated.Checked Then
            Dim dr_er = MessageBox.Show("ان تاريخ المشغل غير محدد" _
          , C_App_Name, MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Return False

        End If


        If Not Me.dtp_from.Checked Then
            Dim dr_er = MessageBox.Show("ان تاريخ المعاملة المالية غير محدد" _
          , C_App_Name, MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Return False
        End If


        If DateDiff(DateInterval.Day, Me.dtp_from.Value.Date, Me.dtp_Dated.Value.Date) <> 0 Then
            If Me.dtp_from.Value.Date < Me.dtp_Dated.Value.Date Then
                Dim dr_er = MessageBox.Show(" المدخل غير صحيح" _
                   , C_App_Name, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                ' No early exit after this warning; the function runs to its end and returns
                ' False.
                call_validate_beforpage = False

            End If
        End If


    End Function


    ''' <summary>
    ''' Scans sheet rows from 15 down while column dz holds text, checking each row's date, email
    ''' and numeric cells; the first empty dz cell ends the scan with success. At the first bad cell
    ''' it warns, selects that cell and returns False. myRowCounter starts at 15 and gains one per
    ''' scanned row, so with rows 15 to 17 filled it ends at 18, one past the last row Insert_to_DB reads.
    ''' </summary>
    Private Function validateBdetail() As Boolean
        validateBdetail = False
        myRowCounter = 15

        For i As Integer = 15 To objSH.Rows.Count
            ' The row number shown in messages is myRowCounter - 1, which equals the sheet row
            ' when rows are contiguous: row 15 raises the counter to 16 and reports 15.
            If NumObZero(objSH.Range("dz" + i.ToString()).Value, "EY").Trim.Length > 0 Then
                myRowCounter = myRowCounter + 1
                ' Each check has its own Try with an empty catch, so a check that throws counts as
                ' passed and the scan goes on.
                Try
                    If Not objSH.Range("Y" + i.ToString()).Value Is Nothing Then
                        If Not isValidationDate(CStr(NumObZero(objSH.Range("Y" + i.ToString()).Value, "EY"))) Then

                            MessageBox.Show("ان تاريخ المحضر غير صحيح في السطر" + (myRowCounter - 1).ToString(), C_App_Name, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            objSH.Range("Y" + i.ToString()).Select()
                            Exit Function
                        End If
                    End If

                Catch ex As Exception

                End Try


                Try
                    If objSH.Range("dz" + i.ToString()).Value Is Nothing = False Then


                        If isValidationDate(CStr(NumObZero(objSH.Range("dz" + i.ToString()).Value, "EY"))) = False Then
                            Dim dr_er As DialogResult = MessageBox.Show("ان تاريخ المحضر غير صحيح في السطر" + (myRowCounter - 1).ToString(), C_App_Name, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            objSH.Range("dz" + i.ToString()).Select()
                            Exit Function
                        End If
                    End If

                Catch ex As Exception

                End Try


                Try
                    If Not objSH.Range("ed" + i.ToString()).Value Is Nothing Then
                        If Not isEmailAddress(CStr(NumObZero(objSH.Range("ed" + i.ToString()).Value, "EY"))) Then
                            MessageBox.Show("يجب ادخالEmail بالسطر" + (myRowCounter - 1).ToString(), C_App_Name, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            objSH.Range("ed" + i.ToString()).Select()
                            Exit Function
                        End If
                    End If

                Catch ex As Exception

                End Try

                Try

                    If Not IsValidNumberOrDouble(CType(objSH.Range("ej" + i.ToString()).Value, String)) Then
                        Dim dr_er As DialogResult = MessageBox.Show("يجب ادخال قيم  بالسطر" + (myRowCounter - 1).ToString(), C_App_Name, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        objSH.Range("ej" + i.ToString()).Select()
                        Exit Function
                    End If
                Catch ex As Exception

                End Try


                Try

                    If Not IsValidNumberOrDouble(CType(objSH.Range("eO" + i.ToString()).Value, String)) Then
                        Dim dr_er As DialogResult = MessageBox.Show("يجب ادخال قيم  بالسطر" + (myRowCounter - 1).ToString(), C_App_Name, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        objSH.Range("eO" + i.ToString()).Select()
                        Exit Function
                    End If
                Catch ex As Exception

                End Try

                Try

                    If Not IsValidNumberOrDouble(CType(objSH.Range("EP" + i.ToString()).Value, String)) Then
                        Dim dr_er As DialogResult = MessageBox.Show("يجب ادخال قيم  بالسطر" + (myRowCounter - 1).ToString(), C_App_Name, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        objSH.Range("EP" + i.ToString()).Select()
                        Exit Function
                    End If
                Catch ex As Exception

                End Try

                Try

                    If Not IsValidNumberOrDouble(CType(objSH.Range("dL" + i.ToString()).Value, String)) Then
                        Dim dr_er As DialogResult = MessageBox.Show("يجب ادخال قيم  بالسطر" + (myRowCounter - 1).ToString(), C_App_Name, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        objSH.Range("dL" + i.ToString()).Select()
                        Exit Function
                    End If
                Catch ex As Exception

                End Try

                Try
                    If objSH.Range("ES" + i.ToString()).Value Is Nothing = False Then

                        If isValidationDate(CStr(NumObZero(Me.objSH.Range("ES" + i.ToString()).Value, "EY"))) = False Then
                            Dim dr_er As DialogResult = MessageBox.Show("ان تاريخ المحضر غير صحيح في السطر" + (myRowCounter - 1).ToString(), C_App_Name, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            objSH.Range("ES" + i.ToString()).Select()
                            Exit Function
                        End If
                    End If
                Catch ex As Exception

                End Try

                Try


                    If Not IsValidNumberOrDouble(CType(objSH.Range("eV" + i.ToString()).Value, String)) Then
                        Dim dr_er As DialogResult = MessageBox.Show("يجب ادخال قيم  بالسطر" + (myRowCounter - 1).ToString(), C_App_Name, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        objSH.Range("eV" + i.ToString()).Select()
                        Exit Function
                    End If

                Catch ex As Exception

                End Try

                Try


                    If Not IsValidNumberOrDouble(CType(objSH.Range("EW" + i.ToString()).Value, String)) Then
                        MessageBox.Show("يجب ادخال قيم  بالسطر" + (myRowCounter - 1).ToString(), C_App_Name, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        objSH.Range("EW" + i.ToString()).Select()
                        Exit Function
                    End If

                Catch ex As Exception

                End Try
                Try


                    If Not IsValidNumberOrDouble(CType(objSH.Range("EX" + i.ToString()).Value, String)) Then
                        Dim dr_er As DialogResult = MessageBox.Show("يجب ادخال قيم  بالسطر" + (myRowCounter - 1).ToString(), C_App_Name, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        objSH.Range("EX" + i.ToString()).Select()
                        Exit Function
                    End If

                Catch ex As Exception

                End Try

            Else
                ' myRowCounter is never below 15 here, so this branch always ends the scan and
                ' returns True.
                If myRowCounter > 0 Then
                    Exit For
                Else
                    Exit Function
                End If
            End If
        Next
        validateBdetail = True
    End Function


#End Region

#End Region

#Region "#Events"

    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Me.Close()

    End Sub

    Private Sub FrmMBP_3Excel_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Save: validates the sheet, queues every row with Insert_to_DB, then commits with Insert. A
    ''' positive result reloads and redraws the sheet from the database; otherwise the database
    ''' error held by objException is shown.
    ''' </summary>
    Private Sub btn_status_Click(ByVal sender As System.Object, _
                                 ByVal e As System.EventArgs) Handles btn_save.Click

        Try
            objExcel = V_webFramcont.ActiveDocument
            objSH = objExcel.ActiveSheet
        Catch ex As Exception

            Dim dr_er As DialogResult = MessageBox.Show(ex.Message _
        , C_App_Name, MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Exit Sub
        End Try

        If Me.validateBdetail() Then

            myWait = New frm_wait
            myWait.Show()
            Application.DoEvents()

            objException = BrasatiaException.BrasatiaException.getNewObject()
            objMBP_3 = New MBP_3_BLL

            Insert_to_DB()

            ' The sheet references are released before the commit. The reload after a successful
            ' Insert takes them again through call_fill_excel.
            Runtime.InteropServices.Marshal.ReleaseComObject(objExcel)
            Runtime.InteropServices.Marshal.ReleaseComObject(objSH)


            objExcel = Nothing
            objSH = Nothing


            ' Insert returns a count, and any value above 0 is treated as success.
            If objMBP_3.Insert(gc_RegULSApproved, objException) > 0 Then
                call_filldatetoexcel()
                call_fill_excel()
                myWait.Close()
                Application.DoEvents()

                Dim dr_er As DialogResult = MessageBox.Show("اتمت العملية بنجاح" _
                    , C_App_Name, MessageBoxButtons.OK, MessageBoxIcon.Information)

            Else
                myWait.Close()
                Application.DoEvents()

                Dim dr_er As DialogResult = MessageBox.Show(objException.DatabaseError _
             , C_App_Name, MessageBoxButtons.OK, MessageBoxIcon.Information)

            End If
        Else
            Runtime.InteropServices.Marshal.ReleaseComObject(objExcel)
            Runtime.InteropServices.Marshal.ReleaseComObject(objSH)
            objExcel = Nothing
            objSH = Nothing
        End If

        objMBP_3 = Nothing
        myWait.Dispose()
        Application.DoEvents()


    End Sub


    ''' <summary>
    ''' Opens RegisterMBP_3 as a child of the main window with the current numeric bounds, then
    ''' closes this form.
    ''' </summary>
    Private Sub bt_register_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_NView.Click

        Dim dr As New RegisterMBP_3

        dr.MdiParent = gv_MainWindow

        dr.sendoption(dt_from, dt_to)
        dr.Show()

        dr = Nothing

        Me.Close()
    End Sub


    ''' <summary>
    ''' Reloads only after call_validate_beforpage passes. DOWORK runs synchronously here on the UI
    ''' thread.
    ''' </summary>
    Private Sub btn_ok_confirmtchanges_Click(ByVal sender As System.Object, _
                                              ByVal e As System.EventArgs) Handles btn_OK.Click

        If call_validate_beforpage() Then
            DOWORK()
        End If

    End Sub

    ''' <summary>
    ''' Runs on the worker thread, where InvokeRequired is true. Invoke therefore runs DOWORK on the
    ''' UI thread, which owns the forms and the ActiveX control, and blocks the worker until it
    ''' finishes. Exceptions that Invoke passes back from DOWORK are swallowed here.
    ''' </summary>
    Private Sub bw(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try
            If Me.InvokeRequired = True Then
                Dim MyOperation As lableoperation = AddressOf DOWORK
                Me.Invoke(MyOperation)
            Else
                Dim MyResultAsync As IAsyncResult
                MyResultAsync = Me.BeginInvoke(New lableoperation(AddressOf DOWORK))
            End If
        Catch ex As Exception

        End Try

    End Sub
    Private Delegate Sub lableoperation()

    ''' <summary>
    ''' Delete: works on the rows of the current Excel selection. A positive eZ Id in a selected row
    ''' goes into arr for the database delete, and every selected row number goes into arr_rownum
    ''' for removal from the sheet. A selection starting at row 1 is refused with a warning, and
    ''' otherwise the user must confirm, with No as the default.
    ''' </summary>
    Private Sub btn_delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_delete.Click

        arr = New ArrayList
        arr_rownum = New ArrayList
        arr_code = New ArrayList

        Try
            objExcel = V_webFramcont.ActiveDocument
            objSH = objExcel.ActiveSheet
        Catch ex As Exception

            Dim dr_er As DialogResult = MessageBox.Show(ex.Message _
        , C_App_Name, MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Exit Sub
        End Try



        Dim obj1 As Object = objExcel.Application.Selection
        Dim first_row As Integer = obj1.row
        ' Example: selecting rows 20 to 22 gives first_row 20 and TotalRe 3, so the loop below
        ' reads eZ in rows 20, 21 and 22.
        Dim TotalRe As Integer = obj1.rows.count

        Dim sts_row As Integer

        If first_row > 1 Then
            Dim dr As DialogResult = MessageBox.Show("هل تريد حذف خانات معلومات المعاملات المالية الافتتاحيه ؟" _
                                            , C_App_Name, MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2)
            If dr = Windows.Forms.DialogResult.Yes Then
                For i As Integer = first_row To first_row + TotalRe - 1
                    sts_row = CInt(NumObZero(objSH.Range("eZ" + i.ToString()).Value))
                    If sts_row > 0 Then
                        arr.Add(sts_row)
                    End If
                    arr_rownum.Add(i)
                Next

                Try
                    Runtime.InteropServices.Marshal.ReleaseComObject(obj1)
                    Runtime.InteropServices.Marshal.ReleaseComObject(objExcel)
                    Runtime.InteropServices.Marshal.ReleaseComObject(objSH)
                Catch ex As Exception

                End Try

                BackgroundWorker2(arr)
            End If
        Else
            Dim dr As DialogResult = MessageBox.Show("الخانة غير مفهومة" _
                                           , C_App_Name, MessageBoxButtons.OK, MessageBoxIcon.Warning)

        End If

        ' Runs on every path, including a refused or declined delete, so the references taken at
        ' the top are released.
        Try
            If Not obj1 Is Nothing Then
                Runtime.InteropServices.Marshal.ReleaseComObject(obj1)
            End If
            If Not objExcel Is Nothing Then
                Runtime.InteropServices.Marshal.ReleaseComObject(objExcel)
            End If
            If Not objSH Is Nothing Then
                Runtime.InteropServices.Marshal.ReleaseComObject(objSH)
            End If

        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Runs synchronously on the calling thread. With Ids, it deletes them through DeleteRecEx and,
    ''' on success, removes the selected sheet rows, reloads and redraws. When no selected row had a
    ''' positive eZ, it only removes the rows from the sheet.
    ''' </summary>
    Private Sub BackgroundWorker2(ByVal arr As ArrayList)

        If arr.Count > 0 Then
            objMBP_3 = New MBP_3_BLL
            myWait = New frm_wait
            myWait.Show()
            Application.DoEvents()

            objException = BrasatiaException.BrasatiaException.getNewObject()
            If objMBP_3.DeleteRecEx(arr, gc_RegULSApproved, objException) Then
                Call Isert_to_excel()
                call_filldatetoexcel()
                call_fill_excel()

                myWait.Close()
                Application.DoEvents()

                Dim dr_er As DialogResult = MessageBox.Show("اتمت العملية بنجاح" _
                    , C_App_Name, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                myWait.Close()
                Application.DoEvents()

                Dim dr_er As DialogResult = MessageBox.Show(objException.DatabaseError _
                    , C_App_Name, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Else

            Call Isert_to_excel()

            Dim dr_er As DialogResult = MessageBox.Show("اتمت العملية بنجاح" _
                , C_App_Name, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

    End Sub


    ''' <summary>
    ''' Removes rows listed in arr_rownum from the active sheet, walking the ascending list from its
    ''' end so that deleting a lower row never shifts the numbers of rows still to be deleted.
    ''' </summary>
    Private Sub Isert_to_excel()
        Try
            objExcel = V_webFramcont.ActiveDocument
            objSH = objExcel.ActiveSheet
        Catch ex As Exception
            MessageBox.Show(ex.Message _
        , C_App_Name, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try

        For Ddi As Integer = arr_rownum.Count To 1 Step -1
            objExcel.ActiveSheet.Rows(arr_rownum.Item(Ddi - 1)).Delete()
        Next
        Try
            If Not objExcel Is Nothing Then
                Runtime.InteropServices.Marshal.ReleaseComObject(objExcel)
            End If
            If Not objSH Is Nothing Then
                Runtime.InteropServices.Marshal.ReleaseComObject(objSH)
            End If

        Catch ex As Exception

        End Try

    End Sub


    ''' <summary>
    ''' Export: saves the framer's document to a GUID-named file under the startup path, then copies
    ''' that file over the chosen destination and deletes it. The fresh GUID keeps repeated exports
    ''' from colliding in that folder. Any failure is shown as a plain message.
    ''' </summary>
    Private Sub btn_export_Click(ByVal sender As System.Object, _
                              ByVal e As System.EventArgs) Handles btn_export.Click
        Dim SaveFileDialog1 As System.Windows.Forms.SaveFileDialog = New System.Windows.Forms.SaveFileDialog
        objExcel = V_webFramcont.ActiveDocument
        objSH = objExcel.ActiveSheet


        SaveFileDialog1.Title = cu_filedialog_save
        SaveFileDialog1.Filter = cu_ArabicExcelfiles_filetypes
        SaveFileDialog1.FileName = "mbp3 " & C_myGuidExcel & c_xlxs_ext

        If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            Try

                V_webFramcont.CreateControl()
                Dim Mystr As String = Guid.NewGuid.ToString
                V_webFramcont.Save(System.Windows.Forms.Application.StartupPath & c_save_templates_pat & Mystr & c_xlxs_ext, True, Type.Missing, Type.Missing)
                File.Copy(System.Windows.Forms.Application.StartupPath & c_save_templates_pat & Mystr & c_xlxs_ext, SaveFileDialog1.FileName, True)
                ' The framer may keep the saved file open; then it stays, and the export still succeeds.
                Try
                    File.Delete(System.Windows.Forms.Application.StartupPath & c_save_templates_pat & Mystr & c_xlxs_ext)
                Catch ex As Exception
                End Try

            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try

        End If

        Runtime.InteropServices.Marshal.ReleaseComObject(objExcel)
        Runtime.InteropServices.Marshal.ReleaseComObject(objSH)
        objExcel = Nothing
        objSH = Nothing
        SaveFileDialog1.Dispose()

    End Sub
    ''' <summary>
    ''' Opens princhg modally, passing the template path and the two picker controls themselves
    ''' rather than their values.
    ''' </summary>
    Private Sub chg_date_Click(ByVal sender As System.Object, _
                               ByVal e As System.EventArgs) Handles btn_print.Click

        Dim frmchange As princhg = New princhg
        frmchange.sendoption(pathExcel, dtp_Dated, dtp_from)
        Dim dr As DialogResult = frmchange.ShowDialog()

        frmchange = Nothing

    End Sub


#End Region

End Class
