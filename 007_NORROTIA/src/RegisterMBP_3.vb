Imports System.ComponentModel
Imports System.Windows.Forms.DataGridView
Imports System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode
Imports System.Windows.Forms.DataGridViewCell

Imports BrasatiaException.BrasatiaException
Imports WebControlCS

''' <summary>
''' Loads, edits and saves the rows of a register through W23ACBLL.MBP_3_BLL, keeping dates as
''' integers via UtilHelper.DateToNumber and UtilHelper.NumberToDate. Loading runs on the UI thread:
''' Load starts BackgroundWorker1, whose DoWork marshals ShowData back through the RunWorker
''' delegate; ShowData calls FillTable to query into _dt_RegisterMBP_2, then CreateTreeData to
''' rebuild the grid, which ends with Addimge. Saving goes btn_save → CheckReference → butSave →
''' Insert, which copies every grid row into the business object before it is persisted and the grid
''' is reloaded. Note texts live in cell Tags, with an indicator cell beside each, and are edited
''' through Frm_Remark in the cell click handler. The fields dt_from, dt_to and dvCount are shared
''' by the load, the Excel view and the context menu handlers.
''' </summary>
Public Class RegisterMBP_3
    ''' <summary>
    ''' Result of the last GetData_MBP_3 call, replaced on each FillTable; CreateTreeData reads only
    ''' its table named "RegisterMBP_3".
    ''' </summary>
    Dim _dt_RegisterMBP_2 As DataSet
    ''' <summary>
    ''' Created fresh by FillTable, butSave and the delete handler, and set to Nothing after use;
    ''' Insert uses it without creating it, so Insert must only run after butSave has assigned a new
    ''' instance.
    ''' </summary>
    Dim _RegisterMBP_2 As W23ACBLL.MBP_3_BLL
    ''' <summary>
    ''' A new frm_wait is created, shown, closed and disposed around each load, save and delete.
    ''' </summary>
    Dim waitForm As frm_wait
    ''' <summary>
    ''' Receives the positive value returned by a successful MBP_3_BLL.Insert.
    ''' </summary>
    Dim intcount As Integer
    ''' <summary>
    ''' Row index of the last grid cell mouse click; it starts at -1 and becomes -1 again when a
    ''' header is clicked, and the context menu handlers act on this row.
    ''' </summary>
    Dim dvCount As Integer = -1
    ''' <summary>
    ''' Fresh error holder passed to Insert and DeleteRec; on a failed save its DatabaseError text
    ''' is shown.
    ''' </summary>
    Dim mySplashBrasatiaException As BrasatiaException.BrasatiaException
    ''' <summary>
    ''' Integer-encoded range bounds from UtilHelper.DateToNumber; FillTable sets both to 0 when no
    ''' range is chosen, and both are passed on to the Excel view.
    ''' </summary>
    Dim dt_from As Integer
    Dim dt_to As Integer
    ''''''''''''''''''''''''''''''''''''''''''''''''SendOption
    Public Sub sendoption(ByVal dt_from As Integer, ByVal dt_to As Integer)
        ClsUtility.SetMdiParent(Me)
        Me.dt_to = dt_to
        Me.dt_from = dt_from
    End Sub
    ''' <summary>
    ''' Application.DoEvents lets the wait form paint before the blocking query; FillTable must come
    ''' before CreateTreeData because the latter reads the dataset the former fills.
    ''' </summary>
    Private Sub ShowData()
        waitForm = New frm_wait
        waitForm.Show()
        Application.DoEvents()
        FillTable()
        CreateTreeData()
        waitForm.Close()
        Application.DoEvents()
        waitForm.Dispose()
        Application.DoEvents()
    End Sub
    ''' <summary>
    ''' Rereads the pickers each time: only when both are checked is the range sent, otherwise both
    ''' bounds become 0. dtp_Dated feeds dt_to and dtp_from feeds dt_from; for example, with
    ''' dtp_Dated unchecked the call becomes GetData_MBP_3(0, 0, user_id).
    ''' </summary>
    Private Sub FillTable()
        _RegisterMBP_2 = New W23ACBLL.MBP_3_BLL
        If Me.dtp_Dated.Checked = True And Me.dtp_from.Checked = True Then
            Me.dt_to = Convert.ToInt32(UtilHelper.DateToNumber(Me.dtp_Dated.Value))
            Me.dt_from = Convert.ToInt32(UtilHelper.DateToNumber(Me.dtp_from.Value))
        Else
            Me.dt_to = 0
            Me.dt_from = 0
        End If
        ' The business call takes dt_to before dt_from, and the object is released right after the
        ' query.
        _dt_RegisterMBP_2 = _RegisterMBP_2.GetData_MBP_3(Me.dt_to, Me.dt_from, ClsMain.user_id)
        _RegisterMBP_2 = Nothing
    End Sub
    ''' <summary>
    ''' RunWorkerAsync returns at once; DoWork marshals ShowData back onto this UI thread, so the
    ''' data load runs only after this handler returns and the picker values set below are already
    ''' in place.
    ''' </summary>
    Private Sub ResultReporting_Load(ByVal sender As System.Object, _
                                     ByVal e As System.EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Normal
        Me.BackgroundWorker1.RunWorkerAsync()
        ' Pickers are seeded only when both bounds passed to sendoption are positive; a zero bound
        ' leaves the designer values.
        If Me.dt_from > 0 And Me.dt_to > 0 Then
            Me.dtp_from.Value = UtilHelper.NumberToDate(Me.dt_to)
            Me.dtp_Dated.Value = UtilHelper.NumberToDate(Me.dt_from)
        End If
    End Sub
    ''' <summary>
    ''' Copies each grid row into Data_MBP_3 and calls AddFrom_MBP_3 once per row; nothing is
    ''' written until butSave calls _RegisterMBP_2.Insert. Blank date cells become 0, which
    ''' CreateTreeData later shows as an empty cell, and cells 5, 8 and 20 are read from Tag rather
    ''' than Value.
    ''' </summary>
    Private Sub Insert()
        Dim i As Integer
        For i = 0 To Me.grd__reg_FormCHG4.RowCount - 1
            If Me.grd__reg_FormCHG4.Rows(i).IsNewRow Then Continue For
            ' Cell 0 holds the id CreateTreeData wrote there, none in a row the user added.
            _RegisterMBP_2.Data_MBP_3.Id = CLng(ClsUtility.CheckNull(Me.grd__reg_FormCHG4.Rows(i).Cells(0).Value, "Integer"))

            ' Text dates are parsed with CDate, so the text must be in a form CDate accepts under
            ' the current culture; the format produced by ClsMain.FormatDate in CreateTreeData has
            ' to round-trip through it.
            If ClsUtility.CheckNull(Me.grd__reg_FormCHG4.Rows(i).Cells(3).Value, "String").Trim.Length > 0 Then
                _RegisterMBP_2.Data_MBP_3.DateResoulation = Convert.ToInt64(UtilHelper.DateToNumber(CDate(ClsUtility.CheckNull(Me.grd__reg_FormCHG4.Rows(i).Cells(3).Value, "String"))))
            Else
                _RegisterMBP_2.Data_MBP_3.DateResoulation = 0
            End If
            If ClsUtility.CheckNull(Me.grd__reg_FormCHG4.Rows(i).Cells(4).Value, "String").Trim.Length > 0 Then
                _RegisterMBP_2.Data_MBP_3.DateInvestment = Convert.ToInt64(UtilHelper.DateToNumber(CDate(ClsUtility.CheckNull(Me.grd__reg_FormCHG4.Rows(i).Cells(4).Value, "String"))))
            Else
                _RegisterMBP_2.Data_MBP_3.DateInvestment = 0
            End If
            _RegisterMBP_2.Data_MBP_3.NamePerson = CStr(ClsUtility.CheckNull(Me.grd__reg_FormCHG4.Rows(i).Cells(5).Value, "String"))
            _RegisterMBP_2.Data_MBP_3.Address = CStr(ClsUtility.CheckNull(Me.grd__reg_FormCHG4.Rows(i).Cells(5).Tag, "String"))
            _RegisterMBP_2.Data_MBP_3.EmailId = CStr(ClsUtility.CheckNull(Me.grd__reg_FormCHG4.Rows(i).Cells(7).Value, "String"))
            _RegisterMBP_2.Data_MBP_3.PurposeInvestment = CStr(ClsUtility.CheckNull(Me.grd__reg_FormCHG4.Rows(i).Cells(8).Tag, "String"))
            _RegisterMBP_2.Data_MBP_3.NameCompany = CStr(ClsUtility.CheckNull(Me.grd__reg_FormCHG4.Rows(i).Cells(9).Value, "String"))
            _RegisterMBP_2.Data_MBP_3.ClassSecurity = CStr(ClsUtility.CheckNull(Me.grd__reg_FormCHG4.Rows(i).Cells(10).Value, "String"))
            _RegisterMBP_2.Data_MBP_3.NumberSecurity = CLng(ClsUtility.CheckNull(Me.grd__reg_FormCHG4.Rows(i).Cells(11).Value, "Integer"))
            _RegisterMBP_2.Data_MBP_3.ClientId = CStr(ClsUtility.CheckNull(Me.grd__reg_FormCHG4.Rows(i).Cells(12).Value, "String"))
            _RegisterMBP_2.Data_MBP_3.Facevalue = CDbl(ClsUtility.CheckNull(Me.grd__reg_FormCHG4.Rows(i).Cells(13).Value, "Double"))
            _RegisterMBP_2.Data_MBP_3.PaidUpvalue = CDbl(ClsUtility.CheckNull(Me.grd__reg_FormCHG4.Rows(i).Cells(14).Value, "Double"))
            _RegisterMBP_2.Data_MBP_3.CostAcusation = CDbl(ClsUtility.CheckNull(Me.grd__reg_FormCHG4.Rows(i).Cells(15).Value, "Double"))

            If ClsUtility.CheckNull(Me.grd__reg_FormCHG4.Rows(i).Cells(16).Value, "String").Trim.Length > 0 Then
                _RegisterMBP_2.Data_MBP_3.DateDisposal = Convert.ToInt64(UtilHelper.DateToNumber(CDate(ClsUtility.CheckNull(Me.grd__reg_FormCHG4.Rows(i).Cells(16).Value, "String"))))
            Else
                _RegisterMBP_2.Data_MBP_3.DateDisposal = 0
            End If

            _RegisterMBP_2.Data_MBP_3.NumDisSecurity = CLng(ClsUtility.CheckNull(Me.grd__reg_FormCHG4.Rows(i).Cells(17).Value, "Integer"))
            _RegisterMBP_2.Data_MBP_3.SaleConsidration = CDbl(ClsUtility.CheckNull(Me.grd__reg_FormCHG4.Rows(i).Cells(18).Value, "Double"))
            _RegisterMBP_2.Data_MBP_3.BalanceSecurity = CDbl(ClsUtility.CheckNull(Me.grd__reg_FormCHG4.Rows(i).Cells(19).Value, "Double"))
            _RegisterMBP_2.Data_MBP_3.Remarks = CStr(ClsUtility.CheckNull(Me.grd__reg_FormCHG4.Rows(i).Cells(20).Tag, "String"))

            ' Adds the filled Data_MBP_3 for this row to the batch that the later Insert call
            ' persists.
            _RegisterMBP_2.AddFrom_MBP_3()

        Next
    End Sub
    ''' <summary>
    ''' Order matters: a new business object is created, Insert fills it row by row, and only then
    ''' is the batch persisted; Me.Refresh lets the wait form paint before the work starts.
    ''' </summary>
    Private Sub butSave()
        waitForm = New frm_wait
        waitForm.Show()
        Me.Refresh()
        mySplashBrasatiaException = BrasatiaException.BrasatiaException.getNewObject
        _RegisterMBP_2 = New W23ACBLL.MBP_3_BLL
        Insert()
        ' A positive return counts as success and triggers a reload; zero or a negative value
        ' takes the failure branch with the database error text.
        Dim index As Integer = _RegisterMBP_2.Insert(ClsMain.user_id, mySplashBrasatiaException)
        If index > 0 Then
            intcount = index
            ' FillTable creates and then releases its own business object, so the field is already
            ' Nothing when the later assignment runs.
            FillTable()
            CreateTreeData()
            waitForm.Close()
            Application.DoEvents()
            MessageBox.Show(ClsMain.ThseveDta_is_compl, ClsMain.TblTxt, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            waitForm.Close()
            Application.DoEvents()
            MessageBox.Show(mySplashBrasatiaException.DatabaseError, ClsMain.TblTxt, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
        _RegisterMBP_2 = Nothing
        waitForm.Dispose()
        Me.Refresh()
    End Sub
    ''' <summary>
    ''' Clears the grid and adds one row per data row. Each stored date greater than 0 is decoded
    ''' and formatted, while 0 or less leaves an empty string. The texts for cells 5, 8 and 20 go
    ''' into Tags. When the dataset or its table is missing, the grid stays empty but Addimge still
    ''' runs.
    ''' </summary>
    Private Sub CreateTreeData()
        Me.grd__reg_FormCHG4.Rows.Clear()
        Dim index As Integer = 0
        Dim myDataRow As DataRow
        Dim Amount_resoulDate As Decimal
        Dim Amount_DateInvestment As Decimal
        Dim Amount_DateDisposal As Decimal
        If Not _dt_RegisterMBP_2 Is Nothing Then
            If Not _dt_RegisterMBP_2.Tables("RegisterMBP_3") Is Nothing Then
                For Each myDataRow In _dt_RegisterMBP_2.Tables("RegisterMBP_3").Rows

                    ' Rows.Add raises RowsAdded, which renumbers cell 1 of every row; the id goes in cell 0.
                    Me.grd__reg_FormCHG4.Rows.Add()
                    Me.grd__reg_FormCHG4.Rows(index).Cells(0).Value = ClsUtility.CheckNull(myDataRow(W23ACS.FldMBP_3_Columns.CodeSector), "Integer")
                    ' For example, a stored DateResoulation of 0 gives an empty cell 3, while a
                    ' positive number is turned back into a date and formatted with
                    ' ClsMain.FormatDate.
                    If ClsUtility.CheckNull(myDataRow(W23ACS.FldMBP_3_Columns.DateResoulation), "Double") > 0 Then
                        Amount_resoulDate = CDec(ClsUtility.CheckNull(myDataRow(W23ACS.FldMBP_3_Columns.DateResoulation), "Double"))
                        Me.grd__reg_FormCHG4.Rows(index).Cells(3).Value = UtilHelper.NumberToDate(Amount_resoulDate).Date.ToString(ClsMain.FormatDate)
                    Else
                        Me.grd__reg_FormCHG4.Rows(index).Cells(3).Value = ""
                    End If
                    If ClsUtility.CheckNull(myDataRow(W23ACS.FldMBP_3_Columns.DateInvestment), "Double") > 0 Then
                        Amount_DateInvestment = CDec(ClsUtility.CheckNull(myDataRow(W23ACS.FldMBP_3_Columns.DateInvestment), "Double"))
                        Me.grd__reg_FormCHG4.Rows(index).Cells(4).Value = UtilHelper.NumberToDate(Amount_DateInvestment).Date.ToString(ClsMain.FormatDate)
                    Else
                        Me.grd__reg_FormCHG4.Rows(index).Cells(4).Value = ""
                    End If
                    ' Values passed to CheckNull are read by name through W23ACS.FldMBP_3_Columns,
                    ' so the table's columns must carry those names.
                    Me.grd__reg_FormCHG4.Rows(index).Cells(5).Value = ClsUtility.CheckNull(myDataRow(W23ACS.FldMBP_3_Columns.NamePerson), "String")
                    Me.grd__reg_FormCHG4.Rows(index).Cells(5).Tag = ClsUtility.CheckNull(myDataRow(W23ACS.FldMBP_3_Columns.Address), "String")
                    Me.grd__reg_FormCHG4.Rows(index).Cells(7).Value = ClsUtility.CheckNull(myDataRow(W23ACS.FldMBP_3_Columns.EmailId), "String")
                    Me.grd__reg_FormCHG4.Rows(index).Cells(8).Tag = ClsUtility.CheckNull(myDataRow(W23ACS.FldMBP_3_Columns.PurposeInvestment), "String")
                    Me.grd__reg_FormCHG4.Rows(index).Cells(9).Value = ClsUtility.CheckNull(myDataRow(W23ACS.FldMBP_3_Columns.NameCompany), "String")
                    Me.grd__reg_FormCHG4.Rows(index).Cells(10).Value = ClsUtility.CheckNull(myDataRow(W23ACS.FldMBP_3_Columns.ClassSecurity), "String")
                    Me.grd__reg_FormCHG4.Rows(index).Cells(11).Value = ClsUtility.CheckNull(myDataRow(W23ACS.FldMBP_3_Columns.NumberSecurity), "Integer")
                    Me.grd__reg_FormCHG4.Rows(index).Cells(12).Value = ClsUtility.CheckNull(myDataRow(W23ACS.FldMBP_3_Columns.ClientId), "String")
                    Me.grd__reg_FormCHG4.Rows(index).Cells(13).Value = ClsUtility.CheckNull(myDataRow(W23ACS.FldMBP_3_Columns.Facevalue), "Double")
                    Me.grd__reg_FormCHG4.Rows(index).Cells(14).Value = ClsUtility.CheckNull(myDataRow(W23ACS.FldMBP_3_Columns.PaidUpvalue), "Double")
                    Me.grd__reg_FormCHG4.Rows(index).Cells(15).Value = ClsUtility.CheckNull(myDataRow(W23ACS.FldMBP_3_Columns.CostAcusation), "Double")
                    If ClsUtility.CheckNull(myDataRow(W23ACS.FldMBP_3_Columns.DateDisposal), "Double") > 0 Then
                        Amount_DateDisposal = CDec(ClsUtility.CheckNull(myDataRow(W23ACS.FldMBP_3_Columns.DateDisposal), "Double"))
                        Me.grd__reg_FormCHG4.Rows(index).Cells(16).Value = UtilHelper.NumberToDate(Amount_DateDisposal).Date.ToString(ClsMain.FormatDate)
                    Else
                        Me.grd__reg_FormCHG4.Rows(index).Cells(16).Value = ""
                    End If
                    Me.grd__reg_FormCHG4.Rows(index).Cells(17).Value = ClsUtility.CheckNull(myDataRow(W23ACS.FldMBP_3_Columns.NumDisSecurity), "Integer")
                    Me.grd__reg_FormCHG4.Rows(index).Cells(18).Value = ClsUtility.CheckNull(myDataRow(W23ACS.FldMBP_3_Columns.SaleConsidration), "Double")
                    Me.grd__reg_FormCHG4.Rows(index).Cells(19).Value = ClsUtility.CheckNull(myDataRow(W23ACS.FldMBP_3_Columns.BalanceSecurity), "Double")
                    Me.grd__reg_FormCHG4.Rows(index).Cells(20).Tag = ClsUtility.CheckNull(myDataRow(W23ACS.FldMBP_3_Columns.Remarks), "String")
                    index = index + 1
                Next
                Me.grd__reg_FormCHG4.Rows(Me.grd__reg_FormCHG4.Rows.Count - 1).Cells(21).Value = Me.grd__reg_FormCHG4.Rows.Count
            End If
        End If
        Addimge()
    End Sub
    ''' <summary>
    ''' Sets the indicator cell for each of the three note pairs, where the note Tag sits in cells
    ''' 5, 8 and 20 and the indicator in cells 6, 8 and 21. A note that is not blank shows
    ''' ClsMain.smallRemid with the trimmed note as tooltip; a blank note shows the placeholder
    ''' (addRemid, delTExt or addNotesText) and clears the tooltip. It must run after the Tags are
    ''' filled.
    ''' </summary>
    Private Sub Addimge()
        Dim myDatagrdRow As DataGridViewRow
        For Each myDatagrdRow In Me.grd__reg_FormCHG4.Rows
            If ClsUtility.CheckNull(myDatagrdRow.Cells(5).Tag, "String").ToString.Trim.Length > 0 Then
                myDatagrdRow.Cells(6).Value = ClsMain.smallRemid
                myDatagrdRow.Cells(6).ToolTipText = ClsUtility.CheckNull(myDatagrdRow.Cells(5).Tag, "String").ToString.Trim
            Else
                myDatagrdRow.Cells(6).ToolTipText = ""
                myDatagrdRow.Cells(6).Value = ClsMain.addRemid
            End If
            If ClsUtility.CheckNull(myDatagrdRow.Cells(8).Tag, "String").ToString.Trim.Length > 0 Then
                myDatagrdRow.Cells(8).Value = ClsMain.smallRemid
                myDatagrdRow.Cells(8).ToolTipText = ClsUtility.CheckNull(myDatagrdRow.Cells(8).Tag, "String").ToString.Trim
            Else
                myDatagrdRow.Cells(8).ToolTipText = ""
                myDatagrdRow.Cells(8).Value = ClsMain.delTExt
            End If
            If ClsUtility.CheckNull(myDatagrdRow.Cells(20).Tag, "String").ToString.Trim.Length > 0 Then
                myDatagrdRow.Cells(21).Value = ClsMain.smallRemid
                myDatagrdRow.Cells(21).ToolTipText = ClsUtility.CheckNull(myDatagrdRow.Cells(20).Tag, "String").ToString.Trim
            Else
                myDatagrdRow.Cells(21).ToolTipText = ""
                myDatagrdRow.Cells(21).Value = ClsMain.addNotesText
            End If
        Next
    End Sub
    ''' <summary>
    ''' Commits the pending edit as soon as the current cell turns dirty, so button and calendar
    ''' cells hold their new value without the user leaving the cell.
    ''' </summary>
    Private Sub grd__reg_FormCHG4_CurrentCellDirtyStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grd__reg_FormCHG4.CurrentCellDirtyStateChanged
        If Me.grd__reg_FormCHG4.IsCurrentCellDirty Then
            Me.grd__reg_FormCHG4.CommitEdit(DataGridViewDataErrorContexts.Commit)
        End If
    End Sub
    ''' <summary>
    ''' Handling this event keeps the grid's default data-error dialog from appearing; Cancel is set
    ''' to False for every data error.
    ''' </summary>
    Private Sub grd__reg_FormCHG4_DataError(ByVal sender As Object, _
                                                           ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) _
                                                           Handles grd__reg_FormCHG4.DataError
        e.Cancel = False
    End Sub
    ''' <summary>
    ''' dvCount is recorded before the bounds check, so a header click stores -1. Clicks on columns
    ''' 6, 8 and 21 open Frm_Remark seeded with the note from the Tag of cell 5, 8 or 20. After the
    ''' dialog, _TextRemark replaces that Tag and the indicator is updated in the same way as in
    ''' Addimge.
    ''' </summary>
    Private Sub DataGridView1_CellMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles grd__reg_FormCHG4.CellMouseClick

        Dim myFrm_Remark As New Frm_Remark
        dvCount = e.RowIndex
        If e.RowIndex >= 0 And e.ColumnIndex >= 0 Then
            Me.grd__reg_FormCHG4.Rows(e.RowIndex).Selected = True
            Me.grd__reg_FormCHG4.Rows(e.RowIndex).Cells(e.ColumnIndex).Selected = True
            If e.RowIndex >= 0 And e.ColumnIndex = 6 Then
                myFrm_Remark.SendOption(CStr(Me.grd__reg_FormCHG4.Rows(e.RowIndex).Cells(5).Tag))
                ' The dialog result is not checked: _TextRemark is taken as the new note however
                ' the dialog closes.
                myFrm_Remark.ShowDialog()
                ' For example, if the user clears the text, _TextRemark is blank, the indicator
                ' reverts to ClsMain.addRemid and the Tag is set to that blank text.
                If ClsUtility.CheckNull(myFrm_Remark._TextRemark, "String").ToString.Trim.Length > 0 Then
                    Me.grd__reg_FormCHG4.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = ClsMain.smallRemid
                    Me.grd__reg_FormCHG4.Rows(e.RowIndex).Cells(6).ToolTipText = ClsUtility.CheckNull(myFrm_Remark._TextRemark, "String").ToString.Trim
                Else
                    Me.grd__reg_FormCHG4.Rows(e.RowIndex).Cells(5).ToolTipText = ""
                    Me.grd__reg_FormCHG4.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = ClsMain.addRemid
                End If
                Me.grd__reg_FormCHG4.Rows(e.RowIndex).Cells(5).Tag = myFrm_Remark._TextRemark
            End If
            If e.RowIndex >= 0 And e.ColumnIndex = 8 Then
                myFrm_Remark.SendOption(CStr(Me.grd__reg_FormCHG4.Rows(e.RowIndex).Cells(8).Tag))
                myFrm_Remark.ShowDialog()
                If ClsUtility.CheckNull(myFrm_Remark._TextRemark, "String").ToString.Trim.Length > 0 Then
                    Me.grd__reg_FormCHG4.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = ClsMain.smallRemid
                    Me.grd__reg_FormCHG4.Rows(e.RowIndex).Cells(8).ToolTipText = ClsUtility.CheckNull(myFrm_Remark._TextRemark, "String").ToString.Trim
                Else
                    Me.grd__reg_FormCHG4.Rows(e.RowIndex).Cells(8).ToolTipText = ""
                    Me.grd__reg_FormCHG4.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = ClsMain.delTExt
                End If
                Me.grd__reg_FormCHG4.Rows(e.RowIndex).Cells(8).Tag = CStr(myFrm_Remark._TextRemark)
            End If
            If e.RowIndex >= 0 And e.ColumnIndex = 21 Then
                myFrm_Remark.SendOption(CStr(Me.grd__reg_FormCHG4.Rows(e.RowIndex).Cells(20).Tag))
                myFrm_Remark.ShowDialog()
                If ClsUtility.CheckNull(myFrm_Remark._TextRemark, "String").ToString.Trim.Length > 0 Then
                    Me.grd__reg_FormCHG4.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = ClsMain.smallRemid
                    Me.grd__reg_FormCHG4.Rows(e.RowIndex).Cells(20).ToolTipText = ClsUtility.CheckNull(myFrm_Remark._TextRemark, "String").ToString.Trim
                Else
                    Me.grd__reg_FormCHG4.Rows(e.RowIndex).Cells(20).ToolTipText = ""
                    Me.grd__reg_FormCHG4.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = ClsMain.addNotesText
                End If
                Me.grd__reg_FormCHG4.Rows(e.RowIndex).Cells(20).Tag = CStr(myFrm_Remark._TextRemark)
            End If
            ' A new Frm_Remark is created on every click and is closed and disposed here only when
            ' the click landed on a data cell.
            myFrm_Remark.Close()
            myFrm_Remark.Dispose()
        End If

    End Sub
    ''' <summary>
    ''' Renumbers cell 1 (the serial number) of every row from 0 whenever any row is added. For
    ''' example, inserting one row at index 1 of three rows leaves cell 1 reading 0, 1, 2, 3.
    ''' </summary>
    Private Sub DataGridView1_RowsAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsAddedEventArgs) Handles grd__reg_FormCHG4.RowsAdded
        Dim i As Integer = 0
        Dim myObjGruoup As DataGridViewRow
        For Each myObjGruoup In Me.grd__reg_FormCHG4.Rows
            myObjGruoup.Cells(1).Value = i
            i = i + 1
        Next
    End Sub
    ''' <summary>
    ''' Runs on a thread-pool thread, but ShowData touches controls, so it is marshaled onto the UI
    ''' thread. Invoke passes exceptions from ShowData back here, and the empty Catch drops them,
    ''' leaving the grid unchanged without any message.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try
            If Me.InvokeRequired Then
                Invoke(New RunWorker(AddressOf ShowData))
            Else
                ' When already on the UI thread, BeginInvoke queues ShowData instead of running it
                ' inline.
                Dim myresult = BeginInvoke(New RunWorker(AddressOf ShowData))
            End If
        Catch ex As Exception
        End Try

    End Sub
    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click

        Me.Close()

    End Sub
    ''' <summary>
    ''' The save runs only when CheckReference finds no row whose first date is later than its
    ''' second.
    ''' </summary>
    Private Sub btn_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_save.Click
        If CheckReference() = True Then
            butSave()
        End If
    End Sub
    ''' <summary>
    ''' A query runs only after CheckDate passes; FillTable then reads the pickers again on its own.
    ''' </summary>
    Private Sub btn_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_OK.Click
        If CheckDate() = True Then
            ShowData()
        End If
    End Sub
    ''' <summary>
    ''' Both bounds are recomputed before any check, so they change even when validation fails.
    ''' dtp_Dated is the start date and dtp_from the end date. Both must be checked, and the range
    ''' is rejected when dtp_from falls on an earlier day than dtp_Dated.
    ''' </summary>
    Private Function CheckDate() As Boolean
        CheckDate = True
        Me.dt_to = Convert.ToInt32(UtilHelper.DateToNumber(Me.dtp_Dated.Value))
        Me.dt_from = Convert.ToInt32(UtilHelper.DateToNumber(Me.dtp_from.Value))
        If Not Me.dtp_Dated.Checked Then
            MessageBox.Show("Please select the start date.", "Start date", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            CheckDate = False
            Exit Function
        End If
        If Not Me.dtp_from.Checked Then
            MessageBox.Show("Please select the end date.", "End date", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            CheckDate = False
            Exit Function
        End If
        ' Compares whole days only: when both pickers fall on the same day, DateDiff returns 0 and
        ' the range passes; when dtp_Dated is day 10 and dtp_from is day 5 of the same month, the
        ' range is rejected.
        If DateDiff(DateInterval.Day, Me.dtp_from.Value.Date, Me.dtp_Dated.Value.Date) <> 0 Then
            If Me.dtp_from.Value.Date < Me.dtp_Dated.Value.Date Then
                MessageBox.Show("The end date cannot be earlier than the start date.", "Date range", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                CheckDate = False
                Exit Function
            End If
        End If
    End Function
    ''' <summary>
    ''' The cast fails for editors that are not text boxes, such as the calendar column's, and that
    ''' exception is swallowed. The handler is removed before it is added because the grid reuses
    ''' its editing control, which avoids stacking duplicate KeyPress handlers.
    ''' </summary>
    Private Sub DataGridDocuDetials_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles grd__reg_FormCHG4.EditingControlShowing
        Try
            Dim validation As System.Windows.Forms.TextBox = CType(e.Control, System.Windows.Forms.TextBox)
            RemoveHandler validation.KeyPress, AddressOf TextBox1_KeyPress
            AddHandler validation.KeyPress, AddressOf TextBox1_KeyPress
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Only for the number columns 11, 13, 14, 15, 17, 18 and 19 it lets through digits, Backspace, '.' and
    ''' ChrW(Keys.Delete); other keys are marked Handled and dropped. For example, typing 'a' in
    ''' column 11 is ignored, while typing it in column 12 is accepted.
    ''' </summary>
    Private Sub TextBox1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If Me.grd__reg_FormCHG4.CurrentCell.ColumnIndex = 14 Or Me.grd__reg_FormCHG4.CurrentCell.ColumnIndex = 15 Or _
           Me.grd__reg_FormCHG4.CurrentCell.ColumnIndex = 18 Or Me.grd__reg_FormCHG4.CurrentCell.ColumnIndex = 11 Or _
           Me.grd__reg_FormCHG4.CurrentCell.ColumnIndex = 13 Or Me.grd__reg_FormCHG4.CurrentCell.ColumnIndex = 17 Or _
           Me.grd__reg_FormCHG4.CurrentCell.ColumnIndex = 19 Then
            If IsNumeric(e.KeyChar.ToString) = True Or e.KeyChar = ChrW(Keys.Back) Or e.KeyChar = "." = True Or e.KeyChar = ChrW(Keys.Delete) = True Then
                e.Handled = False
            Else
                e.Handled = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' Opens the row menu at the click point in grid coordinates; the menu actions then work on the
    ''' row stored in dvCount.
    ''' </summary>
    Private Sub grd__reg_FormCHG4_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grd__reg_FormCHG4.MouseClick
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Me.ContextMenuStrip1.Show(Me.grd__reg_FormCHG4, e.Location)
        End If
    End Sub
    ''' <summary>
    ''' Opens princhg modally with the "MBP-3" key and the two picker controls themselves; the grid
    ''' is not reloaded when that dialog closes.
    ''' </summary>
    Private Sub UpdateToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1.Click
        Dim MyAddRow As New princhg
        MyAddRow.sendoption("MBP-3", Me.dtp_Dated, Me.dtp_from)
        MyAddRow.ShowDialog()
        MyAddRow = Nothing
    End Sub
    ''' <summary>
    ''' After confirmation, reads the record id from cell 0 of the dvCount row, and only an id
    ''' greater than 0 reaches DeleteRec. On success the grid reloads; on failure ClsMain.AkhtaEmsh
    ''' is shown. Any exception inside the Try, including one from dvCount being -1, closes the
    ''' wait window and shows ClsMain.AkhtaEmsh as well.
    ''' </summary>
    Private Sub DeleteToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles DeleteRowToolStripMenuItem.Click
        If MessageBox.Show("Do you want to delete the selected record?", ClsMain.TblTxt, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            Try
                Dim myId As Integer = CInt(ClsUtility.CheckNull(Me.grd__reg_FormCHG4.Rows(dvCount).Cells(0).Value, "Double"))

                If myId > 0 Then
                    waitForm = New frm_wait
                    waitForm.Show()
                    Application.DoEvents()
                    _RegisterMBP_2 = New W23ACBLL.MBP_3_BLL
                    mySplashBrasatiaException = BrasatiaException.BrasatiaException.getNewObject

                    If _RegisterMBP_2.DeleteRec(myId, ClsMain.user_id, mySplashBrasatiaException) = True Then
                        FillTable()
                        CreateTreeData()
                        waitForm.Close()
                        Application.DoEvents()
                        MessageBox.Show(ClsMain.MsganyRecordisdeleted, ClsMain.TblTxt, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Else
                        waitForm.Close()
                        Application.DoEvents()
                        MessageBox.Show(ClsMain.AkhtaEmsh, ClsMain.TblTxt, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                End If
            Catch ex As Exception
                If waitForm IsNot Nothing AndAlso Not waitForm.IsDisposed Then
                    waitForm.Close()
                End If
                MessageBox.Show(ClsMain.AkhtaEmsh, ClsMain.TblTxt, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
            waitForm.Dispose()
            Application.DoEvents()
        End If
    End Sub
    ''' <summary>
    ''' The menu item starts hidden. It inserts one blank row after the dvCount row once the user
    ''' confirms a prompt built from that row's cell 0, and RowsAdded then renumbers cell 0 of every
    ''' row.
    ''' </summary>
    Private Sub InsertToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles InsertRowToolStripMenuItem.Click
        If dvCount >= 0 AndAlso Not Me.grd__reg_FormCHG4.Rows(dvCount).IsNewRow Then
            If MessageBox.Show(ClsMain.Do_Add_lineUp & ClsUtility.NullToString(Me.grd__reg_FormCHG4.Rows(dvCount).Cells(0).Value).Trim & ClsMain.Do_Add_lineDown, ClsMain.TblTxt, MessageBoxButtons.YesNo, MessageBoxIcon.Asterisk) = Windows.Forms.DialogResult.Yes Then
                Me.grd__reg_FormCHG4.Rows.Insert(dvCount + 1, 1)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Keeps a single Excel view in MForm.frmMBP_3Excel: it builds a new one when none exists or
    ''' the last was disposed, passing dt_to and dt_from as they were last set, and only focuses it
    ''' otherwise. This form closes in every case.
    ''' </summary>
    Private Sub btn_ExcelView_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_ExcelView.Click


        If MForm.frmMBP_3Excel Is Nothing Then
            MForm.frmMBP_3Excel = New FrmMBP_3Excel
            MForm.frmMBP_3Excel.MdiParent = MForm.frm_main
            MForm.frmMBP_3Excel.sendoption(dt_to, dt_from)
            MForm.frmMBP_3Excel.Show()
        Else
            If MForm.frmMBP_3Excel.IsDisposed Then
                MForm.frmMBP_3Excel = New FrmMBP_3Excel
                MForm.frmMBP_3Excel.MdiParent = MForm.frm_main
                MForm.frmMBP_3Excel.sendoption(dt_to, dt_from)
                MForm.frmMBP_3Excel.Show()
            Else
                MForm.frmMBP_3Excel.Focus()
            End If
        End If
        Me.Close()
    End Sub
    ''' <summary>
    ''' Checks only rows before the last grid row. Messages are shown, but e.Cancel is never set, so
    ''' the edited value stays and focus may still move.
    ''' </summary>
    Private Sub grd__reg_FormCHG4_CellValidating(ByVal sender As Object, _
                           ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) _
                           Handles grd__reg_FormCHG4.CellValidating

        If e.RowIndex >= 0 And e.ColumnIndex >= 0 And e.RowIndex < Me.grd__reg_FormCHG4.Rows.Count - 1 Then
            ' Date columns 3, 4 and 16 are checked with ClsUtility.CheckDateFomart only when they
            ' are not blank.
            If e.ColumnIndex = 3 Or e.ColumnIndex = 4 Or e.ColumnIndex = 16 Then
                If ClsUtility.CheckNull(Me.grd__reg_FormCHG4.Rows(e.RowIndex).Cells(e.ColumnIndex).Value, "Text").Trim.Length > 0 Then
                    If ClsUtility.CheckDateFomart(CStr(ClsUtility.CheckNull(Me.grd__reg_FormCHG4.Rows(e.RowIndex).Cells(e.ColumnIndex).Value, "String").Trim)) = False Then
                        MessageBox.Show(ClsMain.TyprInvalidColumnFomart, ClsMain.TblTxt, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End If
                End If
            End If
            ' When cells 3 and 4 are not blank, they are parsed as dates and a warning is shown
            ' if 3 is later than 4; otherwise red backgrounds in this group are reset to white.
            If e.ColumnIndex = 3 Or e.ColumnIndex = 4 Then
                If ClsUtility.CheckNull(Me.grd__reg_FormCHG4.Rows(e.RowIndex).Cells(3).Value, "String").Trim.Length > 0 And ClsUtility.CheckNull(Me.grd__reg_FormCHG4.Rows(e.RowIndex).Cells(4).Value, "String").Trim.Length > 0 Then
                    Dim myDate_from As DateTime = CDate(Me.grd__reg_FormCHG4.Rows(e.RowIndex).Cells(3).Value)
                    Dim time_to As DateTime = CDate(Me.grd__reg_FormCHG4.Rows(e.RowIndex).Cells(4).Value)
                    If (myDate_from.Date > time_to.Date) Then
                        MessageBox.Show(CStr(ClsMain.MustDateto & ClsUtility.CheckNull(Me.grd__reg_FormCHG4.Rows(e.RowIndex).Cells(4).Value, "String").Trim), ClsMain.TblTxt, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Else
                        If Me.grd__reg_FormCHG4.Rows(e.RowIndex).Cells(3).Style.BackColor = Color.Red Then
                            Me.grd__reg_FormCHG4.Rows(e.RowIndex).Cells(3).Style.BackColor = Color.White
                        End If
                        If Me.grd__reg_FormCHG4.Rows(e.RowIndex).Cells(4).Style.BackColor = Color.Red Then
                            Me.grd__reg_FormCHG4.Rows(e.RowIndex).Cells(4).Style.BackColor = Color.White
                        End If
                    End If
                End If
            End If
            ' Same pairing for the disposal group: cells 4 and 16 are compared when both are not
            ' blank, and red backgrounds are reset when the order is valid.
            If e.ColumnIndex = 4 Or e.ColumnIndex = 16 Then
                If ClsUtility.CheckNull(Me.grd__reg_FormCHG4.Rows(e.RowIndex).Cells(4).Value, "String").Trim.Length > 0 And ClsUtility.CheckNull(Me.grd__reg_FormCHG4.Rows(e.RowIndex).Cells(16).Value, "String").Trim.Length > 0 Then
                    Dim myDate_from As DateTime = CDate(Me.grd__reg_FormCHG4.Rows(e.RowIndex).Cells(4).Value)
                    Dim time_to As DateTime = CDate(Me.grd__reg_FormCHG4.Rows(e.RowIndex).Cells(16).Value)
                    If (myDate_from.Date > time_to.Date) Then
                        MessageBox.Show(CStr(ClsMain.diposal_DateError & ClsUtility.CheckNull(Me.grd__reg_FormCHG4.Rows(e.RowIndex).Cells(16).Value, "String").Trim), ClsMain.TblTxt, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Else
                        If Me.grd__reg_FormCHG4.Rows(e.RowIndex).Cells(4).Style.BackColor = Color.Red Then
                            Me.grd__reg_FormCHG4.Rows(e.RowIndex).Cells(4).Style.BackColor = Color.White
                        End If
                        If Me.grd__reg_FormCHG4.Rows(e.RowIndex).Cells(16).Style.BackColor = Color.Red Then
                            Me.grd__reg_FormCHG4.Rows(e.RowIndex).Cells(16).Style.BackColor = Color.White
                        End If
                    End If
                End If
            End If
            ' Column 23 must hold a number according to ClsValidation.IsNumber when it is not
            ' blank.
            If e.ColumnIndex = 23 Then
                If ClsUtility.CheckNull(Me.grd__reg_FormCHG4.Rows(e.RowIndex).Cells(23).Value, "Text").Trim.Length > 0 Then
                    If ClsValidation.IsNumber(CStr(ClsUtility.CheckNull(Me.grd__reg_FormCHG4.Rows(e.RowIndex).Cells(23).Value, "String").Trim)) = False Then
                        MessageBox.Show(ClsMain.wrongDatecolum, ClsMain.TblTxt, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Me.grd__reg_FormCHG4.Focus()
                        Exit Sub
                    End If
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Scans every row for two date pairs, cells 3/4 (resolution, investment) and cells 4/16
    ''' (investment, disposal), and skips a pair when either cell is blank. At the first pair whose
    ''' first date is later than its second, both cells turn red and False is returned, which stops
    ''' the save. For example, a row with cell 3 on day 10 and cell 4 on day 5 blocks the save.
    ''' </summary>
    Private Function CheckReference() As Boolean
        Dim first As Date
        Dim last As Date
        CheckReference = True
        For i = 0 To Me.grd__reg_FormCHG4.RowCount - 1
            If ClsUtility.CheckNull(Me.grd__reg_FormCHG4.Rows(i).Cells(3).Value, "String").Trim.Length > 0 And ClsUtility.CheckNull(Me.grd__reg_FormCHG4.Rows(i).Cells(4).Value, "String").Trim.Length > 0 Then
                If ClsUtility.CheckNull(Me.grd__reg_FormCHG4.Rows(i).Cells(3).Value, "String").Trim.Length > 0 Then
                    first = CDate(Me.grd__reg_FormCHG4.Rows(i).Cells(3).Value)
                    last = CDate(Me.grd__reg_FormCHG4.Rows(i).Cells(4).Value)
                    If first > last Then
                        Me.grd__reg_FormCHG4.Rows(i).Cells(3).Style.BackColor = Color.Red
                        Me.grd__reg_FormCHG4.Rows(i).Cells(4).Style.BackColor = Color.Red
                        CheckReference = False
                        Exit Function
                    End If
                End If
            End If
            If ClsUtility.CheckNull(Me.grd__reg_FormCHG4.Rows(i).Cells(4).Value, "String").Trim.Length > 0 And ClsUtility.CheckNull(Me.grd__reg_FormCHG4.Rows(i).Cells(16).Value, "String").Trim.Length > 0 Then
                If ClsUtility.CheckNull(Me.grd__reg_FormCHG4.Rows(i).Cells(4).Value, "String").Trim.Length > 0 Then
                    first = CDate(Me.grd__reg_FormCHG4.Rows(i).Cells(4).Value)
                    last = CDate(Me.grd__reg_FormCHG4.Rows(i).Cells(16).Value)
                    If first > last Then
                        Me.grd__reg_FormCHG4.Rows(i).Cells(4).Style.BackColor = Color.Red
                        Me.grd__reg_FormCHG4.Rows(i).Cells(16).Style.BackColor = Color.Red
                        CheckReference = False
                        Exit Function
                    End If
                End If
            End If
        Next
    End Function
    ''' <summary>
    ''' Signature used to marshal ShowData from the background worker onto the UI thread.
    ''' </summary>
    Private Delegate Sub RunWorker()
End Class
