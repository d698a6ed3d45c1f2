Imports WebControlCS.UtilHelper
Imports BrasatiaException
Imports WebControlCS.DataGridHelper
Imports WebControlCS
Imports Microsoft.Office.Interop
Imports System.Data.OleDb
Imports System.Runtime.InteropServices

''' <summary>
''' Drives a form where one financial year's debenture transfer records are edited in an OWC11
''' spreadsheet next to three general-info answers. Sendoption must run before the form loads,
''' because it sets the row bounds, the year number, the element flag and the year's date range that
''' every later step reads. On Load a background worker marshals Showoption back to the UI thread;
''' Showoption fetches the year's DataSet, restores the radio buttons and AGM date from it, and
''' fills the sheet when both answers are No. Saving validates the sheet, reads its rows into a
''' fresh MGT7 object, adds the three answers, inserts everything with one call and then reloads the
''' form. Deleting collects the Ids from column A of the selected rows, deletes them through the
''' same layer and then removes those rows from the sheet.
''' </summary>
Public Class DebenturesTransfer

    ''' <summary>
    ''' Business-layer object created fresh for each fetch, save or delete. getFromExcel and the
    ''' getMra* writers dereference it without checks, so a live instance must exist before they
    ''' run.
    ''' </summary>
    Dim mgt7BLL As W23ACBLL.MGT7
    ''' <summary>
    ''' Last sheet row that fillExcelWorkbookDataBBL clears, set to 128 in Sendoption; while it is 0
    ''' the clearing loop does not run.
    ''' </summary>
    Dim LastRowNum As Integer
    ''' <summary>
    ''' Upper bound of the rows that validateExcelData scans, starting from row 26: the sheet's last row.
    ''' </summary>
    Dim rowNumberTrnfer As Integer
    ''' <summary>
    ''' Financial-year number taken from Util.UserFyearNum. It keys every fetch, insert and delete,
    ''' and it is stored as FlagN1 and Fyear on saved records.
    ''' </summary>
    Dim rowNumber As Integer
    ''' <summary>
    ''' DataSet for the current year. Its Debenture_Transfer table fills the sheet, and its
    ''' Generalinfo_Multi_Option table restores the radio buttons and the date.
    ''' </summary>
    Dim DataDebTransfer As DataSet
    Dim MGT7_except As BrasatiaException.BrasatiaException
    Dim waitForm As frm_wait
    ''' <summary>
    ''' Upper bound of the rows that getFromExcel reads. It starts at 25, so nothing is read until
    ''' validateExcelData raises it once for each row with a non-blank column D.
    ''' </summary>
    Dim firstRowNum As Integer
    Dim GneralBll As W23ACBLL.GeneralInfo_BLL
    ''' <summary>
    ''' Year bounds in the numeric form made by UtilHelper.DateToNumber. validateExcelData compares
    ''' cell dates against them inclusively.
    ''' </summary>
    Dim startdateFinancialyear As Long
    Dim enddateFinancialyear As Long
    Dim flag As String
    ''' <summary>
    ''' Selects the save path in saveExcelToDB. It starts at 0, and every radio CheckedChanged
    ''' handler sets it to 1.
    ''' </summary>
    Dim detailsbeing As Integer = 0
    ''' <summary>
    ''' Comma-joined Ids of the rows picked for deletion. deletefromDB passes this field, not its
    ''' own parameter, to the business layer.
    ''' </summary>
    Dim tag_Nam As String
    ''' <summary>
    ''' Sheet row numbers picked for deletion, in ascending order, so that DeletefromExcel can walk
    ''' them from last to first.
    ''' </summary>
    Dim debenArray As ArrayList
    Private balloonTip As New ToolTip

    ''' <summary>
    ''' Lets the background worker marshal Showoption onto the UI thread, which owns the ActiveX
    ''' sheet and the controls.
    ''' </summary>
    Private Delegate Sub ShowoptionCallback()

    ''' <summary>
    ''' Must be called before the form is shown. Showoption later reads rowNumber and flag, and the
    ''' save checks depend on the date range loaded here.
    ''' </summary>
    Public Sub Sendoption()
        CallTrafficDirection(Me)
        UnProtect_Workbook()

        LastRowNum = 128
        rowNumberTrnfer = LastRowNum
        firstRowNum = 25
        rowNumber = Util.UserFyearNum
        flag = "W231000"
        ' Loaded last because it needs rowNumber, which is set just above.
        LoadFinancialYear()
    End Sub

    Private Sub LoadFinancialYear()
        GneralBll = New W23ACBLL.GeneralInfo_BLL()
        ' The two Long fields passed here are the bounds that validateExcelData uses; if they stay
        ' at 0, every cell date falls outside the range.
        GneralBll.GetDataFyearDate(startdateFinancialyear, enddateFinancialyear, Util.UserID, rowNumber)
        GneralBll = Nothing
    End Sub

    ''' <summary>
    ''' Runs on the UI thread and is also called again after a successful save to reload. Defaults
    ''' are set first, then overwritten by any stored answers, and only then is sheet visibility
    ''' decided.
    ''' </summary>
    Private Sub Showoption()
        ' All three details buttons share GroupBox2, so checking YES and then NotAP leaves NotAP
        ' checked. Setting YES still fires its CheckedChanged handler, which sets detailsbeing to
        ' 1.
        rb_dettailsbeingYES.Checked = True
        rb_dettailsbeingNO.Checked = False
        rb_dettailsbeingNotAP.Checked = True
        rb_SeparateYES.Checked = False
        rb_SeparateNO.Checked = True
        getData()
        ' Each reader looks up the answer whose DataField_Name equals the label's Tag. When no
        ' stored row matches, the defaults set above stay in place.
        getMraMuliFlagN32(lbl_detailsbeing, rb_dettailsbeingYES, rb_dettailsbeingNO, rb_dettailsbeingNotAP)
        getMraMuliFlagN33(lbl_SepareteSheets, rb_SeparateYES, rb_SeparateNO)
        getMraMuliDate(lbl_priviusAGM, dtp_perAGM)

        ' The sheet is shown and refilled only for the No/No combination; any other combination
        ' hides it together with Label2.
        If rb_dettailsbeingNO.Checked = True Then
            If rb_SeparateNO.Checked = True Then
                Label2.Show()
                AxSpreadsheet1.Show()
                fillExcelWorkbookDataBBL()
            Else
                AxSpreadsheet1.Hide()
                Label2.Hide()

            End If
        Else
            AxSpreadsheet1.Hide()
            Label2.Hide()
        End If

    End Sub

    Private Sub getData()
        mgt7BLL = New W23ACBLL.MGT7
        DataDebTransfer = mgt7BLL.GetDataDebenture(Util.UserID, rowNumber, flag)
        ' The fetched DataSet stays in DataDebTransfer; only the business object is dropped.
        mgt7BLL = Nothing
    End Sub

    ''' <summary>
    ''' Each call passes an element code, a sheet row, a sheet column and empty text to
    ''' SetValueWorkbook. The same codes appear as balloon messages in AxSpreadsheet1_Click.
    ''' </summary>
    Private Sub UnProtect_Workbook()
        SetValueWorkbook("W231000", 2, 3, "")
        SetValueWorkbook("W231280", 12, 7, "")
        SetValueWorkbook("W231281", 12, 11, "")
        SetValueWorkbook("W231288", 13, 7, "")
        SetValueWorkbook("W231283", 15, 7, "")
        SetValueWorkbook("W231278", 17, 7, "")
        SetValueWorkbook("W231279", 17, 9, "")
        SetValueWorkbook("W231277", 17, 11, "")
        SetValueWorkbook("W231286", 21, 7, "")
        SetValueWorkbook("W231284", 21, 9, "")
        SetValueWorkbook("W231287", 21, 11, "")
        SetValueWorkbook("W231285", 23, 7, "")

        ' Column A holds record Ids written by fillExcelWorkbookDataBBL and read back on save and
        ' delete. The next three lines stop users from inserting or deleting columns and from
        ' filtering while the sheet is protected.
        AxSpreadsheet1.ActiveSheet.Columns(1).Locked = False
        AxSpreadsheet1.ActiveSheet.Protection.AllowInsertingColumns = False
        AxSpreadsheet1.ActiveSheet.Protection.AllowDeletingColumns = False
        AxSpreadsheet1.ActiveSheet.Protection.AllowFiltering = False


    End Sub

    Private Sub Debenturetransfer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.WindowState = FormWindowState.Maximized
        ' The worker's only job is to hand Showoption back to the UI thread, so the form can
        ' finish appearing before the data is loaded.
        BackgroundWorker1.RunWorkerAsync()
    End Sub

    ''' <summary>
    ''' Builds one pending transfer record for each row from 26 to rowNumberTrnfer, the rows
    ''' validateExcelData checks, whose column D is non-blank, and adds each to mgt7BLL.
    ''' saveExcelToDB later writes them all with Insert.
    ''' </summary>
    Private Sub getFromExcel()
        For rowNum = 26 To rowNumberTrnfer
            If NullToString(AxSpreadsheet1.ActiveSheet.Range("D" & rowNum).Value).Trim.Length > 0 Then
                ' An empty column A gives Id 0. The business layer receives whatever Id the row
                ' had when the sheet was filled.
                mgt7BLL.DataDebentureTransfer.Id = CLng(CheckNull(AxSpreadsheet1.ActiveSheet.Range("A" & rowNum).Value, "O"))
                ' Regdate is set only when column B has text, so a blank date leaves the property
                ' as it was from the previous row.
                If CheckNull(AxSpreadsheet1.ActiveSheet.Range("B" & rowNum).Value, "S").Trim.Length > 0 Then mgt7BLL.DataDebentureTransfer.Regdate = Convert.ToInt64(UtilHelper.DateToNumber(CDate(SheetDate(CheckNull(AxSpreadsheet1.ActiveSheet.Range("B" & rowNum).Value, "S")))))
                mgt7BLL.DataDebentureTransfer.TransferType = CStr(CheckNull(AxSpreadsheet1.ActiveSheet.Range("D" & rowNum).Value, "S"))
                ' Each of the four column D codes picks a FlagC1 label. Any other value leaves
                ' FlagC1 unchanged from the previous row.
                If CheckNull(AxSpreadsheet1.ActiveSheet.Range("D" & rowNum).Value, "S") = "11002001" Then
                    mgt7BLL.DataDebentureTransfer.FlagC1 = "No_of_SharesOrCommon_unit_transferred"

                ElseIf CheckNull(AxSpreadsheet1.ActiveSheet.Range("D" & rowNum).Value, "S") = "11002002" Then
                    mgt7BLL.DataDebentureTransfer.FlagC1 = "Amount_per_share"

                ElseIf CheckNull(AxSpreadsheet1.ActiveSheet.Range("D" & rowNum).Value, "S") = "11002003" Then
                    mgt7BLL.DataDebentureTransfer.FlagC1 = "Debenture_Ledger_Folio_no_Transferor1"

                ElseIf CheckNull(AxSpreadsheet1.ActiveSheet.Range("D" & rowNum).Value, "S") = "11002004" Then
                    mgt7BLL.DataDebentureTransfer.FlagC1 = "Amount_per_share"

                End If

                mgt7BLL.DataDebentureTransfer.Numofshare = CStr(CheckNull(AxSpreadsheet1.ActiveSheet.Range("J" & rowNum).Value, "S"))
                mgt7BLL.DataDebentureTransfer.Amount = CStr(CheckNull(AxSpreadsheet1.ActiveSheet.Range("E" & rowNum).Value, "S"))
                mgt7BLL.DataDebentureTransfer.LedgerfolioTransferor = CStr(CheckNull(AxSpreadsheet1.ActiveSheet.Range("K" & rowNum).Value, "S"))
                mgt7BLL.DataDebentureTransfer.TranferoeFName = CStr(CheckNull(AxSpreadsheet1.ActiveSheet.Range("L" & rowNum).Value, "S"))
                mgt7BLL.DataDebentureTransfer.TranferoeMName = CStr(CheckNull(AxSpreadsheet1.ActiveSheet.Range("M" & rowNum).Value, "S"))
                mgt7BLL.DataDebentureTransfer.TranferoeLName = CStr(CheckNull(AxSpreadsheet1.ActiveSheet.Range("N" & rowNum).Value, "S"))
                mgt7BLL.DataDebentureTransfer.TransfereeFName = CStr(CheckNull(AxSpreadsheet1.ActiveSheet.Range("O" & rowNum).Value, "S"))
                mgt7BLL.DataDebentureTransfer.TransfereeMName = CStr(CheckNull(AxSpreadsheet1.ActiveSheet.Range("P" & rowNum).Value, "S"))
                mgt7BLL.DataDebentureTransfer.TransfereeLName = CStr(CheckNull(AxSpreadsheet1.ActiveSheet.Range("Q" & rowNum).Value, "S"))
                mgt7BLL.DataDebentureTransfer.LedgerfolioTransferee = CStr(CheckNull(AxSpreadsheet1.ActiveSheet.Range("C" & rowNum).Value, "S"))
                ' Tags the record with the current financial year. saveExcelToDB filters existing
                ' rows on FlagN1 in the same way.
                mgt7BLL.DataDebentureTransfer.FlagN1 = rowNumber

                mgt7BLL.AddDebentureTransfer()

            End If
        Next

    End Sub

    ''' <summary>
    ''' Clears 13 columns in rows 25 to LastRowNum, then writes one stored record a row from row 26,
    ''' where getFromExcel reads them. For example, the first three records land on rows 26, 27 and 28.
    ''' </summary>
    Private Sub fillExcelWorkbookDataBBL()
        Dim count As Integer
        For rowNum002 = 25 To LastRowNum
            AxSpreadsheet1.ActiveSheet.Range("A" & rowNum002).Value = ""
            AxSpreadsheet1.ActiveSheet.Range("B" & rowNum002).Value = ""
            AxSpreadsheet1.ActiveSheet.Range("D" & rowNum002).Value = ""
            AxSpreadsheet1.ActiveSheet.Range("J" & rowNum002).Value = ""
            AxSpreadsheet1.ActiveSheet.Range("E" & rowNum002).Value = ""
            AxSpreadsheet1.ActiveSheet.Range("K" & rowNum002).Value = ""
            AxSpreadsheet1.ActiveSheet.Range("L" & rowNum002).Value = ""
            AxSpreadsheet1.ActiveSheet.Range("M" & rowNum002).Value = ""
            AxSpreadsheet1.ActiveSheet.Range("N" & rowNum002).Value = ""
            AxSpreadsheet1.ActiveSheet.Range("O" & rowNum002).Value = ""
            AxSpreadsheet1.ActiveSheet.Range("P" & rowNum002).Value = ""
            AxSpreadsheet1.ActiveSheet.Range("Q" & rowNum002).Value = ""
            AxSpreadsheet1.ActiveSheet.Range("C" & rowNum002).Value = ""

        Next
        count = 26


        If Not DataDebTransfer Is Nothing Then

            If DataDebTransfer.Tables("tbl_FormMGT7_debenture") IsNot Nothing Then
                For Each row As DataRow In DataDebTransfer.Tables("tbl_FormMGT7_debenture").Rows

                    Try
                        ' A Regdate of 0 or null leaves the date cell blank instead of writing a
                        ' converted zero.
                        If CheckNull(row.Item("Regdate"), "E") > 0 Then

                            Dim num As Decimal = CDec(CheckNull(row.Item("Regdate"), "E"))
                            ' The leading apostrophe makes the cell hold the text dd/MM/yyyy, so
                            ' the sheet does not reinterpret it as its own date value.
                            AxSpreadsheet1.ActiveSheet.Range("B" & count).Value = "'" & (UtilHelper.NumberToDate(num).Date.ToString("dd/MM/yyyy"))
                        Else
                            AxSpreadsheet1.ActiveSheet.Range("B" & count).Value = ""
                        End If

                        AxSpreadsheet1.ActiveSheet.Range("D" & count).Value = CheckNull(row.Item("Transfertype"), "S")
                        AxSpreadsheet1.ActiveSheet.Range("J" & count).Value = CheckNull(row.Item("Numofshare"), "S")
                        AxSpreadsheet1.ActiveSheet.Range("E" & count).Value = CheckNull(row.Item("Amount"), "S")
                        AxSpreadsheet1.ActiveSheet.Range("K" & count).Value = CheckNull(row.Item("LedgerfolioTransferor"), "S")
                        AxSpreadsheet1.ActiveSheet.Range("L" & count).Value = CheckNull(row.Item("TranferoeFName"), "S")
                        AxSpreadsheet1.ActiveSheet.Range("M" & count).Value = CheckNull(row.Item("TranferoeMName"), "S")
                        AxSpreadsheet1.ActiveSheet.Range("N" & count).Value = CheckNull(row.Item("TranferoeLName"), "S")
                        AxSpreadsheet1.ActiveSheet.Range("O" & count).Value = CheckNull(row.Item("TransfereeFName"), "S")
                        AxSpreadsheet1.ActiveSheet.Range("P" & count).Value = CheckNull(row.Item("TransfereeMName"), "S")
                        AxSpreadsheet1.ActiveSheet.Range("Q" & count).Value = CheckNull(row.Item("TransfereeLName"), "S")
                        AxSpreadsheet1.ActiveSheet.Range("C" & count).Value = CheckNull(row.Item("LedgerfolioTransferee"), "S")
                        ' The Id is written to column A last. DeleteFromdatagridview and
                        ' getFromExcel read it back from there.
                        AxSpreadsheet1.ActiveSheet.Range("A" & count).Value = CheckNull(row.Item("Id"), "O")

                    Catch ex As Exception

                    End Try

                    ' This step runs even when a row's writes throw and the error is swallowed, so
                    ' one bad record does not shift the records after it.
                    count = count + 1
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns True only when every scanned row passes. Each failure shows a message, selects the
    ''' offending cell and exits with the default False. The loop covers rows 26 to rowNumberTrnfer,
    ''' the sheet's last row.
    ''' </summary>
    Function validateExcelData() As Boolean
        Dim valid As Boolean = False

        ' Moves the selection away from the data rows before the cell values are read.
        Me.AxSpreadsheet1.ActiveSheet.Range("A2").Select()
        For i = 26 To rowNumberTrnfer


            If NullToString(AxSpreadsheet1.ActiveSheet.Range("D" & i).Value).Trim.Length > 0 Then
                ' This count runs before the row's checks, so it rises even when the row then
                ' fails validation. firstRowNum is never reset, so each check of a filled D26
                ' raises it again.
                firstRowNum = firstRowNum + 1
            End If

            Try
                ' A blank column B skips both date checks. Each check sits in its own Try, so an
                ' exception in one is swallowed and the loop carries on to the next.
                If Not AxSpreadsheet1.ActiveSheet.Range("B" & i).Value Is Nothing Then

                    If IsValidDate(SheetDate(CheckNull(AxSpreadsheet1.ActiveSheet.Range("B" & i).Value, "S"))) Then
                    Else
                        MessageBox.Show("Invalid date At row " & i, Util.UserCaptionInfo, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Me.AxSpreadsheet1.ActiveSheet.Range("B" & i).Select()
                        Exit Function
                    End If
                End If
            Catch

            End Try


            Try
                If Not AxSpreadsheet1.ActiveSheet.Range("B" & i).Value Is Nothing Then

                    ' Both comparisons are inclusive, so a date equal to the start or the end of
                    ' the financial year passes.
                    If startdateFinancialyear <= UtilHelper.DateToNumber(CDate(SheetDate(AxSpreadsheet1.ActiveSheet.Range("B" & i).Value))) And enddateFinancialyear >= UtilHelper.DateToNumber(CDate(SheetDate(AxSpreadsheet1.ActiveSheet.Range("B" & i).Value))) Then
                    Else
                        MessageBox.Show("Date can not less than Start Balance Sheet Date And Greater than End Balance Sheet Date", Util.UserCaptionInfo, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Me.AxSpreadsheet1.ActiveSheet.Range("B" & i).Select()
                        valid = False
                        Exit Function
                    End If

                End If
            Catch

            End Try
            Try
                If Not AxSpreadsheet1.ActiveSheet.Range("J" & i).Value Is Nothing Then
                    ' Columns J and E are both tested with IsValidString and share the same
                    ' message text.
                    If IsValidString(CStr(AxSpreadsheet1.ActiveSheet.Range("J" & i).Value)) Then
                    Else
                        Dim res As DialogResult = MessageBox.Show("Invalid character in Column No. of shares /common unit transferred at row " & i, Util.UserCaptionInfo, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Me.AxSpreadsheet1.ActiveSheet.Range("J" & i).Select()


                        Exit Function
                    End If
                End If
            Catch

            End Try

            Try
                If Not AxSpreadsheet1.ActiveSheet.Range("E" & i).Value Is Nothing Then
                    If IsValidString(CStr(AxSpreadsheet1.ActiveSheet.Range("E" & i).Value)) Then
                    Else
                        Dim res As DialogResult = MessageBox.Show("Invalid character in Column No. of shares /common unit transferred at row " & i, Util.UserCaptionInfo, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Me.AxSpreadsheet1.ActiveSheet.Range("E" & i).Select()
                        Exit Function
                    End If
                End If
            Catch

            End Try
        Next

        valid = True
        Return valid
    End Function

    ''' <summary>
    ''' Builds all pending inserts on one MGT7 object and writes them with a single Insert call. A
    ''' success reloads the form through Showoption; a failure shows the DatabaseError text.
    ''' waitForm must already be shown, because both branches close it.
    ''' </summary>
    Private Sub saveExcelToDB()
        Dim result As Boolean

        Dim rows() As DataRow
        MGT7_except = BrasatiaException.BrasatiaException.getNewObject()

        mgt7BLL = New W23ACBLL.MGT7
        ' Because Showoption's defaults fire the radio handlers, detailsbeing is 1 once the form
        ' has loaded, and the sheet rows are read on that path.
        If detailsbeing = 1 Then
            getFromExcel()

        Else
            If Not DataDebTransfer Is Nothing Then
                If DataDebTransfer.Tables("tbl_FormMGT7_debenture") IsNot Nothing Then
                    If DataDebTransfer.Tables("tbl_FormMGT7_debenture").Rows.Count > 0 Then

                        ' Only rows tagged with the current year count as existing data.
                        rows = DataDebTransfer.Tables("tbl_FormMGT7_debenture").Select("FlagN1=" + rowNumber.ToString())
                        If rows.Length > 0 Then
                            Dim res As DialogResult = MessageBox.Show("Are You Sure You Want to Overwrite the Existing Data", Util.UserCaptionInfo, MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2)
                            If res = Windows.Forms.DialogResult.Yes Then
                                ' After the year's rows are deleted the business object is
                                ' replaced, so nothing queued before the delete goes into the
                                ' Insert below.
                                mgt7BLL.DeleteFrom_Debenture(rowNumber, MGT7_except, Util.UserID)
                                mgt7BLL = Nothing
                                mgt7BLL = New W23ACBLL.MGT7()
                            End If
                        End If

                    End If
                End If
            End If

        End If

        ' The three general-info answers are added after the transfer rows and saved in the same
        ' Insert.
        MainOption()
        result = mgt7BLL.Insert(MGT7_except, Util.UserID)

        If result = True Then
            ' Reloads from the database so the sheet and buttons show what was actually stored,
            ' including new Ids in column A.
            Showoption()
            waitForm.Close()
            System.Windows.Forms.Application.DoEvents()
            Dim res As DialogResult = MessageBox.Show("The data saved succesfully", Util.UserCaptionInfo, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else

            waitForm.Close()
            System.Windows.Forms.Application.DoEvents()
            MessageBox.Show(MGT7_except.DatabaseError, Util.UserCaptionInfo, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Function validdata_BBL() As Boolean
        Dim valid As Boolean = False

        If Not DataDebTransfer Is Nothing Then

            If DataDebTransfer.Tables("tbl_FormMGT7_debenture") IsNot Nothing Then

                If DataDebTransfer.Tables("tbl_FormMGT7_debenture").Rows.Count > 0 Then

                    mgt7BLL = New W23ACBLL.MGT7


                    mgt7BLL.GetDataDebenture(Util.UserID, rowNumber, flag)


                End If
            End If

        End If
        Return valid

    End Function

    ''' <summary>
    ''' Validation runs first. The wait form is painted with DoEvents because the save then runs on
    ''' the UI thread. After saveExcelToDB has closed it, the form is disposed and the reference
    ''' cleared.
    ''' </summary>
    Private Sub btn_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_save.Click
        If validateExcelData() Then
            waitForm = New frm_wait
            waitForm.Show()
            System.Windows.Forms.Application.DoEvents()
            saveExcelToDB()
            Me.Cursor = Cursors.Default
            waitForm.Dispose()
            waitForm = Nothing
            System.Windows.Forms.Application.DoEvents()
        End If
    End Sub

    ''' <summary>
    ''' Control is normally on the worker thread here, so Invoke blocks the worker until Showoption
    ''' finishes on the UI thread. Any exception from the marshalling is swallowed.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try
            If Me.InvokeRequired Then
                Dim res As Object = Me.Invoke(New ShowoptionCallback(AddressOf Showoption))
            Else
                Dim res As IAsyncResult = Me.BeginInvoke(New ShowoptionCallback(AddressOf Showoption))
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click

        Me.Close()
    End Sub

    ''' <summary>
    ''' The form gets this key before its child controls because KeyPreview is set in the designer.
    ''' </summary>
    Private Sub DebenturesTransfer_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If

    End Sub
    ''' <summary>
    ''' Collects the rows from the selection's top row down through its row count. For example,
    ''' top row 31 with two rows selected gives rows 31 and 32, and Ids 12 and 15 in column A
    ''' become "12,15". Rows with no positive Id are still listed, so unsaved rows are removed from
    ''' the sheet only.
    ''' </summary>
    Private Sub DeleteFromdatagridview(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_delMember.Click
        tag_Nam = ""
        debenArray = New ArrayList()

        Dim rowCount As Integer = AxSpreadsheet1.Selection.Row
        Dim calc_array As Integer = AxSpreadsheet1.Selection.Rows.Count
        ' Only rows after 27 can be deleted; a click at row 27 or above is refused with an error
        ' message.
        If rowCount > 27 Then

            Dim result_message As DialogResult = MessageBox.Show("Do You Want to Delete", Util.UserCaptionInfo, MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2)
            If result_message = Windows.Forms.DialogResult.Yes Then


                For i As Integer = rowCount To (calc_array + rowCount - 1)
                    Dim num As Integer = CInt(CheckNull(AxSpreadsheet1.ActiveSheet.Range("A" & (i)).Value, "O"))
                    If num > 0 Then
                        If tag_Nam.Length > 0 Then
                            tag_Nam = tag_Nam & "," & num
                        Else
                            tag_Nam = CStr(num)
                        End If
                    End If
                    debenArray.Add(i)
                Next


                deletefromDB(tag_Nam)

            End If


        Else
            Dim res As DialogResult = MessageBox.Show("Can Not Delete Maximum Row", Util.UserCaptionInfo, MessageBoxButtons.OK, MessageBoxIcon.Error)

        End If

    End Sub
    ''' <summary>
    ''' Count here is the character count of the Id string. When Ids exist, the sheet rows are
    ''' removed only after the database delete reports more than 0 affected rows. When there are no
    ''' Ids, the selected rows are removed from the sheet without a database call.
    ''' </summary>
    Private Sub deletefromDB(ByVal tag_Name As String)

        If tag_Name.Count > 0 Then


            mgt7BLL = New W23ACBLL.MGT7
            waitForm = New frm_wait
            waitForm.Show()
            System.Windows.Forms.Application.DoEvents()

            MGT7_except = BrasatiaException.BrasatiaException.getNewObject()

            ' Passes the field tag_Nam, which DeleteFromdatagridview filled with the same text as
            ' the parameter.
            Dim result As UInteger = mgt7BLL.Delete_DebentureById(tag_Nam, rowNumber, MGT7_except, Util.UserID)

            If result > 0 Then

                DeletefromExcel()


                waitForm.Close()
                System.Windows.Forms.Application.DoEvents()

                MessageBox.Show("the Data Deleted Successfully", Util.UserCaptionInfo, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                ' A zero result closes the wait form and shows no message, so the sheet rows stay
                ' in place.
                waitForm.Close()
            End If

        Else
            If debenArray.Count > 0 Then

                DeletefromExcel()
                MessageBox.Show("the Data Deleted Successfully", Util.UserCaptionInfo, MessageBoxButtons.OK, MessageBoxIcon.Information)

            Else
                Dim res As DialogResult = MessageBox.Show("Data Already Deleted", Util.UserCaptionInfo, MessageBoxButtons.OK, MessageBoxIcon.Error)

            End If

        End If
    End Sub
    ''' <summary>
    ''' Deletes from the highest row to the lowest. Removing row 31 first would shift row 32 up to
    ''' 31, and the second delete would then hit the wrong row.
    ''' </summary>
    Private Sub DeletefromExcel()
        For i As Integer = debenArray.Count To 1 Step -1

            Dim rowdelete As Object = Me.AxSpreadsheet1.ActiveSheet.Rows(debenArray((i) - 1)).Delete()
        Next

    End Sub

    ''' <summary>
    ''' A click on a filled column B cell below row 3 opens the MGTEx dialog modally. A click on one
    ''' of the fixed cells listed below shows its element code as a balloon.
    ''' </summary>
    Private Sub AxSpreadsheet1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AxSpreadsheet1.ClickEvent
        If AxSpreadsheet1.ActiveCell.Row > 3 And AxSpreadsheet1.ActiveCell.Column = 2 Then
            If CheckNull(AxSpreadsheet1.ActiveSheet.Range("B" & AxSpreadsheet1.ActiveCell.Row).Value, "S").Trim.Length > 0 Then
                Dim frm As New MGTEx
                frm.SendOption("W231000")
                frm.ShowDialog()
                frm = Nothing

            End If


        End If
        If AxSpreadsheet1.ActiveCell.Row = 1 And AxSpreadsheet1.ActiveCell.Column = 12 Then
            PopupBalloon("CIN", AxSpreadsheet1, ToolTipIcon.Info, "Guidelines", -150, 20)
        End If

        If AxSpreadsheet1.ActiveCell.Row = 13 And AxSpreadsheet1.ActiveCell.Column = 7 Then
            PopupBalloon("W231280", AxSpreadsheet1, ToolTipIcon.Info, "Guidelines", -150, 20)
        End If

        If AxSpreadsheet1.ActiveCell.Row = 14 And AxSpreadsheet1.ActiveCell.Column = 7 Then
            PopupBalloon("W231281", AxSpreadsheet1, ToolTipIcon.Info, "Guidelines", -150, 20)
        End If

        If AxSpreadsheet1.ActiveCell.Row = 17 And AxSpreadsheet1.ActiveCell.Column = 7 Then
            PopupBalloon("W231288", AxSpreadsheet1, ToolTipIcon.Info, "Guidelines", -150, 20)
        End If

        If AxSpreadsheet1.ActiveCell.Row = 19 And AxSpreadsheet1.ActiveCell.Column = 7 Then
            PopupBalloon("W231283", AxSpreadsheet1, ToolTipIcon.Info, "Guidelines", -150, 20)
        End If

        If AxSpreadsheet1.ActiveCell.Row = 21 And AxSpreadsheet1.ActiveCell.Column = 7 Then
            PopupBalloon("W231278", AxSpreadsheet1, ToolTipIcon.Info, "Guidelines", -150, 20)
        End If

        If AxSpreadsheet1.ActiveCell.Row = 21 And AxSpreadsheet1.ActiveCell.Column = 9 Then
            PopupBalloon("W231279", AxSpreadsheet1, ToolTipIcon.Info, "Guidelines", -150, 20)
        End If

        If AxSpreadsheet1.ActiveCell.Row = 21 And AxSpreadsheet1.ActiveCell.Column = 11 Then
            PopupBalloon("W231277", AxSpreadsheet1, ToolTipIcon.Info, "Guidelines", -150, 20)
        End If

        If AxSpreadsheet1.ActiveCell.Row = 25 And AxSpreadsheet1.ActiveCell.Column = 7 Then
            PopupBalloon("W231286", AxSpreadsheet1, ToolTipIcon.Info, "Guidelines", -150, 20)
        End If

        If AxSpreadsheet1.ActiveCell.Row = 25 And AxSpreadsheet1.ActiveCell.Column = 9 Then
            PopupBalloon("W231284", AxSpreadsheet1, ToolTipIcon.Info, "Guidelines", -150, 20)
        End If

        If AxSpreadsheet1.ActiveCell.Row = 25 And AxSpreadsheet1.ActiveCell.Column = 11 Then
            PopupBalloon("W231287", AxSpreadsheet1, ToolTipIcon.Info, "Guidelines", -150, 20)
        End If

        If AxSpreadsheet1.ActiveCell.Row = 27 And AxSpreadsheet1.ActiveCell.Column = 7 Then
            PopupBalloon("W231285", AxSpreadsheet1, ToolTipIcon.Info, "Guidelines", -150, 20)
        End If

    End Sub
    ''' <summary>
    ''' Adds the three answers to the current mgt7BLL for the next Insert; it is called only from
    ''' saveExcelToDB after that object exists.
    ''' </summary>
    Private Sub MainOption()
        getMraFlagN21(lbl_detailsbeing, rb_dettailsbeingYES, rb_dettailsbeingNO, rb_dettailsbeingNotAP)
        getMraFlagN23(lbl_SepareteSheets, rb_SeparateYES, rb_SeparateNO)
        getMraDate(lbl_priviusAGM, dtp_perAGM)
    End Sub

    Private Sub getMraFlagN21(ByVal lable_option As Label, ByVal rb01 As RadioButton, ByVal rb02 As RadioButton, ByVal rb03 As RadioButton)

        ' The Tag holds the stored Id set by getMraMuliFlagN32. When no stored answer was found
        ' the Tag is Nothing, and CType gives 0.
        Me.mgt7BLL.Data_GeneralInfo.ID = CType(rb01.Tag, Integer)

        ' Yes, No and Not Applicable are stored as 1, 2 and 3, the same codes that
        ' getMraMuliFlagN32 maps back to the buttons.
        If rb01.Checked = True Then
            Me.mgt7BLL.Data_GeneralInfo.Data = "1"
        ElseIf rb02.Checked = True Then
            Me.mgt7BLL.Data_GeneralInfo.Data = "2"
        ElseIf rb03.Checked = True Then
            Me.mgt7BLL.Data_GeneralInfo.Data = "3"

        End If

        Me.mgt7BLL.Data_GeneralInfo.Fyear = Me.rowNumber

        ' The label Tag is the element name matched against DataField_Name when the answer is read
        ' back.
        Me.mgt7BLL.Data_GeneralInfo.Elementname = CType(lable_option.Tag, String)
        Me.mgt7BLL.Data_GeneralInfo.FlagC1 = flag
        Me.mgt7BLL.AddGenralInfoTransfer()
    End Sub
    Private Sub getMraFlagN23(ByVal lable_option As Label, ByVal rb01 As RadioButton, ByVal rb02 As RadioButton)

        Me.mgt7BLL.Data_GeneralInfo.ID = CType(rb01.Tag, Integer)

        ' Yes and No are stored as 4 and 5, which getMraMuliFlagN33 maps back. With neither
        ' checked, 3 is stored, and the reader does not map that value to either button.
        If rb01.Checked = True Then
            Me.mgt7BLL.Data_GeneralInfo.Data = "4"
        ElseIf rb02.Checked = True Then
            Me.mgt7BLL.Data_GeneralInfo.Data = "5"
        Else
            Me.mgt7BLL.Data_GeneralInfo.Data = "3"


        End If

        Me.mgt7BLL.Data_GeneralInfo.Fyear = Me.rowNumber

        Me.mgt7BLL.Data_GeneralInfo.Elementname = CType(lable_option.Tag, String)
        Me.mgt7BLL.Data_GeneralInfo.FlagC1 = flag
        Me.mgt7BLL.AddGenralInfoTransfer()
    End Sub
    Private Sub getMraDate(ByVal lable_option As Label, ByVal dte As DateTimePicker)

        Me.mgt7BLL.Data_GeneralInfo.ID = CType(dte.Tag, Integer)

        ' When the picker is unchecked, Data is not assigned here.
        If dte.Checked = True Then
            Me.mgt7BLL.Data_GeneralInfo.Data = CStr(UtilHelper.DateToNumber(dte.Value))
        End If


        Me.mgt7BLL.Data_GeneralInfo.Fyear = Me.rowNumber

        Me.mgt7BLL.Data_GeneralInfo.Elementname = CType(lable_option.Tag, String)
        Me.mgt7BLL.Data_GeneralInfo.FlagC1 = flag
        Me.mgt7BLL.AddGenralInfoTransfer()
    End Sub

    Private Sub getMraMuliFlagN32(ByVal lable_option As Label, ByVal rb01 As RadioButton, ByVal rb02 As RadioButton, ByVal rb03 As RadioButton)

        If Not DataDebTransfer Is Nothing Then

            If DataDebTransfer.Tables("Generalinfo_Multi_Option") IsNot Nothing Then

                Dim row() As DataRow = DataDebTransfer.Tables("Generalinfo_Multi_Option").Select("DataField_Name='" & lable_option.Tag & "'")

                If row.Length > 0 Then

                    ' Checks the button matching the stored code, then keeps the row Id in
                    ' rb01.Tag so the next save sends the same ID.
                    If CheckNull(row(0).Item("Data"), "O") = 1 Then
                        rb01.Checked = True
                    ElseIf CheckNull(row(0).Item("Data"), "O") = 2 Then
                        rb02.Checked = True
                    ElseIf CheckNull(row(0).Item("Data"), "O") = 3 Then
                        rb03.Checked = True
                    End If

                    rb01.Tag = row(0).Item("Id")
                End If

            End If

        End If

    End Sub
    Private Sub getMraMuliFlagN33(ByVal lable_option As Label, ByVal rb01 As RadioButton, ByVal rb02 As RadioButton)

        If Not DataDebTransfer Is Nothing Then

            If DataDebTransfer.Tables("Generalinfo_Multi_Option") IsNot Nothing Then

                Dim row() As DataRow = DataDebTransfer.Tables("Generalinfo_Multi_Option").Select("DataField_Name='" & lable_option.Tag & "'")

                If row.Length > 0 Then

                    If CheckNull(row(0).Item("Data"), "O") = 4 Then
                        rb01.Checked = True
                    ElseIf CheckNull(row(0).Item("Data"), "O") = 5 Then
                        rb02.Checked = True
                    End If
                    rb01.Tag = row(0).Item("Id")

                End If

            End If

        End If

    End Sub

    Private Sub getMraMuliDate(ByVal lable_option As Label, ByVal dte As DateTimePicker)

        If Not DataDebTransfer Is Nothing Then

            If DataDebTransfer.Tables("Generalinfo_Multi_Option") IsNot Nothing Then

                Dim row() As DataRow = DataDebTransfer.Tables("Generalinfo_Multi_Option").Select("DataField_Name='" & lable_option.Tag & "'")

                If row.Length > 0 Then
                    ' A stored "0" checks the picker without changing its value; any other value
                    ' is converted back from the DateToNumber form.
                    If row(0).Item("Data") = "0" Then

                        dte.Checked = True
                        dte.Tag = row(0).Item("Id")
                    Else
                        dte.Value = UtilHelper.NumberToDate(row(0).Item("Data"))
                        dte.Tag = row(0).Item("Id")
                        dte.Checked = True
                    End If
                End If

            End If

        End If

    End Sub

    ''' <summary>
    ''' Shows a five-second balloon at the mouse position, shifted by the offsets. X adds addXaXIS,
    ''' while Y subtracts addyaXIS, so -150 and 20 place it 150 left of and 20 above the pointer.
    ''' </summary>
    Public Sub PopupBalloon(ByVal _Message As String, ByVal _Control As Control, Optional ByVal _TipIcon As ToolTipIcon = ToolTipIcon.Info, Optional ByVal _TipTitle As String = "Input Validation Error..!!", Optional ByVal addXaXIS As Integer = 0, Optional ByVal addyaXIS As Integer = 0)
        balloonTip.IsBalloon = True
        balloonTip.ToolTipTitle = _TipTitle
        balloonTip.ToolTipIcon = _TipIcon
        balloonTip.UseAnimation = True
        balloonTip.UseFading = True
        balloonTip.Show(_Message, _Control, _Control.PointToClient(MousePosition).X + addXaXIS, _Control.PointToClient(MousePosition).Y - addyaXIS, 5000)
    End Sub

    Private Sub AxSpreadsheet1_KeyDown(ByVal sender As Object, ByVal e As AxMicrosoft.Office.Interop.Owc11.ISpreadsheetEventSink_KeyDownEvent) Handles AxSpreadsheet1.KeyDownEvent
        ' Acts only on row 12 while protection is already off. It blocks the UI thread for half a
        ' second, then sends F6 to the active window.
        If AxSpreadsheet1.ActiveCell.Row = 12 Then
            If Not AxSpreadsheet1.ActiveSheet.Protection.Enabled Then
                AxSpreadsheet1.ActiveSheet.Protection.Enabled = False
                Threading.Thread.Sleep(500)
                SendKeys.Send("{F6}")
            End If

        End If
    End Sub

    Private Sub btn_exportexobj_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_exportexobj.Click
        ' Protection is turned off before Export runs and is not turned back on here.
        If AxSpreadsheet1.ActiveSheet.Protection.Enabled = True Then
            Me.AxSpreadsheet1.ActiveSheet.Protection.Enabled = False
        End If
        AxSpreadsheet1.Export()
    End Sub

    ''' <summary>
    ''' Closes this form, then opens the previous form through TrafficDirection; btn_next_Click does
    ''' the same for the next form.
    ''' </summary>
    Private Sub btn_Previousfrm_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_Previousfrm.Click
        Me.Close()
        Me.Hide()

        TrafficDirection.OpenFormMGT7()
    End Sub

    Private Sub btn_next_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_next.Click
        Me.Close()
        Me.Hide()

        TrafficDirection.Opendirrenuration()
    End Sub


    ''' <summary>
    ''' All three details handlers only re-enable the Separate buttons and set detailsbeing. Sheet
    ''' visibility is re-checked only in yesNoMGT7 and Showoption, not when the details choice
    ''' changes.
    ''' </summary>
    Private Sub sparatetheSheets(ByVal sender As Object, ByVal e As System.EventArgs) Handles rb_dettailsbeingYES.CheckedChanged
        If rb_dettailsbeingYES.Checked Then
            enableNo(True)
            detailsbeing = 1
        End If
    End Sub

    Private Sub selectfromScratche(ByVal sender As Object, ByVal e As System.EventArgs) Handles rb_dettailsbeingNO.CheckedChanged
        If rb_dettailsbeingNO.Checked Then
            enableNo(True)
            detailsbeing = 1
        End If
    End Sub
    Private Sub selectFilleinExcel(ByVal sender As Object, ByVal e As System.EventArgs) Handles rb_dettailsbeingNotAP.CheckedChanged
        If rb_dettailsbeingNotAP.Checked Then
            enableNo(True)
            detailsbeing = 1
        End If
    End Sub
    Private Sub selectNotApplicable(ByVal sender As Object, ByVal e As System.EventArgs) Handles rb_SeparateYES.CheckedChanged
        If rb_SeparateYES.Checked Then
            AxSpreadsheet1.Hide()
            Label2.Hide()

            detailsbeing = 1

        End If
    End Sub

    ''' <summary>
    ''' Fires when rb_SeparateNO is checked and also when it is unchecked. With details set to No
    ''' and Separate set to No, it shows the sheet and refills rows 25 to 128 from DataDebTransfer,
    ''' which replaces any unsaved edits. With details set to anything other than No, it hides the
    ''' sheet.
    ''' </summary>
    Private Sub yesNoMGT7(ByVal sender As Object, ByVal e As System.EventArgs) Handles rb_SeparateNO.CheckedChanged
        If rb_dettailsbeingNO.Checked Then
            If rb_SeparateNO.Checked Then
                Label2.Show()
                AxSpreadsheet1.Show()
                fillExcelWorkbookDataBBL()
            End If
            detailsbeing = 1
        Else
            AxSpreadsheet1.Hide()
            Label2.Hide()

            detailsbeing = 1
        End If
    End Sub

    Private Sub enableNo(ByVal noenable As Boolean)
        If noenable Then
            rb_SeparateNO.Enabled = True
            rb_SeparateYES.Enabled = True
        Else
            rb_SeparateNO.Checked = True
            rb_SeparateNO.Enabled = False
            rb_SeparateYES.Checked = True
            rb_SeparateYES.Enabled = False
        End If
    End Sub

End Class
