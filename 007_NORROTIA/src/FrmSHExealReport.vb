Imports W23ACBLL
Imports System.IO

Public Class FrmSHExealReport
    Dim frw As frm_wait
    ''' <summary>
    ''' Set to tbDoc1_OCX by OpenDocument; every later sheet access starts from its ActiveDocument,
    ''' so OpenDocument must run before LoadDocBase, saving, deleting or exporting.
    ''' </summary>
    Dim DSO As AxDSOFramer.AxFramerControl
    ''' <summary>
    ''' Together with int_dt_to, this holds the date range as numbers from
    ''' WebControlCS.UtilHelper.DateToNumber; sendoption, LoadMasterData and DateValidation all
    ''' write it.
    ''' </summary>
    Dim int_dt_from As Integer
    Dim int_dt_to As Integer
    Dim Path_doc_temp As String
    ''' <summary>
    ''' Last sheet row that holds data; data rows begin at row 12, so 11 means no data.
    ''' FormatValidation sets it and DocNewRegis uses it as its loop end. The value 4 set at load is
    ''' below 12, so DocNewRegis writes nothing until FormatValidation has run.
    ''' </summary>
    Dim Num_of_Rec As Integer
    ''' <summary>
    ''' Result of the last LoadMasterData call, which LoadDocBase writes into the sheet.
    ''' </summary>
    Dim dataSH1 As DataSet
    Private DataRowIndex As Integer
    ''' <summary>
    ''' Created new for each load, save or delete and set to Nothing afterwards, so no queued rows
    ''' carry over between operations.
    ''' </summary>
    Private FormSH2 As Form_SH2_BLL
    ''' <summary>
    ''' These two COM references are fetched again from DSO at the start of each operation and
    ''' released at its end, so no method relies on values left by another.
    ''' </summary>
    Dim WbDoc As Excel.Workbook
    Dim oSheet As Excel.Worksheet
    Private We2 As BrasatiaException.BrasatiaException
    ''' <summary>
    ''' Database ids taken from column R of the selected rows; rows never saved have no id there and
    ''' are left out.
    ''' </summary>
    Dim al_id As ArrayList
    ''' <summary>
    ''' Sheet row numbers of every selected row, saved or not, for Doc_Del_Data to remove.
    ''' </summary>
    Dim al_Cell As ArrayList
    Dim al_date As ArrayList

    ''' <summary>
    ''' Used by the BackgroundWorker handler to run LoadAllData on the thread that owns the form and
    ''' the embedded sheet.
    ''' </summary>
    Private Delegate Sub LoadDataCallback()

#Region "Methods"
    ''' <summary>
    ''' The caller must call this before the form loads, because OpenDocument opens Path_doc_temp
    ''' and only this method sets it. When both numbers are above zero, the Load handler copies the
    ''' range into the two date pickers.
    ''' </summary>
    Sub sendoption(ByVal dt_from As Integer, ByVal dt_to As Integer)
        Me.MakeTopMostBase()
        int_dt_to = dt_to
        int_dt_from = dt_from
        Path_doc_temp = System.Windows.Forms.Application.StartupPath + "\TemplatesExal"
    End Sub

    ''' <summary>
    ''' Opens Register_SH_2 as a child of the main MDI window with the same date range, then closes
    ''' this form.
    ''' </summary>
    Private Sub btn_NView_Click(sender As Object, e As EventArgs) Handles btn_NView.Click
        Dim fm As Register_SH_2
        fm = New Register_SH_2
        fm.MdiParent = W23ACRBL.FormMain.GetForm
        fm.sendoption(int_dt_from, int_dt_to)
        fm.Show()
        fm = Nothing
        Me.Close()
    End Sub

    Sub LoadMasterData()

        FormSH2 = New Form_SH2_BLL
        ' The range comes from the pickers only when both are checked. Otherwise the open range 0
        ' to 99999999 is used, which replaces any range given through sendoption.
        If dtp_from.Checked And dtp_Dated.Checked = True Then
            int_dt_to = Convert.ToInt32(WebControlCS.UtilHelper.DateToNumber(dtp_Dated.Value()))
            int_dt_from = Convert.ToInt32(WebControlCS.UtilHelper.DateToNumber(dtp_from.Value()))
        Else

            int_dt_to = 99999999
            int_dt_from = 00000000
        End If
        ' Rows are filtered by the current W2Bxe.XBRLCom.UnitID as well as by the date range.
        dataSH1 = FormSH2.GetData_Form_SH2(int_dt_from, int_dt_to, gCompanyID)
        FormSH2 = Nothing
    End Sub
#End Region

    ''' <summary>
    ''' Shows the wait form and calls DoEvents so it paints before the slow database read and sheet
    ''' fill, which run in that order because LoadDocBase renders dataSH1. An error in either closes
    ''' the wait form and is shown.
    ''' </summary>
    Private Sub LoadAllData()
        frw = New frm_wait
        frw.Show()
        Application.DoEvents()
        Dim loadError As String = Nothing
        Try
            LoadMasterData()
            Call LoadDocBase()
        Catch ex As Exception
            loadError = ex.Message
        End Try
        frw.Close()
        Application.DoEvents()
        frw.Dispose()
        Application.DoEvents()
        If loadError IsNot Nothing Then
            MessageBox.Show(loadError, W23ACBLL.W2Bxe.XBRLCom.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    ''' <summary>
    ''' The template is opened before the worker starts because LoadAllData writes into DSO's
    ''' document. LoadAllData is sent back to this thread, so it runs after this handler returns, by
    ''' which time the pickers below already hold the range from sendoption.
    ''' </summary>
    Private Sub FormResgmSHE_ResgmSHType_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized
        Num_of_Rec = 4
        Call PrepareDocument()
        Me.BackgroundWorker1.RunWorkerAsync()
        If int_dt_from > 0 And int_dt_to > 0 Then
            Me.dtp_from.Value = WebControlCS.UtilHelper.NumberToDate(int_dt_from)
            Me.dtp_Dated.Value = WebControlCS.UtilHelper.NumberToDate(int_dt_to)
        End If

    End Sub

    Private Sub btn_Close_Click(sender As Object, e As EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' KeyPreview is on for this form, so Escape reaches this handler even when a child control has
    ''' focus.
    ''' </summary>
    Private Sub FrmSHExealReport_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' LoadDocExal must configure and show the tab page that holds the control before OpenDocument
    ''' loads the template into it.
    ''' </summary>
    Private Sub PrepareDocument()
        Call LoadDocExal()
        Call OpenDocument()
    End Sub

    ''' <summary>
    ''' Each Try block is separate, so a failure opening the file or setting control options does
    ''' not stop the steps after it.
    ''' </summary>
    Public Sub OpenDocument()
        DSO = tbDoc1_OCX
        Try
            DSO.Open(Path_doc_temp)
        Catch ex As Exception
        End Try
        tbDoc1_OCX.Select()
        Application.DoEvents()
        Try
            ' New, Open, Save As and Properties are disabled while Print stays enabled, so writing
            ' the sheet to a file is left to btn_export_Click.
            DSO.MenuAccelerators = False
            DSO.Titlebar = False
            DSO.Toolbars = True
            DSO.Menubar = True
            DSO.EnableFileCommand(DSOFramer.dsoFileCommandType.dsoFileNew) = False
            DSO.EnableFileCommand(DSOFramer.dsoFileCommandType.dsoFileOpen) = False
            DSO.EnableFileCommand(DSOFramer.dsoFileCommandType.dsoFileSaveAs) = False
            DSO.EnableFileCommand(DSOFramer.dsoFileCommandType.dsoFilePrint) = True
            DSO.EnableFileCommand(DSOFramer.dsoFileCommandType.dsoFileProperties) = False
            tbDoc1_OCX.Select()
            Application.DoEvents()
        Catch ex As Exception

        End Try
        '*********************************************************************
        Try
            ' The workbook reference is used only to hide the sheet tabs, formula bar and
            ' formulas, and is released at once; later methods fetch it again from DSO.
            WbDoc = DSO.ActiveDocument
            WbDoc.Application.ActiveWindow.DisplayWorkbookTabs = False
            WbDoc.Application.DisplayFormulaBar = False
            WbDoc.Application.ActiveWindow.DisplayFormulas = False

            Dim hRslt = Runtime.InteropServices.Marshal.ReleaseComObject(WbDoc)
        Catch ex As Exception

        End Try
        '*********************************************************************

    End Sub

    ''' <summary>
    ''' The designer does not add tbDoc1 to tbcDocsCont, so this is the only place the page holding
    ''' the sheet control becomes visible and selected.
    ''' </summary>
    Private Sub LoadDocExal()
        Try
            Dim Tab_doc_1 As System.Windows.Forms.TabPage

            Tab_doc_1 = Me.tbDoc1
            Tab_doc_1.Text = "แปลงไฟล์"
            Me.tbcDocsCont.Controls.Add(Tab_doc_1)
            Me.tbcDocsCont.SelectedTab = Tab_doc_1

            With tbDoc1_OCX
                .Menubar = True
                .Titlebar = True
                .EventsEnabled = True

                ' Keeps the embedded Office UI active when the application is deactivated.
                .ActivationPolicy = DSOFramer.dsoActivationPolicy.dsoKeepUIActiveOnAppDeactive
                .Select()
            End With

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Reads sheet rows 12 through Num_of_Rec into Data_From_SH2 and calls AddFrom_SH2 once per
    ''' row, so that FormSH2.Insert in btn_save_Click receives them all. The columns mirror
    ''' LoadDocBase: C through Q are the fields and R is the database id.
    ''' </summary>
    Private Sub DocNewRegis()
        Dim Row_No_1 As Integer
        Try
            For Row_No_1 = 12 To Me.Num_of_Rec
                ' Any exception skips only the current row, so that row is not added and the rows
                ' after it still are.
                Try
                    Dim idText As String = fncs.ConvertNum(Me.oSheet.Range("R" & Row_No_1).Value, "en")
                    Me.FormSH2.Data_From_SH2.Id = If(idText.Trim.Length > 0, CLng(idText), 0)
                    Me.FormSH2.Data_From_SH2.Folio_No = fncs.ConvertNum(Me.oSheet.Range("C" & Row_No_1).Value, "en")
                    Me.FormSH2.Data_From_SH2.P_Name = fncs.ConvertNum(Me.oSheet.Range("D" & Row_No_1).Value, "en")

                    ' Presence is checked on WbDoc.ActiveSheet while the value is read from
                    ' oSheet. btn_save_Click sets both from the same active sheet, so they refer
                    ' to one sheet.
                    If fncs.ConvertNum(Me.WbDoc.ActiveSheet.Range("E" & Row_No_1).Value, "en").Trim.Length > 0 Then
                        ' A filled date cell goes through CDate and then DateToNumber. An empty
                        ' cell stores Nothing, so blank dates are saved without a value.
                        Me.FormSH2.Data_From_SH2.Date_of_Issue = Convert.ToInt32(WebControlCS.UtilHelper.DateToNumber(CDate(fncs.ConvertNum(Me.oSheet.Range("E" & Row_No_1).Value, "en"))))
                    Else
                        Me.FormSH2.Data_From_SH2.Date_of_Issue = Nothing
                    End If

                    Me.FormSH2.Data_From_SH2.Class_Share = fncs.ConvertNum(Me.oSheet.Range("F" & Row_No_1).Value, "en")

                    If fncs.ConvertNum(Me.WbDoc.ActiveSheet.Range("G" & Row_No_1).Value, "en").Trim.Length > 0 Then
                        Me.FormSH2.Data_From_SH2.Date_original_Share = Convert.ToInt32(WebControlCS.UtilHelper.DateToNumber(CDate(fncs.ConvertNum(Me.oSheet.Range("G" & Row_No_1).Value, "en"))))
                    Else
                        Me.FormSH2.Data_From_SH2.Date_original_Share = Nothing
                    End If

                    Me.FormSH2.Data_From_SH2.Original_Share = fncs.ConvertNum(Me.oSheet.Range("H" & Row_No_1).Value, "en")
                    Me.FormSH2.Data_From_SH2.Total_Num_Share = If(CStr(fncs.ConvertNum(Me.oSheet.Range("I" & Row_No_1).Value, "en")).Trim.Length > 0, CDbl(fncs.ConvertNum(Me.oSheet.Range("I" & Row_No_1).Value, "en")), 0)
                    Me.FormSH2.Data_From_SH2.Distinctive_From = fncs.ConvertNum(Me.oSheet.Range("J" & Row_No_1).Value, "en")
                    Me.FormSH2.Data_From_SH2.Distinctive_To = fncs.ConvertNum(Me.oSheet.Range("K" & Row_No_1).Value, "en")

                    If fncs.ConvertNum(Me.WbDoc.ActiveSheet.Range("L" & Row_No_1).Value, "en").Trim.Length > 0 Then
                        Me.FormSH2.Data_From_SH2.Date_Duplicate = Convert.ToInt32(WebControlCS.UtilHelper.DateToNumber(CDate(fncs.ConvertNum(Me.oSheet.Range("L" & Row_No_1).Value, "en"))))
                    Else
                        Me.FormSH2.Data_From_SH2.Date_Duplicate = Nothing
                    End If
                    Me.FormSH2.Data_From_SH2.Resion_Duplicate = fncs.ConvertNum(Me.oSheet.Range("M" & Row_No_1).Value, "en")
                    Me.FormSH2.Data_From_SH2.No_Sh_Applicable = If(CStr(fncs.ConvertNum(Me.oSheet.Range("N" & Row_No_1).Value, "en")).Trim.Length > 0, CDbl(fncs.ConvertNum(Me.oSheet.Range("N" & Row_No_1).Value, "en")), 0)
                    Me.FormSH2.Data_From_SH2.Total_No_Sh_Dup = If(CStr(fncs.ConvertNum(Me.oSheet.Range("O" & Row_No_1).Value, "en")).Trim.Length > 0, CDbl(fncs.ConvertNum(Me.oSheet.Range("O" & Row_No_1).Value, "en")), 0)
                    Me.FormSH2.Data_From_SH2.Ref_Member = fncs.ConvertNum(Me.oSheet.Range("P" & Row_No_1).Value, "en")
                    Me.FormSH2.Data_From_SH2.Remarks = fncs.ConvertNum(Me.oSheet.Range("Q" & Row_No_1).Value, "en")

                    Me.FormSH2.AddFrom_SH2()

                Catch ex As Exception

                End Try
            Next
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Order of steps: get the sheet, validate (which also sets Num_of_Rec), collect the rows,
    ''' release the COM references, insert, and then reload so the sheet shows the stored rows with
    ''' their ids.
    ''' </summary>
    Private Sub btn_save_Click(sender As Object, e As EventArgs) Handles btn_save.Click
        Try
            WbDoc = DSO.ActiveDocument
            oSheet = WbDoc.ActiveSheet
        Catch ex As Exception
            Dim dlg As DialogResult
            dlg = MessageBox.Show(ex.Message, W23ACBLL.W2Bxe.XBRLCom.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try

        If FormatValidation() = True Then

            frw = New frm_wait
            frw.Show()
            Application.DoEvents()

            Me.We2 = BrasatiaException.BrasatiaException.getNewObject()
            Me.FormSH2 = New Form_SH2_BLL
            Call DocNewRegis()

            ' The references are released before Insert because LoadDocBase fetches its own from
            ' DSO.
            Dim hRslt = Runtime.InteropServices.Marshal.ReleaseComObject(WbDoc)
            Runtime.InteropServices.Marshal.ReleaseComObject(oSheet)
            WbDoc = Nothing
            oSheet = Nothing

            ' A result above zero counts as success; otherwise We2.DatabaseError is shown and the
            ' sheet keeps the user's edits.
            If (Me.FormSH2.Insert(W23ACBLL.W2Bxe.XBRLCom.UnitID, We2)) > 0 Then
                Call LoadMasterData()

                Call LoadDocBase()
                frw.Close()
                Application.DoEvents()
                Dim DR As DialogResult
                DR = MessageBox.Show("บันทึกสำเร็จ", W23ACBLL.W2Bxe.XBRLCom.Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                frw.Close()
                Application.DoEvents()
                Dim DR As DialogResult
                DR = MessageBox.Show(We2.DatabaseError, W23ACBLL.W2Bxe.XBRLCom.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            Runtime.InteropServices.Marshal.ReleaseComObject(oSheet)
            Runtime.InteropServices.Marshal.ReleaseComObject(WbDoc)
            WbDoc = Nothing
            oSheet = Nothing
        End If
        FormSH2 = Nothing
        frw.Dispose()
        Application.DoEvents()

    End Sub

    ''' <summary>
    ''' Writes dataSH1 into the sheet one row per record from row 12 downward, sorted by PK_CON_SH2.
    ''' Column A gets a running number index - 11; the third record, for example, goes to row 14 and
    ''' gets 3.
    ''' </summary>
    Private Sub LoadDocBase()
        Dim index As Integer
        Try
            WbDoc = DSO.ActiveDocument
            oSheet = WbDoc.ActiveSheet
        Catch ex As Exception
            Dim dlg As DialogResult
            dlg = MessageBox.Show(ex.Message, W23ACBLL.W2Bxe.XBRLCom.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try

        index = 12
        If Not (dataSH1 Is Nothing) Then
            If Not (dataSH1.Tables(TB_NAME_SH2) Is Nothing) Then

                Runtime.InteropServices.Marshal.ReleaseComObject(oSheet)
                Runtime.InteropServices.Marshal.ReleaseComObject(WbDoc)
                WbDoc = DSO.ActiveDocument
                oSheet = WbDoc.ActiveSheet
                oSheet.Range("A12:A" & oSheet.Rows.Count).ClearContents()
                oSheet.Range("C12:R" & oSheet.Rows.Count).ClearContents()
                ' Select with an empty filter returns every row of the table, ordered by the
                ' PK_CON_SH2 sort expression.
                For Each dtrow As DataRow In dataSH1.Tables(TB_NAME_SH2).Select("", PK_CON_SH2)
                    ' An exception skips the rest of this record's cells, but index still
                    ' advances, so later records stay in their own rows.
                    Try

                        oSheet.Range("A" & index).Value = CInt(index - 11)
                        oSheet.Range("C" & index).Value = fncs.ConvertNum(dtrow(FLD_Folio_SH2), "en")
                        oSheet.Range("D" & index).Value = fncs.ConvertNum(dtrow(FLD_P_Name), "en")
                        ' Dates above zero are written as dd/MM/yyyy text behind an apostrophe,
                        ' which Excel keeps as text rather than converting. Zero or empty writes
                        ' an empty cell, which DocNewRegis reads back as no date.
                        If fncs.ConvertNum(dtrow(fld_Date_of_Issue), "en") > 0 Then
                            Dim DateOfNote As Decimal = fncs.ConvertNum(dtrow(fld_Date_of_Issue), "en")
                            Try
                                oSheet.Range("E" & index).Value = ("'" & WebControlCS.UtilHelper.NumberToDate(DateOfNote).Date.ToString("dd/MM/yyyy"))
                            Catch ex As Exception

                            End Try

                        Else
                            oSheet.Range("E" & index).Value = ("")
                        End If


                        oSheet.Range("F" & index).Value = fncs.ConvertNum(dtrow(FLD_Class_Share), "en")
                        If fncs.ConvertNum(dtrow(fld_Date_original_Share), "en") > 0 Then
                            Dim DateOfSH1 As Decimal = fncs.ConvertNum(dtrow(fld_Date_original_Share), "en")
                            oSheet.Range("G" & index).Value = ("'" & WebControlCS.UtilHelper.NumberToDate(DateOfSH1).Date.ToString("dd/MM/yyyy"))
                        Else
                            oSheet.Range("G" & index).Value = ("")
                        End If

                        oSheet.Range("H" & index).Value = fncs.ConvertNum(dtrow(FLD_Original_Share), "en")
                        oSheet.Range("I" & index).Value = fncs.ConvertNum(dtrow(FLD_Total_Num_Share), "en")
                        oSheet.Range("J" & index).Value = fncs.ConvertNum(dtrow(FLD_Distinctive_From), "en")
                        oSheet.Range("K" & index).Value = fncs.ConvertNum(dtrow(FLD_Distinctive_To), "en")

                        If fncs.ConvertNum(dtrow(fld_Date_Duplicate), "en") > 0 Then
                            Dim DateOfSH1 As Decimal = fncs.ConvertNum(dtrow(fld_Date_Duplicate), "en")
                            oSheet.Range("L" & index).Value = ("'" & WebControlCS.UtilHelper.NumberToDate(DateOfSH1).Date.ToString("dd/MM/yyyy"))

                        Else
                            oSheet.Range("L" & index).Value = ("")
                        End If
                        oSheet.Range("M" & index).Value = fncs.ConvertNum(dtrow(FLD_Resion_Duplicate), "en")
                        oSheet.Range("N" & index).Value = fncs.ConvertNum(dtrow(FLD_No_Sh_Applicable), "en")
                        oSheet.Range("O" & index).Value = fncs.ConvertNum(dtrow(FLD_Total_No_Sh_Dup), "en")
                        oSheet.Range("P" & index).Value = fncs.ConvertNum(dtrow(FLD_Ref_Member), "en")
                        oSheet.Range("Q" & index).Value = fncs.ConvertNum(dtrow(FLD_Remarks), "en")
                        ' Column R holds the database id; DocNewRegis and BtnDelete_Click read it
                        ' back to tie each sheet row to its record.
                        oSheet.Range("R" & index).Value = fncs.ConvertNum(dtrow(FLD_ID_SH2), "en")


                    Catch ex As Exception

                    End Try
                    index = index + 1
                Next

                Dim hRslt = Runtime.InteropServices.Marshal.ReleaseComObject(WbDoc)
                Dim hRslt1 = Runtime.InteropServices.Marshal.ReleaseComObject(oSheet)

            End If
        End If
        WbDoc = Nothing
        oSheet = Nothing
    End Sub

    ''' <summary>
    ''' Works on the current Excel selection: its first row number and row count give the rows to
    ''' remove, for example rows 14 to 16 give one1 = 14 and nowr2 = 3, so the loop covers 14
    ''' through 16.
    ''' </summary>
    Private Sub BtnDelete_Click(sender As Object, e As EventArgs) Handles BtnDelete.Click
        Me.al_id = New ArrayList
        Me.al_Cell = New ArrayList
        Me.al_date = New ArrayList
        Dim oSelect_Celx As Object
        Dim one1 As Integer
        Dim nowr2 As Integer

        Try
            WbDoc = DSO.ActiveDocument
            oSheet = WbDoc.ActiveSheet
        Catch ex As Exception
            MessageBox.Show(ex.Message, W23ACBLL.W2Bxe.XBRLCom.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
        oSelect_Celx = WbDoc.Application.Selection
        one1 = oSelect_Celx.Row()
        nowr2 = (oSelect_Celx.Rows()).count
        ' A selection starting above row 12, the first data row, is refused here; any other start
        ' row goes on to the confirmation prompt.
        If one1 > 11 Then

            Dim dval As DialogResult
            dval = MessageBox.Show("คุณต้องการลบบรรทัดที่เลือกใช่หรือไม่", W23ACBLL.W2Bxe.XBRLCom.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            If dval = Windows.Forms.DialogResult.Yes Then
                For v1 As Integer = one1 To (((nowr2 + one1) - 1))
                    Dim re3 As Integer = 0
                    Dim idText As String = fncs.ConvertNum(oSheet.Range("R" & v1).Value, "en")
                    If idText.Trim.Length > 0 Then
                        re3 = CInt(idText)
                    End If

                    ' Only positive ids are sent for database deletion, but every selected row
                    ' number goes into al_Cell so that unsaved rows are also removed from the
                    ' sheet.
                    If re3 > 0 Then
                        Me.al_id.Add(re3)
                    End If
                    Me.al_Cell.Add(v1)

                Next
                Try
                    Dim OSS As Integer
                    OSS = Runtime.InteropServices.Marshal.ReleaseComObject(oSelect_Celx)
                    Runtime.InteropServices.Marshal.ReleaseComObject(WbDoc)
                    Dim hRslt1 = Runtime.InteropServices.Marshal.ReleaseComObject(oSheet)
                Catch ex As Exception

                End Try
                DeleteData(al_id)
            End If
        Else

            Dim dval As DialogResult

            dval = MessageBox.Show("ไม่มีบรรทัดสำหรับลบ", W23ACBLL.W2Bxe.XBRLCom.Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

        Try

            If Not (oSelect_Celx Is Nothing) Then
                Dim OSS As Integer
                OSS = Runtime.InteropServices.Marshal.ReleaseComObject(oSelect_Celx)
            End If
            If Not WbDoc Is Nothing Then
                Runtime.InteropServices.Marshal.ReleaseComObject(WbDoc)
            End If
            If Not (oSheet Is Nothing) Then
                Dim hRslt1 = Runtime.InteropServices.Marshal.ReleaseComObject(oSheet)
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' When there are ids, the database delete runs first, and the sheet rows are removed and the
    ''' data reloaded only if it returns True. When there are none, only the sheet rows are removed.
    ''' </summary>
    Private Sub DeleteData(ByVal list As ArrayList)
        If list.Count > 0 Then
            FormSH2 = New Form_SH2_BLL
            frw = New frm_wait
            frw.Show()
            Application.DoEvents()
            Me.We2 = BrasatiaException.BrasatiaException.getNewObject()
            Dim result As Boolean = FormSH2.DeleteRecEx(list, W23ACBLL.W2Bxe.XBRLCom.UnitID, We2)
            If result = True Then

                Call Doc_Del_Data()
                Call LoadMasterData()
                Call LoadDocBase()
                frw.Close()
                Application.DoEvents()
                Dim dval As DialogResult
                dval = MessageBox.Show("ลบข้อมูลสำเร็จ", W23ACBLL.W2Bxe.XBRLCom.Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                frw.Close()
                Application.DoEvents()
                Dim dval As DialogResult
                dval = MessageBox.Show(We2.DatabaseError, W23ACBLL.W2Bxe.XBRLCom.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        Else
            Call Doc_Del_Data()
            Dim dval As DialogResult
            dval = MessageBox.Show("ลบข้อมูลสำเร็จ", W23ACBLL.W2Bxe.XBRLCom.Title, MessageBoxButtons.OK, MessageBoxIcon.Information)

        End If
    End Sub

    ''' <summary>
    ''' Removes each row listed in al_Cell from the active sheet.
    ''' </summary>
    Private Sub Doc_Del_Data()
        Try
            WbDoc = DSO.ActiveDocument
            Me.oSheet = WbDoc.ActiveSheet
        Catch ex As Exception
            Dim dlg As DialogResult
            dlg = MessageBox.Show(ex.Message, W23ACBLL.W2Bxe.XBRLCom.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try

        ' Deletes from the last listed row to the first, because removing a row shifts the rows
        ' below it up. With al_Cell holding 14, 15 and 16, it deletes 16, then 15, then 14; in
        ' forward order, deleting 14 first would move the old row 15 to 14.
        For i As Integer = Me.al_Cell.Count To 1 Step -1

            Dim xet2 As Object = Me.WbDoc.ActiveSheet

            Dim selectins As Object

            selectins = xet2.Rows(Me.al_Cell(i - 1))
            selectins.Delete()
        Next

        Try
            If Not WbDoc Is Nothing Then
                Runtime.InteropServices.Marshal.ReleaseComObject(WbDoc)
            End If
            If Not oSheet Is Nothing Then
                Runtime.InteropServices.Marshal.ReleaseComObject(oSheet)
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Requires both pickers to be checked. When the two dates fall on different days, the end
    ''' picker must not be earlier than the start picker.
    ''' </summary>
    Private Function DateValidation() As Boolean
        Dim iResult As Boolean = True
        ' These fields are overwritten here, but btn_OK_Click goes on to LoadMasterData, which
        ' recomputes them from the checked pickers.
        int_dt_to = Convert.ToInt32(WebControlCS.UtilHelper.DateToNumber(dtp_Dated.Value))
        int_dt_from = Convert.ToInt32(WebControlCS.UtilHelper.DateToNumber(dtp_from.Value))
        If Not dtp_Dated.Checked Then
            Dim dr As DialogResult
            dr = MessageBox.Show("กรุณาเลือกถึงวันที่", "ตรวจสอบถึงวันที่", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            iResult = False
            Return iResult
        End If
        If Not dtp_from.Checked Then
            MessageBox.Show("กรุณาเลือกตั้งแต่วันที่", "ตรวจสอบตั้งแต่วันที่", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            iResult = False
            Return iResult
        End If
        If DateDiff(DateInterval.Day, dtp_from.Value.Date, dtp_Dated.Value.Date) <> 0 Then
            Dim dt_to As DateTime = dtp_Dated.Value
            If DateTime.Compare(dt_to.Date, dtp_from.Value.Date) < 0 Then
                Dim dr As DialogResult
                dr = MessageBox.Show("ถึงวันที่ต้องไม่น้อยกว่าตั้งแต่วันที่", "ตรวจสอบช่วงวันที่", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                iResult = False
                Return iResult
            End If
        End If
        Return iResult
    End Function

    ''' <summary>
    ''' Runs on the worker thread and does no work itself: both branches send LoadAllData to the UI
    ''' thread. Invoke waits for it to finish; BeginInvoke does not.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try
            If Me.InvokeRequired Then
                Me.Invoke(New LoadDataCallback(AddressOf LoadAllData))
                Exit Sub
            End If
            Me.BeginInvoke(New LoadDataCallback(AddressOf LoadAllData))
        Catch ex As Exception
        End Try
    End Sub

    Private Sub tbcDocsCont_SelectedIndexChanged(sender As Object, e As EventArgs) Handles tbcDocsCont.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Saves the live document to a GUID-named .xls file under StartupPath\XBRLTxEx and copies it
    ''' over the chosen file. That folder must already exist, or the save fails and its message is
    ''' shown.
    ''' </summary>
    Private Sub btn_export_Click(sender As Object, e As EventArgs) Handles btn_export.Click
        Dim svs As System.Windows.Forms.SaveFileDialog
        svs = New SaveFileDialog
        WbDoc = DSO.ActiveDocument
        oSheet = WbDoc.ActiveSheet

        svs.Title = "บันทึกแปลงทะเบียนผู้ถือหุ้น"
        svs.Filter = "Workbook (*.xls)|*.xls|All Files (*.*)|*.*"
        svs.FileName = "แปลงทะเบียนผู้ถือหุ้น_" & W23ACBLL.W2Bxe.XBRLCom.CompanyName & ".xls"
        Runtime.InteropServices.Marshal.ReleaseComObject(oSheet)
        Runtime.InteropServices.Marshal.ReleaseComObject(WbDoc)
        WbDoc = Nothing
        oSheet = Nothing
        If svs.ShowDialog = Windows.Forms.DialogResult.OK Then
            Try
                DSO.CreateControl()
                ' The unique name keeps repeated exports from colliding in the shared temporary
                ' folder.
                Dim FirstDellist As String = System.Guid.NewGuid.ToString()

                DSO.Save(System.Windows.Forms.Application.StartupPath & "\XBRLTxEx\" & FirstDellist & ".xls", True, Type.Missing, Type.Missing)

                System.IO.File.Copy(System.Windows.Forms.Application.StartupPath & "\XBRLTxEx\" & FirstDellist & ".xls", svs.FileName, True)
                Try
                    System.IO.File.Delete(System.Windows.Forms.Application.StartupPath & "\XBRLTxEx\" & FirstDellist & ".xls")
                Catch ex As Exception
                End Try
            Catch ex As Exception
                Dim dr As Windows.Forms.DialogResult
                dr = MessageBox.Show(ex.Message)
                Exit Sub
            End Try
        End If
    End Sub


    ''' <summary>
    ''' Scans column C downward from row 12 and stops at the first empty cell, leaving Num_of_Rec on
    ''' the last filled row. For example, data in rows 12 to 14 and an empty C15 give Num_of_Rec =
    ''' 14. If row 12 is already empty, the function returns False without any message.
    ''' </summary>
    Private Function FormatValidation() As Boolean
        '----------------------------------------------
        'Name:	 FormatValidation
        'Purpose: check data format before save
        'Return:	True : pass vaidation
        '				False: fail on validation
        '----------------------------------------------
        Dim iResult As Boolean = False
        Dim i As Integer
        Num_of_Rec = 11

        For i = 12 To oSheet.Rows.Count
            If fncs.ConvertStrEn(Me.oSheet.Range("C" & i).Value).Trim.Length > 0 Then
                Num_of_Rec = Num_of_Rec + 1

                ' At this point i equals Num_of_Rec, so the row numbers shown in these messages, i
                ' - 11 and Num_of_Rec - 11, are the same running number as column A.
                If fncs.ConvertNum(Me.oSheet.Range("C" & i).Value, "en").Trim.Length = 0 Then
                    Dim dr As DialogResult
                    dr = MessageBox.Show("กรุณาตรวจสอบข้อมูลแถวที่ " & (i - 11), W23ACBLL.W2Bxe.XBRLCom.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    oSheet.Range("C" & i).Select()
                    ' Each failed check selects the offending cell and returns False, the
                    ' function's default, so btn_save_Click saves nothing.
                    Exit Function
                End If

                ' An exception inside any of these Try blocks skips only that one check for the
                ' row.
                Try
                    If oSheet.Range("E" & i).Value IsNot Nothing Then
                        If Not fncs.ValidateDate(CStr(fncs.ConvertNum(Me.oSheet.Range("E" & i).Value, "en"))) Then

                            Dim dr As DialogResult
                            dr = MessageBox.Show("วันที่ไม่ถูกต้อง แถวที่ " & (Num_of_Rec - 11), W23ACBLL.W2Bxe.XBRLCom.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
                            oSheet.Range("E" & i).Select()
                            Exit Function
                        End If
                    End If
                Catch ex As Exception

                End Try
                Try
                    If oSheet.Range("G" & i).Value IsNot Nothing Then
                        If Not fncs.ValidateDate(CStr(fncs.ConvertNum(Me.oSheet.Range("G" & i).Value, "en"))) Then
                            Dim dr As DialogResult
                            dr = MessageBox.Show("วันที่ไม่ถูกต้อง แถวที่ " & (Num_of_Rec - 11), W23ACBLL.W2Bxe.XBRLCom.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
                            oSheet.Range("G" & i).Select()
                            Exit Function
                        End If
                    End If
                Catch ex As Exception

                End Try

                Try

                    ' Rejects a row whose column G date is later than its column E date.
                    If fncs.ConvertNum(Me.oSheet.Range("G" & i).Value, "th").Trim.Length > 0 Then
                        Dim dt_start As DateTime
                        Dim dt_end As DateTime
                        dt_end = CDate(oSheet.Range("G" & i).Value)
                        dt_start = CDate(oSheet.Range("E" & i).Value)
                        If DateTime.Compare(dt_start.Date, dt_end.Date) < 0 Then
                            Dim dr As DialogResult
                            dr = MessageBox.Show("วันที่ซื้อหุ้นเดิมมากกว่าวันที่ออกใบหุ้น แถวที่ " & (Num_of_Rec - 11), W23ACBLL.W2Bxe.XBRLCom.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
                            oSheet.Range("G" & i).Select()
                            Exit Function
                        End If
                    End If
                Catch ex As Exception

                End Try
                Try
                    If oSheet.Range("L" & i).Value IsNot Nothing Then
                        If Not fncs.ValidateDate(CStr(fncs.ConvertNum(Me.oSheet.Range("L" & i).Value, "en"))) Then
                            MessageBox.Show("วันที่ไม่ถูกต้อง แถวที่ " & (Num_of_Rec - 11), W23ACBLL.W2Bxe.XBRLCom.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
                            oSheet.Range("L" & i).Select()
                            Exit Function
                        End If
                    End If
                Catch ex As Exception

                End Try

                ' Rejects a row whose column L date is earlier than its column E date.
                If fncs.ConvertNum(Me.oSheet.Range("L" & i).Value, "en").Trim.Length > 0 Then
                    Dim dt_start As DateTime
                    Dim dt_end As DateTime
                    dt_start = CDate(oSheet.Range("E" & i).Value)
                    dt_end = CDate(oSheet.Range("L" & i).Value)
                    If DateTime.Compare(dt_start.Date, dt_end.Date) > 0 Then
                        MessageBox.Show("วันที่จดซ้อนน้อยกว่าวันที่ออกใบหุ้น แถวที่ " & (Num_of_Rec - 11), W23ACBLL.W2Bxe.XBRLCom.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        oSheet.Range("L" & i).Select()
                        Exit Function
                    End If
                End If
                '===============================================================
                '---------------------------------------------------------------
                Try
                    ' Columns N and O must pass fncs.ValidatePamNumeric, because DocNewRegis
                    ' converts them with CDbl.
                    If Not fncs.ValidatePamNumeric(CStr(oSheet.Range("N" & i).Value)) Then
                        Dim dr As DialogResult
                        dr = MessageBox.Show("ข้อมูลจำนวนหุ้นไม่ใช่ตัวเลข แถวที่ " & (Num_of_Rec - 11), W23ACBLL.W2Bxe.XBRLCom.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        oSheet.Range("N" & i).Select()
                        Exit Function
                    End If
                Catch ex As Exception
                End Try
                Try
                    If Not fncs.ValidatePamNumeric(CStr(oSheet.Range("O" & i).Value)) Then
                        Dim dr As DialogResult
                        dr = MessageBox.Show("ข้อมูลจำนวนหุ้นไม่ใช่ตัวเลข แถวที่ " & (Num_of_Rec - 11), W23ACBLL.W2Bxe.XBRLCom.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        oSheet.Range("O" & i).Select()
                        Exit Function
                    End If
                Catch ex As Exception
                End Try
            Else
                If Num_of_Rec <= 11 Then
                    Exit Function
                End If
                Exit For
            End If
        Next

        ' Reached only after every filled row passed, or when the scan ran to the last sheet row.
        iResult = True
        FormatValidation = iResult

    End Function

    ''' <summary>
    ''' Reloads only when DateValidation accepts the picker state.
    ''' </summary>
    Private Sub btn_OK_Click(sender As Object, e As EventArgs) Handles btn_OK.Click
        If DateValidation() Then
            Call LoadAllData()
        End If
    End Sub

    ''' <summary>
    ''' Shows the princhg dialog modally and passes it the two picker controls themselves, along
    ''' with "SE". This form does not reload after the dialog closes.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim mx As princhg
        mx = New princhg

        mx.sendoption("SE", dtp_Dated, dtp_from)
        Dim rtr As DialogResult
        rtr = mx.ShowDialog()
        mx = Nothing

    End Sub
End Class
