Imports NORROTIA.Utilitarios
Imports W23ACBLL
Imports NORROTIA.Utilitarios.Archivos
Imports WebControlCS.UtilHelper
Imports Excel = Microsoft.Office.Interop.Excel
''' <summary>
''' Loads case charge records for a date range into an Excel workbook hosted in a DSOFramer control,
''' lets staff edit, check, save and delete rows there, and exports the workbook to .xls. sendoption
''' must run before the form loads: it stores the range and the template path that OpenDocument
''' opens during Load. Load then sends PageSetup to the UI thread through the background worker, and
''' PageSetup runs LoadSearch to fill data_HMT from CHG_7_BLL and LoadGrilla to write it to the
''' sheet from row 9 down. Saving runs ValidarSecure, which also sets rowCount; UpdateCatRoles then
''' copies those rows into the business object and Insert stores them. Each action takes its own
''' Document and wsheet references from docTarget and releases them with Marshal.ReleaseComObject
''' when it is done.
''' </summary>
Public Class FrmCHGExcel

#Region "Declaraciones"
    ''' <summary>
    ''' Business object for the report; LoadSearch, btn_save_Click and DeleteRowAndCol each create a
    ''' fresh one, and only LoadSearch and btn_save_Click set it back to Nothing.
    ''' </summary>
    Dim objCHG_7 As CHG_7_BLL
    Dim ochgException As BrasatiaException.BrasatiaException
    ''' <summary>
    ''' Wait window shown around slow database and sheet work; a new one is created every time.
    ''' </summary>
    Dim frmwait As frm_wait
    ''' <summary>
    ''' Full path of the template workbook, set by sendoption and opened by OpenDocument.
    ''' </summary>
    Dim DocumentNewName As String
    ''' <summary>
    ''' One past the last sheet row to read when saving: Load sets it to 5, and ValidarSecure sets
    ''' it to 9 plus the number of filled charge-id cells it counts.
    ''' </summary>
    Dim rowCount As Integer
    Dim data_HMT As DataSet
    ''' <summary>
    ''' End of the date range as a number from DateToNumber; it is filled from dtp_from (the "Hasta"
    ''' picker).
    ''' </summary>
    Dim dt_emision As Integer
    Dim dt_to As Integer
    ''' <summary>
    ''' Start of the date range as a number; it is filled from dtp_Dated (the "Desde" picker).
    ''' </summary>
    Dim dt_from As Integer
    ''' <summary>
    ''' Workbook and worksheet COM references shared by the handlers; each handler takes them again
    ''' from docTarget instead of trusting an earlier value.
    ''' </summary>
    Dim Document As Excel.Workbook
    Dim wsheet As Excel.Worksheet
    ''' <summary>
    ''' Database ids of the selected rows that have an id greater than zero; only these are sent to
    ''' DeleteRecEx.
    ''' </summary>
    Dim chid_in_EXT As ArrayList
    ''' <summary>
    ''' Sheet row numbers of every selected row, in ascending order, which Delete_Row_from_Sheet
    ''' removes.
    ''' </summary>
    Dim chid_in_LOCAL As ArrayList
    Dim row_in_Local As ArrayList
    ''' <summary>
    ''' Framer control that hosts the workbook; OpenDocument sets it to NrtfTreeDoc1, and every
    ''' later sheet action depends on that.
    ''' </summary>
    Dim docTarget As AxDSOFramer.AxFramerControl
#End Region

#Region "Delegados"

    ''' <summary>
    ''' Parameterless delegate used to run PageSetup on the UI thread through Invoke or BeginInvoke.
    ''' </summary>
    Private Delegate Sub nulas()

#End Region

#Region "Metodos"

    ''' <summary>
    ''' Takes the range as numbers in the same form DateToNumber returns: dt_from is the start and
    ''' dt_to the end. It must be called before Show, because Load opens DocumentNewName and sets
    ''' the pickers from these values.
    ''' </summary>
    Public Sub sendoption(ByVal dt_from As Integer, ByVal dt_to As Integer)
        FormatForm(Me)
        Me.dt_from = dt_from
        Me.dt_emision = dt_to
        Me.DocumentNewName = System.Windows.Forms.Application.StartupPath & "\templete.xls"
    End Sub

    ''' <summary>
    ''' Reloads the data and the sheet while the wait window is up; the DoEvents calls let that
    ''' window paint and close, because the query and the COM writes that follow block the UI
    ''' thread.
    ''' </summary>
    Private Sub PageSetup()
        frmwait = New frm_wait

        frmwait.Show()
        Application.DoEvents()


        LoadSearch()
        LoadGrilla()

        frmwait.Close()
        Application.DoEvents()
        frmwait.Dispose()
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Escape closes the form; the designer sets KeyPreview so the form gets the key even when a
    ''' child control has focus.
    ''' </summary>
    Private Sub FrmCHGExcel_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Cerrar Formulario
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn_Close_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Opens FormCHG7 as a child of the same MDI parent with the current numeric range, then closes
    ''' this form.
    ''' </summary>
    Private Sub btn_NView_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_NView.Click
        Dim frm As New FormCHG7
        frm.MdiParent = CurrentForm
        frm.sendoption(dt_from, dt_emision)
        frm.Show()
        frm = Nothing
        Me.Close()
    End Sub


    ''' <summary>
    ''' Order matters: the tab and framer settings must be in place before OpenDocument loads the
    ''' template into the framer.
    ''' </summary>
    Private Sub myInitialize()
        LimparT()
        OpenDocument()
    End Sub

    ''' <summary>
    ''' Kills every running process named winword and waits for each to end, so the call does not
    ''' return while one is still closing; any error is ignored.
    ''' </summary>
    Private Sub KillApplication()
        Try
            'get the array of processes by name
            Dim closeProc() As Process = Process.GetProcessesByName("winword")
            If closeProc.Length > 0 Then
                Dim eachProc As Process
                For Each eachProc In closeProc
                    eachProc.Kill()
                    eachProc.WaitForExit()
                Next
            End If
            closeProc = Nothing
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "Metodos 03/03/2012"

    ''' <summary>
    ''' rowCount is set here, before any save, so that UpdateCatRoles always has a bound even before
    ''' ValidarSecure has run.
    ''' </summary>
    Private Sub FrmCHGExcel_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized
        rowCount = 5
        myInitialize()
        ' The worker only sends PageSetup back to the UI thread, so the load runs after this
        ' handler returns control to the message loop, not in parallel.
        Me.BackgroundWorker1.RunWorkerAsync()
        ' The pickers are filled only when sendoption supplied both numbers. dtp_from (Hasta) gets
        ' the end and dtp_Dated (Desde) gets the start.
        If dt_from > 0 And dt_emision > 0 Then
            Me.dtp_from.Value = NumberToDate(dt_emision)
            Me.dtp_Dated.Value = NumberToDate(dt_from)
        End If
    End Sub

    ''' <summary>
    ''' Carga los Datos de Cabecera
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub LoadSearch()
        objCHG_7 = New CHG_7_BLL
        ' The picked range is used only when both pickers are checked. Otherwise the query gets
        ' the fixed pair MEDIUM_DATE and HIGH_DATE.
        If dtp_Dated.Checked = True And dtp_from.Checked = True Then
            dt_emision = Convert.ToInt32(DateToNumber(dtp_from.Value))
            dt_from = Convert.ToInt32(DateToNumber(dtp_Dated.Value))
        Else
            dt_emision = MEDIUM_DATE
            dt_from = HIGH_DATE
        End If
        ' Fills data_HMT, which LoadGrilla reads next; this call is what PageSetup, save and
        ' delete rely on before they redraw the sheet.
        data_HMT = objCHG_7.GetData_CHG7(dt_from, dt_emision, ID_EMPRESA)

        objCHG_7 = Nothing
    End Sub

    ''' <summary>
    ''' Carga el Libro y la hoja de Trabajo
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub LoadGrilla()
        ' With no workbook open in the framer, the COM error is shown and nothing is written.
        Try
            Me.Document = docTarget.ActiveDocument
            wsheet = Document.ActiveSheet
        Catch ex As Exception
            Dim r As DialogResult = MessageBox.Show(ex.Message, SMS_TITULO, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
        ' Data rows start at sheet row 9. The counter in column ROW_EXPE is the row minus 4, so
        ' row 9 shows 5 and row 10 shows 6.
        Dim rownull As Integer = 9
        If Not data_HMT Is Nothing Then
            If Not data_HMT.Tables(TABLE_HEADER) Is Nothing Then
                Me.Document = docTarget.ActiveDocument
                wsheet = Document.ActiveSheet
                ' Rows are sorted by CHG7_NUMERO_ORDEN, so the sheet order follows that column and
                ' not the order the query returned.
                Dim dtrows() As DataRow = (data_HMT.Tables(TABLE_HEADER)).Select("", CHG7_NUMERO_ORDEN)
                For ind As Integer = 0 To dtrows.Length - 1 Step 1
                    Dim drw As DataRow = dtrows(ind)
                    ' Each record has its own Try: a record that fails partway keeps the cells it
                    ' already wrote, and the next record still moves to the next sheet row.
                    Try
                        wsheet.Range(ROW_EXPE & rownull).Value = rownull - 4
                        wsheet.Range(COLUMN_CHARGE_ID & rownull).Value = What_cell(drw.Item(CHG7_EXPEDIENTE), COLUMN_ADDRESS)
                        ' A date cell is written only when the stored number is greater than zero,
                        ' and empty otherwise. The leading apostrophe makes Excel keep the
                        ' dd/MM/yyyy text as typed, for example '05/03/2012, instead of turning it
                        ' into a date serial.
                        If What_cell(drw.Item(CHG7_FECHA_CREACION), CHG7_FECHA_REGISTRO_CREACION) > 0 Then
                            Dim _fecha As Decimal = CType(What_cell(drw.Item(CHG7_FECHA_CREACION), CHG7_FECHA_REGISTRO_CREACION), Decimal)
                            wsheet.Range(COLUMN_FECHA_CREACION & rownull).Value = "'" & NumberToDate(_fecha).Date.ToString("dd/MM/yyyy")
                        Else
                            wsheet.Range(COLUMN_FECHA_CREACION & rownull).Value = ""
                        End If


                        If What_cell(drw.Item(CHG7_FECHA_REGISTRO), CHG7_FECHA_REGISTRO_CREACION) > 0 Then
                            Dim _fecha3 As Decimal = CType(What_cell(drw.Item(CHG7_FECHA_REGISTRO), CHG7_FECHA_REGISTRO_CREACION), Decimal)
                            wsheet.Range(CHG7_FECHA_REGISTRO_CREACION & rownull).Value = "'" & NumberToDate(_fecha3).Date.ToString("dd/MM/yyyy")
                        Else
                            wsheet.Range(CHG7_FECHA_REGISTRO_CREACION & rownull).Value = ""
                        End If

                        wsheet.Range(COLUMN_DESC_PRO_CHARG & rownull).Value = What_cell(drw.Item(CHG7_FECHA_CREACION_PROTO), COLUMN_FECHA_FACTICO)
                        wsheet.Range(COLUMN_PENAL_NRO & rownull).Value = What_cell(drw.Item(CHG7_ENTIDAD), COLUMN_FECHA_FACTICO)

                        wsheet.Range(COLUMN_AMOUNT & rownull).Value = What_cell(drw.Item(CHG7_AUTORIDAD), CHG7_FECHA_REGISTRO_CREACION)

                        wsheet.Range(COLUMN_JUZDO & rownull).Value = What_cell(drw.Item(CHG7_CREP_DNI), COLUMN_FECHA_FACTICO)
                        wsheet.Range(COLUMN_ADDRESS & rownull).Value = What_cell(drw.Item(CHG7_CREP_NOMBRE), COLUMN_FECHA_FACTICO)
                        wsheet.Range(COLUMN_FECHA_AUTO & rownull).Value = What_cell(drw.Item(CHG7_REG_PUBLICA), COLUMN_FECHA_FACTICO)
                        wsheet.Range(COLUMN_OBSERVACION & rownull).Value = What_cell(drw.Item(CHG7_OBSERVACION), COLUMN_FECHA_FACTICO)
                        If What_cell(drw.Item(CHG7_FECHA_SOLICITADO), CHG7_FECHA_REGISTRO_CREACION) > 0 Then
                            Dim _val As Decimal = CType(What_cell(drw.Item(CHG7_FECHA_SOLICITADO), CHG7_FECHA_REGISTRO_CREACION), Decimal)
                            wsheet.Range(COLUMN_FECHA_MODIFICADO & rownull).Value = "'" & NumberToDate(_val).Date.ToString("dd/MM/yyyy")
                        Else
                            wsheet.Range(COLUMN_FECHA_MODIFICADO & rownull).Value = ""
                        End If
                        If What_cell(drw.Item(CHG7_FECHA_ULT_MODI_EXPE), CHG7_FECHA_REGISTRO_CREACION) > 0 Then
                            Dim _val As Decimal = CType(What_cell(drw.Item(CHG7_FECHA_ULT_MODI_EXPE), CHG7_FECHA_REGISTRO_CREACION), Decimal)
                            wsheet.Range(COLUMN_FECHA_REG_MODIFICADO & rownull).Value = "'" & NumberToDate(_val).Date.ToString("dd/MM/yyyy")
                        Else
                            wsheet.Range(COLUMN_FECHA_REG_MODIFICADO & rownull).Value = ""
                        End If
                        wsheet.Range(COLUMN_DESC_PARTICULAR & rownull).Value = What_cell(drw.Item(CHG7_DESC_ULT_MODI_EXPE), COLUMN_FECHA_FACTICO)
                        wsheet.Range(COLUMN_FECHA_DESC & rownull).Value = What_cell(drw.Item(CHG7_DETALLE_MODI_EXPE), COLUMN_FECHA_FACTICO)
                        If What_cell(drw.Item(CHG7_FECHA_ULT_SATISFA_INVES), CHG7_FECHA_REGISTRO_CREACION) > 0 Then
                            Dim _val As Decimal = CType(What_cell(drw.Item(CHG7_FECHA_ULT_SATISFA_INVES), CHG7_FECHA_REGISTRO_CREACION), Decimal)
                            wsheet.Range(COLUMN_FECHA_SATISFA_INVES & rownull).Value = "'" & NumberToDate(_val).Date.ToString("dd/MM/yyyy")
                        Else
                            wsheet.Range(COLUMN_FECHA_SATISFA_INVES & rownull).Value = ""
                        End If
                        If What_cell(drw.Item(CHG7_FECHA_SAVE), CHG7_FECHA_REGISTRO_CREACION) > 0 Then
                            Dim _val As Decimal = CType(What_cell(drw.Item(CHG7_FECHA_SAVE), CHG7_FECHA_REGISTRO_CREACION), Decimal)
                            wsheet.Range(COLUMN_FECHA_REG_SATISFACION & rownull).Value = "'" & NumberToDate(_val).Date.ToString("dd/MM/yyyy")
                        Else
                            wsheet.Range(COLUMN_FECHA_REG_SATISFACION & rownull).Value = ""
                        End If
                        If What_cell(drw.Item(CHG7_FECHA_MOD), CHG7_FECHA_REGISTRO_CREACION) > 0 Then
                            Dim _val As Decimal = CType(What_cell(drw.Item(CHG7_FECHA_MOD), CHG7_FECHA_REGISTRO_CREACION), Decimal)
                            wsheet.Range(COLUMN_FECHA_DESCARGO & rownull).Value = "'" & NumberToDate(_val).Date.ToString("dd/MM/yyyy")
                        Else
                            wsheet.Range(COLUMN_FECHA_DESCARGO & rownull).Value = ""
                        End If
                        wsheet.Range(COLUMN_FECHA_FACTICO & rownull).Value = What_cell(drw.Item(CHG7_HECHO_FACTICO), COLUMN_FECHA_FACTICO)
                        wsheet.Range(COLUMN_HECHO_DESCARGO & rownull).Value = What_cell(drw.Item(CHG7_HECHO_DESCARGO), COLUMN_FECHA_FACTICO)
                        ' The record id goes into column COLUMN_ID; UpdateCatRoles and
                        ' btn_delete_Click read it back from there to find the row in the
                        ' database.
                        wsheet.Range(COLUMN_ID & rownull).Value = What_cell(drw.Item(CHG7_ID), COLUMN_ADDRESS)
                    Catch ex As Exception
                    End Try
                    rownull += 1
                Next
                ' Rows below the last one written are cleared up to the end of the used range, so
                ' the rows of an earlier, longer load do not stay on the sheet.
                Dim last_used_row As Integer = wsheet.UsedRange.Row + wsheet.UsedRange.Rows.Count - 1
                If last_used_row >= rownull Then
                    wsheet.Range(rownull & ":" & last_used_row).ClearContents()
                End If
                System.Runtime.InteropServices.Marshal.ReleaseComObject(Document)
                System.Runtime.InteropServices.Marshal.ReleaseComObject(wsheet)
            End If
        End If
        ' The fields are cleared even when no table came back, so later handlers must take them
        ' again from docTarget.
        Me.Document = Nothing
        Me.wsheet = Nothing
    End Sub


    ''' <summary>
    ''' Cargar documento
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub OpenDocument()
        ' The template path comes from sendoption. If it is missing or fails to open, the error is
        ' ignored and the framer stays empty.
        docTarget = NrtfTreeDoc1
        Try
            docTarget.Open(DocumentNewName)

        Catch ex As Exception

        End Try
        NrtfTreeDoc1.Select()
        Application.DoEvents()
        Try
            docTarget.MenuAccelerators = True

            docTarget.Titlebar = False
            docTarget.Toolbars = True
            docTarget.Menubar = False
            ' New, Save, Save As and Print are turned off in the framer, so the workbook leaves
            ' the form only through btn_export_Click and rows reach the database only through
            ' btn_save_Click.
            docTarget.EnableFileCommand(DSOFramer.dsoFileCommandType.dsoFileNew) = False
            docTarget.EnableFileCommand(DSOFramer.dsoFileCommandType.dsoFileOpen) = True
            docTarget.EnableFileCommand(DSOFramer.dsoFileCommandType.dsoFileSave) = False
            docTarget.EnableFileCommand(DSOFramer.dsoFileCommandType.dsoFileSaveAs) = False
            docTarget.EnableFileCommand(DSOFramer.dsoFileCommandType.dsoFilePrint) = False
            NrtfTreeDoc1.Select()
            Application.DoEvents()
        Catch ex2 As Exception

        End Try

        ' All the workbook settings share one Try: the first call that fails skips the rest,
        ' including the ReleaseComObject at the end.
        Try
            Document = docTarget.ActiveDocument
            Document.Application.ActiveWindow.DisplayWorkbookTabs = True
            Document.Application.DisplayFormulaBar = True
            Document.Application.ActiveWindow.DisplayFormulas = True

            ' These freeze-pane calls are late-bound on ActiveSheet and run in the order listed.
            Document.ActiveSheet.Range("9:9").Freeze_Panes = True
            Document.ActiveSheet.Range("5:5").Freeze_Panes = True
            Document.ActiveSheet.Range("B1").Freeze_Panes = True
            Document.ActiveSheet.Range("C:C").Freeze_Panes = True
            Document.ActiveSheet.Range("M:M").Freeze_Panes = True
            Document.ActiveSheet.Range("A:A").Freeze_Panes = True
            Document.ActiveSheet.Range("M:M").Freeze_Panes = True
            Document.ActiveSheet.Range("W:W").Freeze_Panes = True
            Document.ActiveSheet.Range("A2").Freeze_Panes = True
            Document.ActiveSheet.Range("B:B").Freeze_Panes = True

            System.Runtime.InteropServices.Marshal.ReleaseComObject(Document)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Prepara la pestaña del libro de trabajo
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub LimparT()
        Try

            ' Puts tbDoc1 into the tab control, retitles it and selects it so its framer is the
            ' visible one before the template opens.
            Dim o_tab1 As TabPage = tbDoc1
            o_tab1.Text = "Libro de Trabajo:"
            Me.tbcDocsCont.Controls.Add(o_tab1)
            Me.tbcDocsCont.SelectedTab = o_tab1
            With NrtfTreeDoc1
                .Menubar = False
                .Titlebar = False
                .EventsEnabled = True
                ' The framer is set never to activate on its own; OpenDocument later selects it
                ' explicitly.
                .ActivationPolicy = DSOFramer.dsoActivationPolicy.dsoActivateNever
                .Select()
            End With

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Closes the hosted workbook when the form closes; if docTarget was never set, the exception
    ''' is ignored and the form closes anyway.
    ''' </summary>
    Private Sub FrmCHGExcel_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            docTarget.Close()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Flow: take the sheet, validate every filled row, copy the rows into objCHG_7, release the
    ''' COM references, insert, and on success reload so the sheet shows the stored values and ids.
    ''' </summary>
    Private Sub btn_save_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_save.Click
        Try
            Me.Document = docTarget.ActiveDocument
            wsheet = Document.ActiveSheet
        Catch ex As Exception
            MessageBox.Show(ex.Message, SMS_TITULO, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try

        ' ValidarSecure also sets rowCount, which UpdateCatRoles uses to find its last row, so it
        ' must run first.
        If ValidarSecure() Then
            frmwait = New frm_wait

            frmwait.Show()
            Application.DoEvents()


            ochgException = BrasatiaException.BrasatiaException.getNewObject()
            objCHG_7 = New CHG_7_BLL

            UpdateCatRoles()

            ' The references are released before Insert and the reload, because LoadGrilla takes
            ' fresh ones and clears the fields.
            System.Runtime.InteropServices.Marshal.ReleaseComObject(Document)
            System.Runtime.InteropServices.Marshal.ReleaseComObject(wsheet)
            Me.Document = Nothing
            Me.wsheet = Nothing


            ' A result greater than zero counts as success. Otherwise the sheet is left as edited
            ' and the database error is shown.
            If objCHG_7.Insert(ID_EMPRESA, ochgException) > 0 Then
                LoadSearch()
                LoadGrilla()
                frmwait.Close()
                Application.DoEvents()

                Dim r As DialogResult = MessageBox.Show(SMS_SAVE_SUCCESSFUL, SMS_TITULO, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                frmwait.Close()
                Application.DoEvents()
                Dim r As DialogResult = MessageBox.Show(ochgException.DatabaseError, SMS_TITULO, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            System.Runtime.InteropServices.Marshal.ReleaseComObject(Document)
            System.Runtime.InteropServices.Marshal.ReleaseComObject(wsheet)
            Me.Document = Nothing
            Me.wsheet = Nothing
        End If
        objCHG_7 = Nothing
        frmwait.Dispose()
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Reads rows FOOTER_ROW through rowCount - 1 and adds one record per row through AddFrom_CHG7. The
    ''' same Data_CHG_7 object is reused for every row, so each field must be set again for each
    ''' row.
    ''' </summary>
    Private Sub UpdateCatRoles()
        Try
            Dim i As Integer
            ' The loop runs up to rowCount - 1, the last filled row. With three filled charge-id
            ' cells, ValidarSecure leaves rowCount at 12.
            For i = FOOTER_ROW To rowCount - 1

                ' Any error in a row that is not caught by an inner Try skips the AddFrom_CHG7
                ' call for that row, so that row is not sent to Insert.
                Try
                    objCHG_7.Data_CHG_7.Id = CLng(What_cell(wsheet.Range(COLUMN_ID & i).Value, COLUMN_ADDRESS))
                    objCHG_7.Data_CHG_7.ChargeId = CStr(What_cell(wsheet.Range(COLUMN_CHARGE_ID & i).Value, COLUMN_ADDRESS))

                    ' An empty date cell is stored as HIGH_DATE. A filled one goes through CDate
                    ' and DateToNumber, so it must be text that CDate can read.
                    If What_cell(wsheet.Range(COLUMN_FECHA_CREACION & i).Value, COLUMN_FECHA_FACTICO).Trim.Length > 0 Then
                        objCHG_7.Data_CHG_7.Date_Creation = Convert.ToDouble(DateToNumber(CDate(What_cell(wsheet.Range(COLUMN_FECHA_CREACION & i).Value, COLUMN_FECHA_FACTICO))))
                    Else
                        objCHG_7.Data_CHG_7.Date_Creation = HIGH_DATE
                    End If

                    If What_cell(wsheet.Range(CHG7_FECHA_REGISTRO_CREACION & i).Value, COLUMN_FECHA_FACTICO).Trim.Length > 0 Then
                        objCHG_7.Data_CHG_7.Date_Ragistrion = Convert.ToDouble(DateToNumber(CDate(What_cell(wsheet.Range(CHG7_FECHA_REGISTRO_CREACION & i).Value, COLUMN_FECHA_FACTICO))))
                    Else
                        objCHG_7.Data_CHG_7.Date_Ragistrion = HIGH_DATE
                    End If

                    'setear
                    objCHG_7.Data_CHG_7.Short_Dec_pro_Chrg = CStr(What_cell(wsheet.Range(COLUMN_DESC_PRO_CHARG & i).Value, COLUMN_FECHA_FACTICO))
                    'setear
                    objCHG_7.Data_CHG_7.Period = CStr(What_cell(wsheet.Range(COLUMN_PENAL_NRO & i).Value, COLUMN_FECHA_FACTICO))
                    'setear
                    objCHG_7.Data_CHG_7.Amount = CDbl(What_cell(wsheet.Range(COLUMN_AMOUNT & i).Value, CHG7_FECHA_REGISTRO_CREACION))
                    'setear
                    objCHG_7.Data_CHG_7.Name = CStr(What_cell(wsheet.Range(COLUMN_JUZDO & i).Value, COLUMN_FECHA_FACTICO))
                    'setear
                    objCHG_7.Data_CHG_7.Address = CStr(What_cell(wsheet.Range(COLUMN_ADDRESS & i).Value, COLUMN_FECHA_FACTICO))
                    'setear
                    objCHG_7.Data_CHG_7.Term_Condition = CStr(What_cell(wsheet.Range(COLUMN_FECHA_AUTO & i).Value, COLUMN_FECHA_FACTICO))
                    'setear
                    objCHG_7.Data_CHG_7.Deciprition = CStr(What_cell(wsheet.Range(COLUMN_OBSERVACION & i).Value, COLUMN_FECHA_FACTICO))

                    ' Each of these optional dates falls back to HIGH_DATE when it is empty or
                    ' cannot be parsed, instead of dropping the row.
                    Try
                        If What_cell(wsheet.Range(COLUMN_FECHA_MODIFICADO & i).Value, COLUMN_FECHA_FACTICO).Trim.Length > 0 Then
                            objCHG_7.Data_CHG_7.Date_Modification = Convert.ToDouble(DateToNumber(CDate(What_cell(wsheet.Range(COLUMN_FECHA_MODIFICADO & i).Value, COLUMN_FECHA_FACTICO))))
                        Else
                            objCHG_7.Data_CHG_7.Date_Modification = HIGH_DATE
                        End If
                    Catch ex As Exception
                        objCHG_7.Data_CHG_7.Date_Modification = HIGH_DATE
                    End Try

                    Try
                        If What_cell(wsheet.Range(COLUMN_FECHA_REG_MODIFICADO & i).Value, COLUMN_FECHA_FACTICO).Trim.Length > 0 Then
                            objCHG_7.Data_CHG_7.Date_Modification_reg = Convert.ToDouble(DateToNumber(CDate(What_cell(wsheet.Range(COLUMN_FECHA_REG_MODIFICADO & i).Value, COLUMN_FECHA_FACTICO))))
                        Else
                            objCHG_7.Data_CHG_7.Date_Modification_reg = HIGH_DATE
                        End If
                    Catch ex As Exception
                        objCHG_7.Data_CHG_7.Date_Modification_reg = HIGH_DATE
                    End Try


                    objCHG_7.Data_CHG_7.Desciprition_Modify = CStr(What_cell(wsheet.Range(COLUMN_DESC_PARTICULAR & i).Value, COLUMN_FECHA_FACTICO))

                    'setear
                    objCHG_7.Data_CHG_7.Particular_Modify = CStr(What_cell(wsheet.Range(COLUMN_FECHA_DESC & i).Value, COLUMN_FECHA_FACTICO))

                    Try
                        If What_cell(wsheet.Range(COLUMN_FECHA_SATISFACION & i).Value, COLUMN_FECHA_FACTICO).Trim.Length > 0 Then
                            objCHG_7.Data_CHG_7.Date_Satisfication = Convert.ToDouble(DateToNumber(CDate(What_cell(wsheet.Range(COLUMN_FECHA_SATISFACION & i).Value, COLUMN_FECHA_FACTICO))))
                        Else
                            objCHG_7.Data_CHG_7.Date_Satisfication = HIGH_DATE
                        End If
                    Catch ex As Exception
                        objCHG_7.Data_CHG_7.Date_Satisfication = HIGH_DATE
                    End Try

                    Try
                        If What_cell(wsheet.Range(COLUMN_FECHA_REG_SATISFACION & i).Value, COLUMN_FECHA_FACTICO).Trim.Length > 0 Then
                            objCHG_7.Data_CHG_7.Date_reg_Satisfication = Convert.ToDouble(DateToNumber(CDate(What_cell(wsheet.Range(COLUMN_FECHA_REG_SATISFACION & i).Value, COLUMN_FECHA_FACTICO))))
                        Else
                            objCHG_7.Data_CHG_7.Date_reg_Satisfication = HIGH_DATE
                        End If
                    Catch ex As Exception
                        objCHG_7.Data_CHG_7.Date_reg_Satisfication = HIGH_DATE
                    End Try

                    ' Like the blocks above, a value that fails to parse sets Delay_Date to
                    ' HIGH_DATE.
                    Try

                        If What_cell(wsheet.Range(COLUMN_FECHA_DESCARGO & i).Value, COLUMN_FECHA_FACTICO).Trim.Length > 0 Then
                            objCHG_7.Data_CHG_7.Delay_Date = Convert.ToDouble(DateToNumber(CDate(What_cell(wsheet.Range(COLUMN_FECHA_DESCARGO & i).Value, COLUMN_FECHA_FACTICO))))
                        Else
                            objCHG_7.Data_CHG_7.Delay_Date = HIGH_DATE
                        End If
                    Catch ex As Exception
                        objCHG_7.Data_CHG_7.Delay_Date = HIGH_DATE
                    End Try
                    'setear
                    objCHG_7.Data_CHG_7.Delay_Fact = CStr(What_cell(wsheet.Range(COLUMN_FECHA_FACTICO & i).Value, COLUMN_FECHA_FACTICO))
                    'setear
                    objCHG_7.Data_CHG_7.Reasion_Delay = CStr(What_cell(wsheet.Range(COLUMN_HECHO_DESCARGO & i).Value, COLUMN_FECHA_FACTICO))
                    'add chid
                    objCHG_7.AddFrom_CHG7()

                Catch ex As Exception

                End Try

            Next
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The sheet is loaded again only when both pickers are checked and the range is in order.
    ''' </summary>
    Private Sub btn_OK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_OK.Click
        If Validar() Then
            PageSetup()
        End If
    End Sub


    ''' <summary>
    ''' These two assignments are overwritten by LoadSearch, because PageSetup runs only after both
    ''' pickers have been confirmed as checked.
    ''' </summary>
    Private Function Validar() As Boolean
        Dim _result As Boolean = True
        dt_emision = Convert.ToInt32(DateToNumber(Me.dtp_from.Value))
        dt_from = Convert.ToInt32(DateToNumber(Me.dtp_Dated.Value))

        If Not Me.dtp_Dated.Checked Then
            Dim r As DialogResult = MessageBox.Show("Seleccione Fecha de incio.", "Mensajes..:", MessageBoxButtons.OK, MessageBoxIcon.Error)
            _result = False
            Return _result
        End If
        If Not Me.dtp_from.Checked Then
            Dim r As DialogResult = MessageBox.Show("Seleccione Fecha de emision.", "Mensajes..:", MessageBoxButtons.OK, MessageBoxIcon.Error)
            _result = False
            Return _result
        End If

        ' The range is rejected only when the dates differ and the end (dtp_from) comes before the
        ' start (dtp_Dated). For example, start 10/03 and end 05/03 fails, while equal dates pass.
        If DateDiff(DateInterval.Day, Me.dtp_from.Value.Date, Me.dtp_Dated.Value.Date) <> 0 Then
            If Me.dtp_from.Value.Date < Me.dtp_Dated.Value.Date Then
                MessageBox.Show("Compruebe las fechas de entrada y salida.", "Alerta..:", MessageBoxButtons.OK, MessageBoxIcon.Stop)
                _result = False
            End If
        End If

        Return _result
    End Function
    ''' <summary>
    ''' Opens the print view as a modal dialog, passing the report code and both pickers themselves
    ''' rather than their values.
    ''' </summary>
    Private Sub btn_print_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_print.Click
        Dim frmpri As New princhg
        frmpri.sendoption("11.6.2", Me.dtp_Dated, Me.dtp_from)
        Dim r As DialogResult = frmpri.ShowDialog
        frmpri = Nothing
    End Sub


    ''' <summary>
    ''' DoWork runs on a worker thread, where InvokeRequired is true, so Invoke makes the worker
    ''' wait while PageSetup runs on the UI thread. BeginInvoke covers the case where it is already
    ''' on the UI thread. Errors are ignored.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try
            If Me.InvokeRequired Then
                Me.Invoke(New nulas(AddressOf PageSetup))
            Else
                Me.BeginInvoke(New nulas(AddressOf PageSetup))
            End If
        Catch ex As Exception

        End Try
    End Sub

#Region "Metodos de 07/07/2012"
    ''' <summary>
    ''' Deletes the rows of the current Excel selection: rows that have an id are removed from the
    ''' database first, then all selected rows are removed from the sheet and the data is reloaded.
    ''' </summary>
    Private Sub btn_delete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_delete.Click
        chid_in_EXT = New ArrayList
        chid_in_LOCAL = New ArrayList
        row_in_Local = New ArrayList
        Try
            Me.Document = docTarget.ActiveDocument
            wsheet = Document.ActiveSheet
        Catch ex As Exception
            Dim r As DialogResult = MessageBox.Show(ex.Message, SMS_TITULO, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
        Dim selection As Object = Document.Application.Selection
        Dim row_excel As Integer = CInt(selection.Row)
        Dim Row_RIW_Count As Integer = CInt(selection.Rows.count)
        ' A selection that starts on row 1 is refused with an error message.
        If row_excel > 1 Then
            Dim r As DialogResult = MessageBox.Show(SMS_REMOVE_ROWS, SMS_TITULO, MessageBoxButtons.OKCancel, MessageBoxIcon.Error, MessageBoxDefaultButton.Button2)
            If r = Windows.Forms.DialogResult.OK Then
                ' Covers every row of the selection. Selecting rows 10 to 12 gives row_excel 10
                ' and a count of 3, so the loop visits 10, 11 and 12.
                For _row As Integer = row_excel To (Row_RIW_Count + row_excel - 1)
                    Dim _idchg7 As Integer = CInt(What_cell(wsheet.Range(COLUMN_ID & _row).Value, COLUMN_ADDRESS))
                    ' Rows with no id greater than zero were never saved, so only their sheet row
                    ' is kept for removal.
                    If _idchg7 > 0 Then
                        chid_in_EXT.Add(_idchg7)
                    End If
                    chid_in_LOCAL.Add(_row)
                Next
                Try
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(selection)
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(Document)
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(wsheet)
                Catch ex As Exception

                End Try
                DeleteRowAndCol(chid_in_EXT)
            End If
        Else
            Dim r As DialogResult = MessageBox.Show(SMS_REMOVE_ROWS_ERROR, SMS_TITULO, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
        ' Cleanup for every path, including Cancel. By this point the delete path may already have
        ' reassigned or cleared the fields, and any release error is ignored.
        Try
            If selection IsNot Nothing Then
                System.Runtime.InteropServices.Marshal.ReleaseComObject(selection)
            End If
            If Document IsNot Nothing Then
                System.Runtime.InteropServices.Marshal.ReleaseComObject(Document)
            End If
            If wsheet IsNot Nothing Then
                System.Runtime.InteropServices.Marshal.ReleaseComObject(wsheet)
            End If

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' When saved ids are selected, the sheet rows are removed and the data reloaded only if
    ''' DeleteRecEx succeeds; if it fails, the sheet is untouched and the database error is shown. With
    ''' only unsaved rows selected, the database is not touched.
    ''' </summary>
    Private Sub DeleteRowAndCol(ByVal chid_in_ext As ArrayList)
        If chid_in_ext.Count > 0 Then
            objCHG_7 = New CHG_7_BLL
            frmwait = New frm_wait
            frmwait.Show()
            Application.DoEvents()
            ochgException = BrasatiaException.BrasatiaException.getNewObject()
            If objCHG_7.DeleteRecEx(chid_in_ext, ID_EMPRESA, ochgException) Then
                Delete_Row_from_Sheet()
                LoadSearch()
                LoadGrilla()
                frmwait.Close()
                Application.DoEvents()
                Dim r As DialogResult = MessageBox.Show(SMS_CHG7_REM_RECORD2, SMS_TITULO, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                frmwait.Close()
                Application.DoEvents()
                frmwait.Dispose()
                Dim r As DialogResult = MessageBox.Show(ochgException.DatabaseError, SMS_TITULO, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            Delete_Row_from_Sheet()
            Dim r As DialogResult = MessageBox.Show(SMS_CHG7_REM_RECORD2, SMS_TITULO, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub


    Private Sub Delete_Row_from_Sheet()
        Try
            Me.Document = docTarget.ActiveDocument
            wsheet = Document.ActiveSheet
        Catch ex As Exception
            Dim r As DialogResult = MessageBox.Show(ex.Message, SMS_TITULO, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try


        ' Rows are deleted from the highest number down, so each deletion does not shift rows
        ' still waiting. For rows 10, 11 and 12 the order is 12, 11, 10; deleting 10 first would
        ' move the old row 11 up to 10.
        For ind As Integer = chid_in_LOCAL.Count To 1 Step -1
            Document.ActiveSheet.Rows(chid_in_LOCAL(ind - 1)).delete()
        Next
        Try
            If Not Document Is Nothing Then
                System.Runtime.InteropServices.Marshal.ReleaseComObject(Document)
            End If
            If Not wsheet Is Nothing Then
                System.Runtime.InteropServices.Marshal.ReleaseComObject(wsheet)
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' The default file name is TF_ followed by the user name. The framer saves the open workbook
    ''' to a new file named by a GUID in the startup folder, which is then copied over the chosen
    ''' path; the GUID file is then deleted from the startup folder.
    ''' </summary>
    Private Sub btn_export_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_export.Click
        Dim ext_save As New SaveFileDialog
        ext_save.Title = "Exp..lib"
        ext_save.Filter = "Excel (*.xls)|*.xls"
        ext_save.FileName = "TF_" & Username & ".xls"
        If (ext_save.ShowDialog = Windows.Forms.DialogResult.OK) Then
            Try
                ' Makes sure the framer control and its handle exist before Save is called on it.
                docTarget.CreateControl()
                Dim fileTemp As String
                fileTemp = System.Guid.NewGuid.ToString()
                docTarget.Save(System.Windows.Forms.Application.StartupPath & "\" & fileTemp & ".xls", True)
                System.IO.File.Copy(System.Windows.Forms.Application.StartupPath & "\" & fileTemp & ".xls", ext_save.FileName, True)
                ' The framer may keep the saved file open; then it stays, and the export still succeeds.
                Try
                    System.IO.File.Delete(System.Windows.Forms.Application.StartupPath & "\" & fileTemp & ".xls")
                Catch ex As Exception
                End Try

            Catch ex As Exception
                Dim r As DialogResult = MessageBox.Show(ex.Message)
            End Try

        End If
    End Sub
    ''' <summary>
    ''' Returns True only when every filled row passes. The first row that fails gets a message, its
    ''' cell is selected and False is returned. As a side effect it sets rowCount for
    ''' UpdateCatRoles.
    ''' </summary>
    Private Function ValidarSecure() As Boolean
        Dim _result As Boolean = False
        rowCount = 9
        ' The scan stops at the first row whose charge-id cell is empty, so a blank row ends the
        ' data even if filled rows follow it.
        For rowIndex As Integer = FOOTER_ROW To wsheet.Rows.Count Step 1
            If NullToString(wsheet.Range(COLUMN_CHARGE_ID & rowIndex).Value).Trim.Length > 0 Then
                rowCount += 1
                ' This first check reports rowIndex - 1. The later ones report rowCount - 9, which
                ' is the position of the row among the filled rows, so the third filled row shows
                ' 3.
                If What_cell(wsheet.Range(COLUMN_CHARGE_ID & rowIndex).Value, COLUMN_FECHA_FACTICO).Trim.Length >= 100 Then
                    MessageBox.Show(SMS_CHG7_ROW_EXPE_INVALIDATE & rowIndex - 1, SMS_TITULO, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Dim nil3 = wsheet.Range(COLUMN_CHARGE_ID & rowIndex).Select
                    Return _result
                End If
                'validar fechas
                Try
                    ' An empty cell skips the format check. Errors inside these Try blocks are
                    ' ignored, so a check that throws lets the row continue.
                    If wsheet.Range(COLUMN_FECHA_CREACION & rowIndex).Value IsNot Nothing Then
                        If Not ValidarFecha(CStr(What_cell(wsheet.Range(COLUMN_FECHA_CREACION & rowIndex).Value, COLUMN_FECHA_FACTICO))) Then
                            Dim r As DialogResult = MessageBox.Show(SMS_DATE_INVALIDATE & rowCount - 9, SMS_TITULO, MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Dim nil4 = wsheet.Range(COLUMN_FECHA_CREACION & rowIndex).Select
                            Return _result
                        End If
                    End If
                Catch ex As Exception

                End Try
                Try
                    If wsheet.Range(CHG7_FECHA_REGISTRO_CREACION & rowIndex).Value IsNot Nothing Then
                        If Not ValidarFecha(CStr(What_cell(wsheet.Range(CHG7_FECHA_REGISTRO_CREACION & rowIndex).Value, COLUMN_FECHA_FACTICO))) Then
                            MessageBox.Show(SMS_DATE_INVALIDATE & rowCount - 9, SMS_TITULO, MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Dim nil4 = wsheet.Range(CHG7_FECHA_REGISTRO_CREACION & rowIndex).Select
                            Return _result
                        End If
                    End If
                Catch ex As Exception

                End Try
                'validar lógicas
                If What_cell(wsheet.Range(COLUMN_FECHA_CREACION & rowIndex).Value, COLUMN_FECHA_FACTICO).Trim.Length > 0 And What_cell(wsheet.Range(CHG7_FECHA_REGISTRO_CREACION & rowIndex).Value, COLUMN_FECHA_FACTICO).Trim.Length > 0 Then
                    Dim fecha_registro As Date = CDate(wsheet.Range(CHG7_FECHA_REGISTRO_CREACION & rowIndex).Value)
                    Dim fecha_creacion_chg7 As Date = CDate(wsheet.Range(COLUMN_FECHA_CREACION & rowIndex).Value)
                    If fecha_creacion_chg7.Date > fecha_registro.Date Then
                        Dim r As DialogResult = MessageBox.Show(SMS_CHG7_FECHACREACION_REG_MODI_REGFACHA & rowCount - 9, SMS_TITULO, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Dim nil10 = wsheet.Range(CHG7_FECHA_REGISTRO_CREACION & rowIndex).Select
                        Return _result
                    End If
                End If
                'validando amount
                Try
                    ' The amount cell must pass ValidarChargeId.
                    If Not ValidarChargeId(CStr(wsheet.Range(COLUMN_AMOUNT & rowIndex).Value)) Then
                        Dim r As DialogResult = MessageBox.Show(SMS_CHG7_AMONTS_INVALIDATE & rowCount - 9, SMS_TITULO, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Dim nil4 = wsheet.Range(COLUMN_AMOUNT & rowIndex).Select
                        Return _result
                    End If
                Catch ex As Exception

                End Try
                Try
                    If wsheet.Range(COLUMN_FECHA_MODIFICADO & rowIndex).Value IsNot Nothing Then
                        If Not ValidarFecha(CStr(What_cell(wsheet.Range(COLUMN_FECHA_MODIFICADO & rowIndex).Value, COLUMN_FECHA_FACTICO))) Then
                            Dim r As DialogResult = MessageBox.Show(SMS_DATE_INVALIDATE & rowCount - 9, SMS_TITULO, MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Dim nil4 = wsheet.Range(COLUMN_FECHA_MODIFICADO & rowIndex).Select
                            Return _result
                        End If
                    End If
                Catch ex As Exception

                End Try
                'validar lógicas
                Try
                    ' Creation must not be later than modification. The check runs only when the
                    ' modification cell has a value and both the creation text and the
                    ' registered-modification text are non-empty.
                    If wsheet.Range(COLUMN_FECHA_MODIFICADO & rowIndex).Value IsNot Nothing Then
                        If What_cell(wsheet.Range(COLUMN_FECHA_CREACION & rowIndex).Value, COLUMN_FECHA_FACTICO).Trim.Length > 0 And What_cell(wsheet.Range(COLUMN_FECHA_REG_MODIFICADO & rowIndex).Value, COLUMN_FECHA_FACTICO).Trim.Length > 0 Then
                            Dim fecha_creacion_chg7 As Date = CDate(wsheet.Range(COLUMN_FECHA_CREACION & rowIndex).Value)
                            Dim fecha_modi_regis As Date = CDate(wsheet.Range(COLUMN_FECHA_MODIFICADO & rowIndex).Value)
                            If fecha_creacion_chg7.Date > fecha_modi_regis.Date Then
                                Dim r As DialogResult = MessageBox.Show(SMS_CHG7_FECHACREACION_REG_MODI & rowCount - 9, SMS_TITULO, MessageBoxButtons.OK, MessageBoxIcon.Error)
                                Dim nil10 = wsheet.Range(COLUMN_FECHA_MODIFICADO & rowIndex).Select
                                Return _result
                            End If
                        End If
                    End If
                Catch ex As Exception

                End Try
                Try
                    If wsheet.Range(COLUMN_FECHA_REG_MODIFICADO & rowIndex).Value IsNot Nothing Then
                        If Not ValidarFecha(CStr(What_cell(wsheet.Range(COLUMN_FECHA_REG_MODIFICADO & rowIndex).Value, COLUMN_FECHA_FACTICO))) Then
                            MessageBox.Show(SMS_DATE_INVALIDATE & rowCount - 9, SMS_TITULO, MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Dim nil4 = wsheet.Range(COLUMN_FECHA_REG_MODIFICADO & rowIndex).Select
                            Return _result
                        End If
                    End If
                Catch ex As Exception

                End Try
                'validar lógicas fecha_reg_nodificaccion
                If What_cell(wsheet.Range(COLUMN_FECHA_MODIFICADO & rowIndex).Value, COLUMN_FECHA_FACTICO).Trim.Length > 0 And What_cell(wsheet.Range(COLUMN_FECHA_REG_MODIFICADO & rowIndex).Value, COLUMN_FECHA_FACTICO).Trim.Length > 0 Then
                    Dim fecha_modificacion As Date = CDate(wsheet.Range(COLUMN_FECHA_MODIFICADO & rowIndex).Value)
                    Dim fecha_modi_regis As Date = CDate(wsheet.Range(COLUMN_FECHA_REG_MODIFICADO & rowIndex).Value)
                    If fecha_modificacion.Date > fecha_modi_regis.Date Then
                        Dim r As DialogResult = MessageBox.Show(SMS_CHG7_FECHA_MODIFI_FECHA_REG_MODI & rowCount - 9, SMS_TITULO, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        wsheet.Range(COLUMN_FECHA_REG_MODIFICADO & rowIndex).Select()
                        Return _result
                    End If
                End If
                Try
                    If wsheet.Range(COLUMN_FECHA_SATISFACION & rowIndex).Value IsNot Nothing Then
                        If Not ValidarFecha(CStr(What_cell(wsheet.Range(COLUMN_FECHA_SATISFACION & rowIndex).Value, COLUMN_FECHA_FACTICO))) Then
                            Dim r As DialogResult = MessageBox.Show(SMS_DATE_INVALIDATE & rowCount - 9, SMS_TITULO, MessageBoxButtons.OK, MessageBoxIcon.Error)
                            wsheet.Range(COLUMN_FECHA_SATISFACION & rowIndex).Select()
                            Return _result
                        End If
                    End If
                Catch ex As Exception

                End Try
                Try
                    If wsheet.Range(COLUMN_FECHA_REG_SATISFACION & rowIndex).Value IsNot Nothing Then
                        If Not ValidarFecha(CStr(What_cell(wsheet.Range(COLUMN_FECHA_REG_SATISFACION & rowIndex).Value, COLUMN_FECHA_FACTICO))) Then
                            Dim r As DialogResult = MessageBox.Show(SMS_DATE_INVALIDATE & rowCount - 9, SMS_TITULO, MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Dim nil4 = wsheet.Range(COLUMN_FECHA_REG_SATISFACION & rowIndex).Select
                            Return _result
                        End If
                    End If
                Catch ex As Exception

                End Try
                'validar lógicas
                Try
                    ' The satisfaction date must not be later than its registration. This is the
                    ' only ordering check that does not select the offending cell.
                    If What_cell(wsheet.Range(COLUMN_FECHA_SATISFACION & rowIndex).Value, COLUMN_FECHA_FACTICO).Trim.Length > 0 And What_cell(wsheet.Range(COLUMN_FECHA_REG_SATISFACION & rowIndex).Value, COLUMN_FECHA_FACTICO).Trim.Length > 0 Then
                        Dim fecha_satisfa_sol As Date = CDate(wsheet.Range(COLUMN_FECHA_SATISFACION & rowIndex).Value)
                        Dim fecha_reg_satisfa As Date = CDate(wsheet.Range(COLUMN_FECHA_REG_SATISFACION & rowIndex).Value)
                        If fecha_satisfa_sol.Date > fecha_reg_satisfa.Date Then
                            MessageBox.Show(SMS_CHG7_FECHA_CREACION_SATISFA_REGDESC & rowCount - 9, SMS_TITULO, MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Return _result
                        End If
                    End If
                Catch ex As Exception

                End Try
                'validar lógicas
                Try
                    ' Creation must not be later than the satisfaction date; this check runs only
                    ' when both satisfaction cells are filled.
                    If What_cell(wsheet.Range(COLUMN_FECHA_SATISFACION & rowIndex).Value, COLUMN_FECHA_FACTICO).Trim.Length > 0 And What_cell(wsheet.Range(COLUMN_FECHA_REG_SATISFACION & rowIndex).Value, COLUMN_FECHA_FACTICO).Trim.Length > 0 Then
                        Dim fecha_creacion_chg7 As Date = CDate(wsheet.Range(COLUMN_FECHA_CREACION & rowIndex).Value)
                        Dim fecha_satisfa_sol As Date = CDate(wsheet.Range(COLUMN_FECHA_SATISFACION & rowIndex).Value)
                        If fecha_creacion_chg7.Date > fecha_satisfa_sol.Date Then
                            Dim r As DialogResult = MessageBox.Show(SMS_CHG7_REGFECHA_CREACION_SATISFA_REGDESC & rowCount - 9, SMS_TITULO, MessageBoxButtons.OK, MessageBoxIcon.Error)
                            wsheet.Range(COLUMN_FECHA_SATISFACION & rowIndex).Select()
                            Return _result
                        End If
                    End If
                Catch ex As Exception

                End Try
                'validar lógicas
                Try
                    ' Creation must not be later than the date in column COLUMN_FECHA_DESCARGO.
                    If What_cell(wsheet.Range(COLUMN_FECHA_CREACION & rowIndex).Value, COLUMN_FECHA_FACTICO).Trim.Length > 0 And What_cell(wsheet.Range(COLUMN_FECHA_DESCARGO & rowIndex).Value, COLUMN_FECHA_FACTICO).Trim.Length > 0 Then
                        Dim fecha_creacion_chg7 As Date = CDate(wsheet.Range(COLUMN_FECHA_CREACION & rowIndex).Value)
                        Dim fecha_desca As Date = CDate(wsheet.Range(COLUMN_FECHA_DESCARGO & rowIndex).Value)
                        If fecha_creacion_chg7.Date > fecha_desca.Date Then
                            Dim r As DialogResult = MessageBox.Show(SMS_CHG7_FECHA_CREACION_REG_DESC_DESCA & rowCount - 9, SMS_TITULO, MessageBoxButtons.OK, MessageBoxIcon.Error)
                            wsheet.Range(COLUMN_FECHA_DESCARGO & rowIndex).Select()
                            Return _result
                        End If
                    End If
                Catch ex As Exception

                End Try
            Else
                ' Reached at the first empty charge-id cell. If rowCount has not passed
                ' ROW_EXCEL_COUNT, validation fails without a message.
                If rowCount <= ROW_EXCEL_COUNT Then
                    Return _result
                End If
                Exit For
            End If

        Next
        ' Reached after the first empty charge-id cell once enough rows were counted, or after the
        ' last sheet row if none is empty.
        _result = True
        Return _result
    End Function
#End Region

#End Region

End Class
