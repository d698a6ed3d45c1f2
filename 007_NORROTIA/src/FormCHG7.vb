Imports WebControlCS
Imports WebControlCS.GroupDataGridView
Imports GenericDataGridView
Imports WebControlCS.UtilHelper
Imports W23ACBLL
Imports BrasatiaException
Imports NORROTIA.Util

''' <summary>
''' Edits the register rows for one period in grd__reg_FormCHG4, where every column position maps to
''' one field of CHG_7_BLL.Data_CHG_7. Index 0 is Id, 1 the serial, 3, 4, 12, 13, 16, 17 and 18 are
''' dates, 7 is Amount, and 5, 9, 10, 11, 14, 15 and 20 keep their long text in the cell Tag while
''' the cell Value shows only a label. insert() and Show_GrdRagester both depend on this layout, so
''' a column moved in the designer must be moved in both methods.
''' </summary>
Public Class FormCHG7
    ''' <summary>
    ''' Result of the last GetData call, read by Show_GrdRagester; it stays Nothing until the first
    ''' load, and the grid is then left empty.
    ''' </summary>
    Private rds As DataSet
    ''' <summary>
    ''' Created fresh for each load, save or delete and set back to Nothing afterwards, so insert()
    ''' only works after SaveData has created it.
    ''' </summary>
    Private _CHG_7_BLL As CHG_7_BLL
    ''' <summary>
    ''' Wait window shared by the load, save and delete paths, each of which creates, shows, closes
    ''' and disposes its own instance.
    ''' </summary>
    Private frm As frm_wait
    ''' <summary>
    ''' Receives the value returned by the last successful Insert in SaveData.
    ''' </summary>
    Private irow_id As Integer
    ''' <summary>
    ''' Grid row of the last cell click, or -1 (also the value a header click gives), used by the
    ''' Insert and Delete menu items.
    ''' </summary>
    Private irow_selected As Integer = -1
    ''' <summary>
    ''' Fresh error holder created before each Insert or DeleteRec call; SaveData shows its
    ''' DatabaseError text when the insert reports failure.
    ''' </summary>
    Private _BrasatiaException As BrasatiaException.BrasatiaException
    ''' <summary>
    ''' Period bounds as numbers from UtilHelper.DateToNumber; 0 in both means no period. They are
    ''' set by sendoption, GetData and CheckData_per, and passed on to the spreadsheet form.
    ''' </summary>
    Private dt_to As Integer
    Private dt_from As Integer

    ''' <summary>
    ''' Lets the BackgroundWorker hand GetInsertData to the form's own thread through Invoke or
    ''' BeginInvoke.
    ''' </summary>
    Private Delegate Sub LoadDataDelegate()

    ''' <summary>
    ''' Stores a period chosen elsewhere; Form_Load copies it into the two pickers only when both
    ''' numbers are above zero.
    ''' </summary>
    Public Sub sendoption(ByVal dt_from As Integer, ByVal dt_to As Integer)
        BringFormToFront(Me)
        Me.dt_to = dt_to
        Me.dt_from = dt_from
    End Sub
    ''' <summary>
    ''' Shows the wait window while GetData fetches the rows and Show_GrdRagester rebuilds the grid,
    ''' and runs on the UI thread because it touches controls.
    ''' </summary>
    Private Sub GetInsertData()
        frm = New frm_wait
        frm.Show()
        ' Pumps messages so the wait window can paint before the form thread blocks on the data
        ' call.
        Application.DoEvents()
        Dim loadError As String = Nothing
        Try
            Call GetData()
            Call Show_GrdRagester()
        Catch ex As Exception
            loadError = ex.Message
        End Try
        ' Close, then Dispose, with DoEvents after each so the wait window is removed from the
        ' screen before control returns to the user.
        frm.Close()
        Application.DoEvents()
        frm.Dispose()
        Application.DoEvents()
        If loadError IsNot Nothing Then
            MessageBox.Show(loadError, DataCl.G_title, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    ''' <summary>
    ''' Fetches the register rows into rds for the period in the pickers and the current
    ''' DataCl.User_guid.
    ''' </summary>
    Private Sub GetData()

        _CHG_7_BLL = New CHG_7_BLL

        ' Both pickers must be checked to filter by period; `And` evaluates both sides. If either
        ' is unchecked, both bounds become 0.
        If Me.dtp_Dated.Checked And Me.dtp_from.Checked Then
            dt_to = UtilHelper.DateToNumber(Me.dtp_Dated.Value)
            dt_from = UtilHelper.DateToNumber(Me.dtp_from.Value)
        Else
            dt_to = 0
            dt_from = 0
        End If
        ' The end bound goes first and the start bound second, matching the parameter order
        ' GetData_CHG7 is called with here.
        rds = _CHG_7_BLL.GetData_CHG7(dt_to, dt_from, DataCl.User_guid)
        ' Releasing the BLL here means any later caller of insert() must create a new one first,
        ' as SaveData does.
        _CHG_7_BLL = Nothing
    End Sub

    ''' <summary>
    ''' Copies every grid row into _CHG_7_BLL.Data_CHG_7 and queues it with AddFrom_CHG7; nothing is
    ''' written until SaveData calls Insert afterwards.
    ''' </summary>
    Private Sub insert()
        ' Runs through RowCount - 1 but skips the grid's new-entry row, which CheckData does not
        ' check either.
        For Row As Integer = 0 To Me.grd__reg_FormCHG4.RowCount - 1
            If Me.grd__reg_FormCHG4.Rows(Row).IsNewRow Then Continue For
            ' A blank Id becomes 0; DeleteRowToolStripMenuItem_Click treats a row whose Id is not
            ' above DataCl.DBValuesIntialized as unsaved.
            _CHG_7_BLL.Data_CHG_7.Id = CLng(NVL(Me.grd__reg_FormCHG4.Rows(Row).Cells(0).Value, 0))
            _CHG_7_BLL.Data_CHG_7.S_No = CInt((Me.grd__reg_FormCHG4.Rows(Row).Cells(1).Value))
            _CHG_7_BLL.Data_CHG_7.ChargeId = CStr(NVL(Me.grd__reg_FormCHG4.Rows(Row).Cells(2).Value, [String].Empty))
            ' An empty or blank date cell is stored as 0, the same value Show_GrdRagester turns
            ' back into an empty cell. Non-blank text goes through UtilHelper.DateToNumber, so 0
            ' and a filled date round-trip the same way.
            If NVL(Me.grd__reg_FormCHG4.Rows(Row).Cells(3).Value, [String].Empty).Trim.Length > 0 Then
                _CHG_7_BLL.Data_CHG_7.Date_Creation = UtilHelper.DateToNumber(NVL(Me.grd__reg_FormCHG4.Rows(Row).Cells(3).Value, [String].Empty))
            Else
                _CHG_7_BLL.Data_CHG_7.Date_Creation = 0
            End If


            If NVL(Me.grd__reg_FormCHG4.Rows(Row).Cells(4).Value, [String].Empty).Trim.Length > 0 Then
                _CHG_7_BLL.Data_CHG_7.Date_Ragistrion = UtilHelper.DateToNumber(NVL(Me.grd__reg_FormCHG4.Rows(Row).Cells(4).Value, [String].Empty))
            Else
                _CHG_7_BLL.Data_CHG_7.Date_Ragistrion = 0
            End If

            ' Long-text fields are read from Tag and not from Value, because Value only holds the
            ' short label PrintGrid or the remark dialog placed there.
            _CHG_7_BLL.Data_CHG_7.Short_Dec_pro_Chrg = CStr(NVL(Me.grd__reg_FormCHG4.Rows(Row).Cells(5).Tag, [String].Empty))
            _CHG_7_BLL.Data_CHG_7.Period = CStr(NVL(Me.grd__reg_FormCHG4.Rows(Row).Cells(6).Value, [String].Empty))
            ' CDbl of the Amount text, which TextBox1_keyPress limits to digits, Backspace and two
            ' further characters while typing.
            _CHG_7_BLL.Data_CHG_7.Amount = CDbl(NVL(Me.grd__reg_FormCHG4.Rows(Row).Cells(7).Value, 0))
            _CHG_7_BLL.Data_CHG_7.Name = CStr(NVL(Me.grd__reg_FormCHG4.Rows(Row).Cells(8).Value, [String].Empty))
            _CHG_7_BLL.Data_CHG_7.Address = CStr(NVL(Me.grd__reg_FormCHG4.Rows(Row).Cells(9).Tag, [String].Empty))
            _CHG_7_BLL.Data_CHG_7.Term_Condition = CStr(NVL(Me.grd__reg_FormCHG4.Rows(Row).Cells(10).Tag, [String].Empty))
            _CHG_7_BLL.Data_CHG_7.Deciprition = CStr(NVL(Me.grd__reg_FormCHG4.Rows(Row).Cells(11).Tag, [String].Empty))

            If NVL(Me.grd__reg_FormCHG4.Rows(Row).Cells(12).Value, [String].Empty).Trim.Length > 0 Then
                _CHG_7_BLL.Data_CHG_7.Date_Modification = UtilHelper.DateToNumber(NVL(Me.grd__reg_FormCHG4.Rows(Row).Cells(12).Value, [String].Empty))
            Else
                _CHG_7_BLL.Data_CHG_7.Date_Modification = 0
            End If

            If NVL(Me.grd__reg_FormCHG4.Rows(Row).Cells(13).Value, [String].Empty).Trim.Length > 0 Then
                _CHG_7_BLL.Data_CHG_7.Date_Modification_reg = UtilHelper.DateToNumber(NVL(Me.grd__reg_FormCHG4.Rows(Row).Cells(13).Value, [String].Empty))
            Else
                _CHG_7_BLL.Data_CHG_7.Date_Modification_reg = 0
            End If

            _CHG_7_BLL.Data_CHG_7.Desciprition_Modify = CStr(NVL(Me.grd__reg_FormCHG4.Rows(Row).Cells(14).Tag, [String].Empty))
            _CHG_7_BLL.Data_CHG_7.Particular_Modify = CStr(NVL(Me.grd__reg_FormCHG4.Rows(Row).Cells(15).Tag, [String].Empty))
            If NVL(Me.grd__reg_FormCHG4.Rows(Row).Cells(16).Value, [String].Empty).Trim.Length > 0 Then
                _CHG_7_BLL.Data_CHG_7.Date_Satisfication = UtilHelper.DateToNumber(NVL(Me.grd__reg_FormCHG4.Rows(Row).Cells(16).Value, [String].Empty))
            Else
                _CHG_7_BLL.Data_CHG_7.Date_Satisfication = 0
            End If

            If NVL(Me.grd__reg_FormCHG4.Rows(Row).Cells(17).Value, [String].Empty).Trim.Length > 0 Then
                _CHG_7_BLL.Data_CHG_7.Date_reg_Satisfication = UtilHelper.DateToNumber(NVL(Me.grd__reg_FormCHG4.Rows(Row).Cells(17).Value, [String].Empty))
            Else
                _CHG_7_BLL.Data_CHG_7.Date_reg_Satisfication = 0
            End If

            If NVL(Me.grd__reg_FormCHG4.Rows(Row).Cells(18).Value, [String].Empty).Trim.Length > 0 Then
                _CHG_7_BLL.Data_CHG_7.Delay_Date = UtilHelper.DateToNumber(NVL(Me.grd__reg_FormCHG4.Rows(Row).Cells(18).Value, [String].Empty))
            Else
                _CHG_7_BLL.Data_CHG_7.Delay_Date = 0
            End If

            _CHG_7_BLL.Data_CHG_7.Delay_Fact = CStr(NVL(Me.grd__reg_FormCHG4.Rows(Row).Cells(19).Value, [String].Empty))
            _CHG_7_BLL.Data_CHG_7.Reasion_Delay = CStr(NVL(Me.grd__reg_FormCHG4.Rows(Row).Cells(20).Tag, [String].Empty))

            ' Every field of Data_CHG_7 is reassigned above before this call, so no value carries
            ' over from the previous row.
            _CHG_7_BLL.AddFrom_CHG7()
        Next

    End Sub

    ''' <summary>
    ''' Rebuilds the grid from rds, turning stored date numbers into short-date text and moving long
    ''' texts into Tags, then lets PrintGrid set the labels.
    ''' </summary>
    Private Sub Show_GrdRagester()
        ' Clearing first keeps RowIndex equal to the index Rows.Add returns for each new row.
        Me.grd__reg_FormCHG4.Rows.Clear()
        Dim RowIndex As Integer = 0
        If rds IsNot Nothing Then
            If rds.Tables(DataCl.DataTable) IsNot Nothing Then

                ' An empty filter with a sort on DataCl.column_Nom_DataCl returns every row of the
                ' table in that column's order.
                Dim _rows() As DataRow = rds.Tables(DataCl.DataTable).Select("", DataCl.column_Nom_DataCl)
                For _index As Integer = 0 To _rows.Length - 1
                    Dim _row As DataRow = _rows(_index)
                    ' Rows.Add raises RowsAdded, which renumbers cell 1 of every row, so the S_No
                    ' written below for a row survives only until the next row is added.
                    Dim i As Integer = Me.grd__reg_FormCHG4.Rows.Add
                    Me.grd__reg_FormCHG4.Rows(RowIndex).Cells(0).Value = CStr(NVL(_row.Item(BusinessEntities.Classes.Formularfj.ColumnId), 0))
                    Me.grd__reg_FormCHG4.Rows(RowIndex).Cells(1).Value = CStr(NVL(_row.Item(BusinessEntities.Classes.Formularfj.ColumnS_No), [String].Empty))
                    Me.grd__reg_FormCHG4.Rows(RowIndex).Cells(2).Value = CStr(NVL(_row.Item(BusinessEntities.Classes.Formularfj.ColumnChargeId), [String].Empty))
                    ' A stored date of 0 or less, or a null read as 0, shows as an empty cell. A
                    ' positive number is converted with NumberToDate and formatted with
                    ' Util23AC.formatshortdate.
                    If CInt((NVL(_row.Item(BusinessEntities.Classes.Formularfj.ColumnDate_Creation), 0))) > 0 Then
                        Dim n_reg_dt As Decimal = CInt((NVL(_row.Item(BusinessEntities.Classes.Formularfj.ColumnDate_Creation), 0)))
                        Me.grd__reg_FormCHG4.Rows(RowIndex).Cells(3).Value = WebControlCS.UtilHelper.NumberToDate(n_reg_dt).Date.ToString(Util23AC.formatshortdate)
                    Else
                        Me.grd__reg_FormCHG4.Rows(RowIndex).Cells(3).Value = ""
                    End If
                    If CInt((NVL(_row.Item(BusinessEntities.Classes.Formularfj.Columndate_Ragistrion), 0))) > 0 Then
                        Dim n_reg_dt As Decimal = CInt((NVL(_row.Item(BusinessEntities.Classes.Formularfj.Columndate_Ragistrion), 0)))
                        Me.grd__reg_FormCHG4.Rows(RowIndex).Cells(4).Value = WebControlCS.UtilHelper.NumberToDate(n_reg_dt).Date.ToString(Util23AC.formatshortdate)
                    Else
                        Me.grd__reg_FormCHG4.Rows(RowIndex).Cells(4).Value = ""
                    End If
                    ' Long texts go into Tag only; the visible label for them is set afterwards by
                    ' PrintGrid.
                    Me.grd__reg_FormCHG4.Rows(RowIndex).Cells(5).Tag = CStr(NVL(_row.Item(BusinessEntities.Classes.Formularfj.Columnshort_dec_proCHARGE), [String].Empty))
                    Me.grd__reg_FormCHG4.Rows(RowIndex).Cells(6).Value = CStr(NVL(_row.Item(BusinessEntities.Classes.Formularfj.Columnperiod), [String].Empty))
                    Me.grd__reg_FormCHG4.Rows(RowIndex).Cells(7).Value = CDbl((NVL(_row.Item(BusinessEntities.Classes.Formularfj.ColumnAmont), 0)))
                    Me.grd__reg_FormCHG4.Rows(RowIndex).Cells(8).Value = CStr(NVL(_row.Item(BusinessEntities.Classes.Formularfj.Columnname), [String].Empty))
                    Me.grd__reg_FormCHG4.Rows(RowIndex).Cells(9).Tag = CStr(NVL(_row.Item(BusinessEntities.Classes.Formularfj.Columnaddress), [String].Empty))
                    Me.grd__reg_FormCHG4.Rows(RowIndex).Cells(10).Tag = CStr(NVL(_row.Item(BusinessEntities.Classes.Formularfj.ColumnTerm_Condition), [String].Empty))
                    Me.grd__reg_FormCHG4.Rows(RowIndex).Cells(11).Tag = CStr(NVL(_row.Item(BusinessEntities.Classes.Formularfj.Columndeciprition), [String].Empty))
                    If CInt((NVL(_row.Item(BusinessEntities.Classes.Formularfj.Columndate_modification), 0))) > 0 Then
                        Dim n_reg_dt As Decimal = CInt((NVL(_row.Item(BusinessEntities.Classes.Formularfj.Columndate_modification), 0)))
                        Me.grd__reg_FormCHG4.Rows(RowIndex).Cells(12).Value = WebControlCS.UtilHelper.NumberToDate(n_reg_dt).Date.ToString(Util23AC.formatshortdate)
                    Else
                        Me.grd__reg_FormCHG4.Rows(RowIndex).Cells(12).Value = ""
                    End If
                    If CInt((NVL(_row.Item(BusinessEntities.Classes.Formularfj.Columndate_modification_reg), 0))) > 0 Then
                        Dim n_reg_dt As Decimal = CInt((NVL(_row.Item(BusinessEntities.Classes.Formularfj.Columndate_modification_reg), 0)))
                        Me.grd__reg_FormCHG4.Rows(RowIndex).Cells(13).Value = WebControlCS.UtilHelper.NumberToDate(n_reg_dt).Date.ToString(Util23AC.formatshortdate)
                    Else
                        Me.grd__reg_FormCHG4.Rows(RowIndex).Cells(13).Value = ""
                    End If
                    Me.grd__reg_FormCHG4.Rows(RowIndex).Cells(14).Tag = CStr(NVL(_row.Item(BusinessEntities.Classes.Formularfj.Columnprecision_mainlevee), [String].Empty))
                    Me.grd__reg_FormCHG4.Rows(RowIndex).Cells(15).Tag = CStr(NVL(_row.Item(BusinessEntities.Classes.Formularfj.Column_restiction_mainlevee), [String].Empty))
                    If CInt((NVL(_row.Item(BusinessEntities.Classes.Formularfj.Columndate_satisfication), 0))) > 0 Then
                        Dim n_reg_dt As Decimal = CInt((NVL(_row.Item(BusinessEntities.Classes.Formularfj.Columndate_satisfication), 0)))
                        Me.grd__reg_FormCHG4.Rows(RowIndex).Cells(16).Value = WebControlCS.UtilHelper.NumberToDate(n_reg_dt).Date.ToString(Util23AC.formatshortdate)
                    Else
                        Me.grd__reg_FormCHG4.Rows(RowIndex).Cells(16).Value = ""
                    End If
                    If CInt((NVL(_row.Item(BusinessEntities.Classes.Formularfj.Columndate_satisfication_reg), 0))) > 0 Then
                        Dim n_reg_dt As Decimal = CInt((NVL(_row.Item(BusinessEntities.Classes.Formularfj.Columndate_satisfication_reg), 0)))
                        Me.grd__reg_FormCHG4.Rows(RowIndex).Cells(17).Value = WebControlCS.UtilHelper.NumberToDate(n_reg_dt).Date.ToString(Util23AC.formatshortdate)
                    Else
                        Me.grd__reg_FormCHG4.Rows(RowIndex).Cells(17).Value = ""
                    End If
                    If CInt((NVL(_row.Item(BusinessEntities.Classes.Formularfj.Columndelay_date), 0))) > 0 Then
                        Dim n_reg_dt As Decimal = CInt((NVL(_row.Item(BusinessEntities.Classes.Formularfj.Columndelay_date), 0)))
                        Me.grd__reg_FormCHG4.Rows(RowIndex).Cells(18).Value = WebControlCS.UtilHelper.NumberToDate(n_reg_dt).Date.ToString(Util23AC.formatshortdate)
                    Else
                        Me.grd__reg_FormCHG4.Rows(RowIndex).Cells(18).Value = ""
                    End If
                    Me.grd__reg_FormCHG4.Rows(RowIndex).Cells(19).Value = CStr(NVL(_row.Item(BusinessEntities.Classes.Formularfj.Columndelay_Fact), [String].Empty))
                    Me.grd__reg_FormCHG4.Rows(RowIndex).Cells(20).Tag = CStr(NVL(_row.Item(BusinessEntities.Classes.Formularfj.Columnreasion_delay), [String].Empty))
                    RowIndex = RowIndex + 1

                Next

                ' Gives the grid's final row a serial equal to Rows.Count, one past the last data
                ' row when the grid keeps a trailing new-entry row.
                Me.grd__reg_FormCHG4.Rows(Me.grd__reg_FormCHG4.Rows.Count - 1).Cells(1).Value = Me.grd__reg_FormCHG4.Rows.Count
            End If
        End If
        ' PrintGrid has to run after the Tags are filled, since it derives every label and tooltip
        ' from them.
        Call PrintGrid()
    End Sub
    ''' <summary>
    ''' Sets a label and tooltip for every long-text cell from its Tag, without changing the Tag
    ''' itself.
    ''' </summary>
    Private Sub PrintGrid()
        Dim _row As DataGridViewRow
        For Each _row In Me.grd__reg_FormCHG4.Rows
            ' If the trimmed text is longer than Util23AC.DataLines_count, the cell shows the long
            ' label and the whole text as a tooltip; otherwise it shows the short label and no
            ' tooltip. For example, with a limit of 20, a 35-character remark gets the long label
            ' and a 12-character one the short label.
            If NVL(_row.Cells(5).Tag, [String].Empty).ToString.Trim.Length > Util23AC.DataLines_count Then
                _row.Cells(5).Value = My.Language.AlphaLine_ii
                _row.Cells(5).ToolTipText = NVL(_row.Cells(5).Tag, [String].Empty).ToString.Trim
            Else
                _row.Cells(5).ToolTipText = ""
                _row.Cells(5).Value = My.Language.ShortText
            End If
            If NVL(_row.Cells(9).Tag, [String].Empty).ToString.Trim.Length > Util23AC.DataLines_count Then
                _row.Cells(9).Value = My.Language.AlphaPage_ii
                _row.Cells(9).ToolTipText = NVL(_row.Cells(9).Tag, [String].Empty).ToString.Trim
            Else
                _row.Cells(9).ToolTipText = ""
                _row.Cells(9).Value = My.Language.LongText
            End If
            If NVL(_row.Cells(10).Tag, [String].Empty).ToString.Trim.Length > Util23AC.DataLines_count Then
                _row.Cells(10).Value = My.Language.AlphaLine_iii
                _row.Cells(10).ToolTipText = NVL(_row.Cells(10).Tag, [String].Empty).ToString.Trim
            Else
                _row.Cells(10).ToolTipText = ""
                _row.Cells(10).Value = My.Language.TextShort_ii
            End If
            If NVL(_row.Cells(11).Tag, [String].Empty).ToString.Trim.Length > Util23AC.DataLines_count Then
                _row.Cells(11).Value = My.Language.AlphaLine_ii
                _row.Cells(11).ToolTipText = NVL(_row.Cells(11).Tag, [String].Empty).ToString.Trim
            Else
                _row.Cells(11).ToolTipText = ""
                _row.Cells(11).Value = My.Language.ShortText
            End If

            If NVL(_row.Cells(14).Tag, [String].Empty).ToString.Trim.Length > Util23AC.DataLines_count Then
                _row.Cells(14).Value = My.Language.AlphaLine_ii
                _row.Cells(14).ToolTipText = NVL(_row.Cells(14).Tag, [String].Empty).ToString.Trim
            Else
                _row.Cells(14).ToolTipText = ""
                _row.Cells(14).Value = My.Language.ShortText
            End If

            If NVL(_row.Cells(15).Tag, [String].Empty).ToString.Trim.Length > Util23AC.DataLines_count Then
                _row.Cells(15).Value = My.Language.AlphaPage_iii
                _row.Cells(15).ToolTipText = NVL(_row.Cells(15).Tag, [String].Empty).ToString.Trim
            Else
                _row.Cells(15).ToolTipText = ""
                _row.Cells(15).Value = My.Language.TextLong_ii
            End If

            If NVL(_row.Cells(20).Tag, [String].Empty).ToString.Trim.Length > Util23AC.DataLines_count Then
                _row.Cells(20).Value = My.Language.AlphaLine_iv
                _row.Cells(20).ToolTipText = NVL(_row.Cells(20).Tag, [String].Empty).ToString.Trim
            Else
                _row.Cells(20).ToolTipText = ""
                _row.Cells(20).Value = My.Language.TextShort_iii
            End If
        Next
    End Sub

    ''' <summary>
    ''' Closes the form without saving; unsaved grid edits are dropped.
    ''' </summary>
    Private Sub Close_Page(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The designer sets KeyPreview, so Escape reaches this handler even while a grid cell has
    ''' focus.
    ''' </summary>
    Private Sub KeyClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub
    ''' <summary>
    ''' Saves only when CheckData finds no empty amount and no date pair out of order; otherwise the
    ''' offending cells stay red and nothing is sent.
    ''' </summary>
    Private Sub Save(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_save.Click
        If CheckData() = True Then
            Call SaveData()
        End If
    End Sub


    ''' <summary>
    ''' Sends all grid rows to the data layer in one Insert call, then reloads the period on success
    ''' or shows the database error on failure.
    ''' </summary>
    Private Sub SaveData()
        frm = New frm_wait
        frm.Show()
        Me.Refresh()
        ' A new error object is used for each save, so DatabaseError holds only this attempt's
        ' message.
        _BrasatiaException = BrasatiaException.BrasatiaException.getNewObject()
        _CHG_7_BLL = New CHG_7_BLL
        ' insert() needs the BLL created on the line before; calling it without one fails at the
        ' first row.
        Call insert()
        Dim value As Integer = _CHG_7_BLL.Insert(DataCl.User_guid, _BrasatiaException)
        ' A return above DataCl.DBValuesIntialized counts as success. GetData and Show_GrdRagester
        ' then replace the grid with what is now stored, which also brings in the Ids of rows
        ' saved for the first time.
        If value > DataCl.DBValuesIntialized Then
            Me.irow_id = value
            Call GetData()
            Call Show_GrdRagester()
            ' The wait window is closed before each message box so the message is not hidden
            ' behind it.
            frm.Close()
            Application.DoEvents()
            Dim result As DialogResult
            result = MessageBox.Show(Util23AC.m_guid, DataCl.G_title, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            frm.Close()
            Application.DoEvents()
            Dim re As DialogResult
            re = System.Windows.Forms.MessageBox.Show(_BrasatiaException.DatabaseError, DataCl.G_title, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
        End If
        ' Set back to Nothing on both paths, since GetData has already replaced and released the
        ' BLL on the success path.
        _CHG_7_BLL = Nothing
        frm.Dispose()
        Me.Refresh()
    End Sub
    ''' <summary>
    ''' Maximises the form and starts the background load; the load itself runs on the UI thread
    ''' through On_Load.
    ''' </summary>
    Private Sub Form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        MyBase.WindowState = FormWindowState.Maximized
        ' RunWorkerAsync returns at once, so the rest of Form_Load runs without waiting for the
        ' rows to arrive.
        BackgroundWorker1.RunWorkerAsync()

        ' Each picker gets a value only when both stored bounds are positive; as written, dtp_from
        ' takes dt_to and dtp_Dated takes dt_from.
        If dt_from > 0 And dt_to > 0 Then
            dtp_from.Value = UtilHelper.NumberToDate(dt_to)
            dtp_Dated.Value = UtilHelper.NumberToDate(dt_from)
        End If
    End Sub

    ''' <summary>
    ''' Runs on the worker thread but does no data work itself; it only moves GetInsertData onto the
    ''' form's thread.
    ''' </summary>
    Private Sub On_Load(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try
            ' On the worker thread InvokeRequired is true, so Invoke runs GetInsertData on the UI
            ' thread and holds the worker until it finishes. GetInsertData reports a failed load
            ' itself; anything else is caught below and discarded without a message.
            If Me.InvokeRequired Then
                Me.Invoke(New LoadDataDelegate(AddressOf GetInsertData))
            Else
                BeginInvoke(New LoadDataDelegate(AddressOf GetInsertData))
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub grd__reg_FormCHG4_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grd__reg_FormCHG4.CellEndEdit

    End Sub
    Private Sub grd__reg_FormCHG4_CellContentClick_1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grd__reg_FormCHG4.CellEnter

    End Sub
    ''' <summary>
    ''' Commits a cell as soon as it becomes dirty, so Value already holds the typed text when
    ''' CellValidating, CheckData and insert() read it. Without this, those methods would see the
    ''' value from before the edit.
    ''' </summary>
    Private Sub grd__reg_FormCHG4_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grd__reg_FormCHG4.CurrentCellDirtyStateChanged
        If Me.grd__reg_FormCHG4.IsCurrentCellDirty Then
            Me.grd__reg_FormCHG4.CommitEdit(DataGridViewDataErrorContexts.Commit)
        End If
    End Sub

    ''' <summary>
    ''' Having any DataError handler keeps the grid from showing its default error dialog for bad
    ''' cell values.
    ''' </summary>
    Private Sub grdnonexec_Err(ByVal sender As Object, ByVal e As DataGridViewDataErrorEventArgs) Handles grd__reg_FormCHG4.DataError
        e.Cancel = False
    End Sub

    ''' <summary>
    ''' Clicking one of the long-text columns opens the remark dialog on that cell's Tag, then
    ''' writes the edited text back and refreshes the label and tooltip by the same length rule as
    ''' PrintGrid.
    ''' </summary>
    Private Sub grd__reg_FormCHG4_MouseClick(ByVal sender As Object, ByVal e As DataGridViewCellMouseEventArgs) Handles grd__reg_FormCHG4.CellMouseClick
        ' This local frm hides the wait-window field of the same name for the length of this
        ' handler. A new remark form is created on every cell click, even on columns that do not
        ' open it.
        Dim frm As New Frm_Remark
        ' Recorded before the range check, so a click on a header row sets irow_selected to -1.
        irow_selected = e.RowIndex
        ' A header click gives -1 for the row or the column, which skips both the selection and
        ' every remark dialog.
        If e.RowIndex < 0 = False And e.ColumnIndex < 0 = False Then
            Me.grd__reg_FormCHG4.Rows(e.RowIndex).Selected = True
            Me.grd__reg_FormCHG4.Rows(e.RowIndex).Cells(e.ColumnIndex).Selected = True
            ' Each remark column has its own block because each uses its own pair of labels; only
            ' one block can match a given column.
            If e.RowIndex < 0 = False And e.ColumnIndex = 5 Then
                frm.SendOption(CStr(Me.grd__reg_FormCHG4.Rows(e.RowIndex).Cells(5).Tag))
                frm.ShowDialog()
                ' The dialog's result is not checked, so _TextRemark is written back into the Tag
                ' however the dialog was closed.
                If NVL(frm._TextRemark, [String].Empty).ToString.Trim.Length > Util23AC.DataLines_count Then
                    Me.grd__reg_FormCHG4.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = My.Language.AlphaLine_ii
                    Me.grd__reg_FormCHG4.Rows(e.RowIndex).Cells(5).ToolTipText = NVL(frm._TextRemark, [String].Empty).ToString.Trim
                Else
                    Me.grd__reg_FormCHG4.Rows(e.RowIndex).Cells(5).ToolTipText = ""
                    Me.grd__reg_FormCHG4.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = My.Language.ShortText
                End If
                ' Tag is the value insert() saves, so the text must be stored here and not only in
                ' the tooltip.
                Me.grd__reg_FormCHG4.Rows(e.RowIndex).Cells(5).Tag = frm._TextRemark
            End If
            If e.RowIndex < 0 = False And e.ColumnIndex = 9 Then
                frm.SendOption(CStr(Me.grd__reg_FormCHG4.Rows(e.RowIndex).Cells(9).Tag))
                Dim p As DialogResult
                p = frm.ShowDialog()
                If NVL(frm._TextRemark, [String].Empty).ToString.Trim.Length > Util23AC.DataLines_count Then
                    Me.grd__reg_FormCHG4.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = My.Language.AlphaPage_ii
                    Me.grd__reg_FormCHG4.Rows(e.RowIndex).Cells(9).ToolTipText = NVL(frm._TextRemark, [String].Empty).ToString.Trim
                Else
                    Me.grd__reg_FormCHG4.Rows(e.RowIndex).Cells(9).ToolTipText = ""
                    Me.grd__reg_FormCHG4.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = My.Language.LongText
                End If

                Me.grd__reg_FormCHG4.Rows(e.RowIndex).Cells(9).Tag = frm._TextRemark
            End If

            If e.RowIndex < 0 = False And e.ColumnIndex = 10 Then
                frm.SendOption(CStr(Me.grd__reg_FormCHG4.Rows(e.RowIndex).Cells(10).Tag))
                frm.ShowDialog()
                If NVL(frm._TextRemark, [String].Empty).ToString.Trim.Length > Util23AC.DataLines_count Then
                    Me.grd__reg_FormCHG4.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = My.Language.AlphaLine_iii
                    Me.grd__reg_FormCHG4.Rows(e.RowIndex).Cells(10).ToolTipText = NVL(frm._TextRemark, [String].Empty).ToString.Trim
                Else
                    Me.grd__reg_FormCHG4.Rows(e.RowIndex).Cells(10).ToolTipText = ""
                    Me.grd__reg_FormCHG4.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = My.Language.TextShort_ii
                End If

                Me.grd__reg_FormCHG4.Rows(e.RowIndex).Cells(10).Tag = frm._TextRemark
            End If

            If e.RowIndex < 0 = False And e.ColumnIndex = 11 Then
                frm.SendOption(CStr(Me.grd__reg_FormCHG4.Rows(e.RowIndex).Cells(11).Tag))
                frm.ShowDialog()
                If NVL(frm._TextRemark, [String].Empty).ToString.Trim.Length > Util23AC.DataLines_count Then
                    Me.grd__reg_FormCHG4.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = My.Language.AlphaLine_ii
                    Me.grd__reg_FormCHG4.Rows(e.RowIndex).Cells(11).ToolTipText = NVL(frm._TextRemark, [String].Empty).ToString.Trim
                Else
                    Me.grd__reg_FormCHG4.Rows(e.RowIndex).Cells(11).ToolTipText = ""
                    Me.grd__reg_FormCHG4.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = My.Language.ShortText
                End If

                Me.grd__reg_FormCHG4.Rows(e.RowIndex).Cells(11).Tag = frm._TextRemark
            End If

            ' For columns 14 and 15 this handler uses different label pairs from PrintGrid, so
            ' their labels may change after the next reload even when the text is the same.
            If e.RowIndex < 0 = False And e.ColumnIndex = 14 Then
                frm.SendOption(CStr(Me.grd__reg_FormCHG4.Rows(e.RowIndex).Cells(14).Tag))
                Dim p As DialogResult
                p = frm.ShowDialog()
                If NVL(frm._TextRemark, [String].Empty).ToString.Trim.Length > Util23AC.DataLines_count Then
                    Me.grd__reg_FormCHG4.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = My.Language.AlphaPage_iii
                    Me.grd__reg_FormCHG4.Rows(e.RowIndex).Cells(14).ToolTipText = NVL(frm._TextRemark, [String].Empty).ToString.Trim
                Else
                    Me.grd__reg_FormCHG4.Rows(e.RowIndex).Cells(14).ToolTipText = ""
                    Me.grd__reg_FormCHG4.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = My.Language.TextLong_ii
                End If

                Me.grd__reg_FormCHG4.Rows(e.RowIndex).Cells(14).Tag = frm._TextRemark

            End If
            If e.RowIndex < 0 = False And e.ColumnIndex = 15 Then
                frm.SendOption(CStr(Me.grd__reg_FormCHG4.Rows(e.RowIndex).Cells(15).Tag))
                Dim p As DialogResult
                p = frm.ShowDialog()
                If NVL(frm._TextRemark, [String].Empty).ToString.Trim.Length > Util23AC.DataLines_count Then
                    Me.grd__reg_FormCHG4.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = My.Language.AlphaLine_iii
                    Me.grd__reg_FormCHG4.Rows(e.RowIndex).Cells(15).ToolTipText = NVL(frm._TextRemark, [String].Empty).ToString.Trim
                Else
                    Me.grd__reg_FormCHG4.Rows(e.RowIndex).Cells(15).ToolTipText = ""
                    Me.grd__reg_FormCHG4.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = My.Language.TextShort_ii
                End If

                Me.grd__reg_FormCHG4.Rows(e.RowIndex).Cells(15).Tag = frm._TextRemark

            End If
            If e.RowIndex < 0 = False And e.ColumnIndex = 20 Then
                frm.SendOption(CStr(Me.grd__reg_FormCHG4.Rows(e.RowIndex).Cells(20).Tag))
                Dim p As DialogResult
                p = frm.ShowDialog()
                If NVL(frm._TextRemark, [String].Empty).ToString.Trim.Length > Util23AC.DataLines_count Then
                    Me.grd__reg_FormCHG4.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = My.Language.AlphaLine_iv
                    Me.grd__reg_FormCHG4.Rows(e.RowIndex).Cells(20).ToolTipText = NVL(frm._TextRemark, [String].Empty).ToString.Trim
                Else
                    Me.grd__reg_FormCHG4.Rows(e.RowIndex).Cells(20).ToolTipText = ""
                    Me.grd__reg_FormCHG4.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = My.Language.TextShort_iii
                End If

                Me.grd__reg_FormCHG4.Rows(e.RowIndex).Cells(20).Tag = frm._TextRemark

            End If

            ' Closed and disposed whether or not a remark dialog was shown.
            frm.Close()
            frm.Dispose()
        Else
            frm.Dispose()
        End If

    End Sub


    ''' <summary>
    ''' Rewrites cell 1 of every row as 1, 2, 3… each time rows are added, including the rows
    ''' Show_GrdRagester adds and the blank row the Insert menu item adds.
    ''' </summary>
    Private Sub grd__reg_FormCHG4_RowsAdded(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewRowsAddedEventArgs) Handles grd__reg_FormCHG4.RowsAdded
        Dim i As Integer = 1
        Dim _row As DataGridViewRow
        For Each _row In Me.grd__reg_FormCHG4.Rows
            _row.Cells(1).Value = i
            i = i + 1
        Next
    End Sub

    ''' <summary>
    ''' Deletes the row under irow_selected: a stored row through DeleteRec followed by a reload, an
    ''' unsaved row only from the grid. An exception before the wait window opens, such as from an
    ''' irow_selected of -1, ends the handler without a message; a later one closes the window and
    ''' shows the error.
    ''' </summary>
    Private Sub DeleteRowToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteRowToolStripMenuItem.Click
        Dim id As Integer
        Try
            ' The Id is read before the confirmation, from the row the user last clicked and not
            ' from the grid's current selection.
            id = CInt(NVL(Me.grd__reg_FormCHG4.Rows(Me.irow_selected).Cells(0).Value, 0))
            Dim result As DialogResult
            result = System.Windows.Forms.MessageBox.Show(My.Language.DeleteConfirm, DataCl.G_title, System.Windows.Forms.MessageBoxButtons.YesNo, System.Windows.Forms.MessageBoxIcon.Warning)
            If result = System.Windows.Forms.DialogResult.Yes Then

                ' Only an Id above DataCl.DBValuesIntialized has a database record; a new row
                ' keeps 0 from the empty cell.
                If id > DataCl.DBValuesIntialized Then
                    frm = New frm_wait
                    frm.Show()
                    Application.DoEvents()
                    _CHG_7_BLL = New CHG_7_BLL
                    _BrasatiaException = BrasatiaException.BrasatiaException.getNewObject()
                    ' True from DeleteRec means the record was removed, and the grid is then
                    ' rebuilt from the database. False leaves the grid as it was and shows the
                    ' failure message.
                    Dim x As Boolean = _CHG_7_BLL.DeleteRec(id, DataCl.User_guid, _BrasatiaException)
                    If x = True Then
                        Call GetData()
                        Call Show_GrdRagester()
                        frm.Close()
                        Application.DoEvents()
                        Dim re As DialogResult
                        re = System.Windows.Forms.MessageBox.Show(My.Language.SupprOK, DataCl.G_title, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
                    Else
                        frm.Close()
                        Application.DoEvents()
                        Dim re As DialogResult
                        re = System.Windows.Forms.MessageBox.Show(My.Language.SupprZero, DataCl.G_title, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
                    End If
                    frm.Dispose()
                    Application.DoEvents()
                Else
                    ' An unsaved row is removed from the grid only; RowsAdded does not fire here,
                    ' so the serials of the rows below keep their old numbers.
                    Me.grd__reg_FormCHG4.Rows.Remove(Me.grd__reg_FormCHG4.Rows(Me.irow_selected))
                End If
            End If
        Catch ex As Exception
            If frm IsNot Nothing AndAlso Not frm.IsDisposed Then
                frm.Close()
                frm.Dispose()
                Application.DoEvents()
                MessageBox.Show(ex.Message, DataCl.G_title, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End Try
    End Sub

    ''' <summary>
    ''' A right click anywhere on the grid opens the Insert and Delete menu at the pointer; those
    ''' items act on irow_selected from the last cell click.
    ''' </summary>
    Private Sub grd__reg_FormCHG4_SelectionChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grd__reg_FormCHG4.MouseClick
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Me.ContextMenuStrip1.Show(Me.grd__reg_FormCHG4, e.Location)
        End If
    End Sub

    ''' <summary>
    ''' Attaches the amount key filter to whichever text box the grid uses for editing.
    ''' </summary>
    Private Sub grd__reg_FormCHG4_EditingControlShowing(ByVal sender As Object, ByVal e As DataGridViewEditingControlShowingEventArgs) Handles grd__reg_FormCHG4.EditingControlShowing
        Dim validation As TextBox
        Try
            ' Editors that are not a TextBox make this cast throw, and the empty Catch skips them.
            validation = CType(e.Control, TextBox)
            ' The grid reuses one editing control, so removing the handler first keeps it from
            ' being attached more than once.
            RemoveHandler validation.KeyPress, AddressOf TextBox1_keyPress
            AddHandler validation.KeyPress, AddressOf TextBox1_keyPress

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' For column 7 (Amount) only, lets through digits, Backspace and the two characters whose
    ''' codes are tested; every other key is dropped. Other columns are not filtered.
    ''' </summary>
    Private Sub TextBox1_keyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        If Me.grd__reg_FormCHG4.CurrentCell.ColumnIndex = 7 Then
            ' `Or` evaluates every test; IsNumeric of a single character accepts digit keys.
            If IsNumeric(e.KeyChar.ToString) Or e.KeyChar = ChrW(Keys.Back) Or CStr(e.KeyChar) = Chr(46) Or CStr(e.KeyChar) = Chr(45) Then
                e.Handled = False
            Else
                e.Handled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens the spreadsheet view for the current period as one shared window held in
    ''' Util23AC.SheetExcelChgName, then closes this form.
    ''' </summary>
    Private Sub btn_ExcelView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ExcelView.Click
        ' A new window is built when none exists yet or the last one has been disposed; both
        ' branches pass the period and make the window an MDI child of Util23AC.setForm.
        If (Util23AC.SheetExcelChgName Is Nothing) Then
            Util23AC.SheetExcelChgName = New FrmCHGExcel()
            Util23AC.SheetExcelChgName.MdiParent = Util23AC.setForm

            Util23AC.SheetExcelChgName.sendoption(dt_to, dt_from)

            Util23AC.SheetExcelChgName.Show()

        ElseIf (Util23AC.SheetExcelChgName.IsDisposed = True) Then
            Util23AC.SheetExcelChgName = New FrmCHGExcel()
            Util23AC.SheetExcelChgName.MdiParent = Util23AC.setForm
            Util23AC.SheetExcelChgName.sendoption(dt_to, dt_from)
            Util23AC.SheetExcelChgName.Show()
        Else
            ' An already open spreadsheet window only gets focus and keeps the period it was first
            ' given.
            Util23AC.SheetExcelChgName.Focus()
        End If
        ' Runs on every branch, so leaving for the spreadsheet view always closes this form and
        ' drops unsaved edits.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Loads the grid for the picked period once CheckData_per accepts it; rows not yet saved are
    ''' replaced.
    ''' </summary>
    Private Sub BtnnewReg(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_OK.Click
        If CheckData_per() = True Then
            Call GetInsertData()
        End If
    End Sub

    ''' <summary>
    ''' Returns True only when both pickers are checked and the period passes the order test below;
    ''' each failure shows its own message.
    ''' </summary>
    Private Function CheckData_per() As Boolean
        Dim _CheckData As Boolean = True
        ' The fields are updated before any test, so dt_to and dt_from change even when the check
        ' fails.
        dt_to = WebControlCS.UtilHelper.DateToNumber(Me.dtp_Dated.Value)
        dt_from = WebControlCS.UtilHelper.DateToNumber(Me.dtp_from.Value)
        ' An unchecked picker stops the check at once, with dtp_Dated tested before dtp_from.
        If Me.dtp_Dated.Checked = False Then
            Dim selr_Res As DialogResult
            selr_Res = MessageBox.Show(My.Language.Frm_Per_To, My.Language.frm_ErrPer, MessageBoxButtons.OK, MessageBoxIcon.Error)
            _CheckData = False
            Return _CheckData
        End If
        If Me.dtp_from.Checked = False Then
            Dim selr_Res As DialogResult
            selr_Res = MessageBox.Show(My.Language.Frm_Per_From, My.Language.frm_ErrPer_From, MessageBoxButtons.OK, MessageBoxIcon.Error)
            _CheckData = False
            Return _CheckData
        End If
        ' Equal days always pass. With different days, dtp_from earlier than dtp_Dated is refused:
        ' from 5 March and Dated 10 March warns and returns False, while from 10 March and Dated 5
        ' March returns True.
        If DateDiff(DateInterval.Day, Me.dtp_from.Value.Date, Me.dtp_Dated.Value.Date) <> 0 Then
            If Me.dtp_from.Value.Date < Me.dtp_Dated.Value.Date Then
                Dim selr_Res As DialogResult
                selr_Res = MessageBox.Show(My.Language.Frm_Per_1, My.Language.Frm_Per_2, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                _CheckData = False
            End If
        End If

        Return _CheckData
    End Function
    ''' <summary>
    ''' Marks empty amounts and out-of-order date pairs in red and returns False if any was found.
    ''' It checks every row and does not stop at the first failure, so all bad cells are coloured at
    ''' once.
    ''' </summary>
    Private Function CheckData() As Boolean
        Dim dt_from As Date
        Dim dt_to As Date
        Dim dt_from_10 As Date
        Dim dt_to_10 As Date
        Dim dt_from_6 As Date
        Dim dt_to_6 As Date
        Dim _CheckData As Boolean = True
        ' Stops at RowCount - 2, so the last grid row is never checked, in line with the bound
        ' used by the cell validation.
        For Row As Integer = 0 To Me.grd__reg_FormCHG4.RowCount - 2
            ' An amount cell that is empty, blank or not a number is coloured red.
            If NVL(Me.grd__reg_FormCHG4.Rows(Row).Cells(7).Value, [String].Empty).Trim.Length = 0 OrElse Not IsNumeric(NVL(Me.grd__reg_FormCHG4.Rows(Row).Cells(7).Value, [String].Empty).Trim) Then
                Me.grd__reg_FormCHG4.Rows(Row).Cells(7).Style.BackColor = Color.Red
                _CheckData = False
            End If

            ' A filled date cell that CDate cannot read is coloured red, and the date pairs of
            ' that row are then skipped.
            Dim datesReadable As Boolean = True
            For Each dateCol As Integer In New Integer() {3, 4, 12, 13, 16, 17, 18}
                If NVL(Me.grd__reg_FormCHG4.Rows(Row).Cells(dateCol).Value, [String].Empty).Trim.Length > 0 AndAlso Not IsDate(Me.grd__reg_FormCHG4.Rows(Row).Cells(dateCol).Value) Then
                    Me.grd__reg_FormCHG4.Rows(Row).Cells(dateCol).Style.BackColor = Color.Red
                    datesReadable = False
                    _CheckData = False
                End If
            Next
            If Not datesReadable Then Continue For

            ' Creation date (3) after registration date (4) fails. For example, 12 May in cell 3
            ' and 10 May in cell 4 colours both cells red.
            If NVL(Me.grd__reg_FormCHG4.Rows(Row).Cells(3).Value, [String].Empty).Trim.Length > 0 And NVL(Me.grd__reg_FormCHG4.Rows(Row).Cells(4).Value, [String].Empty).Trim.Length > 0 Then
                dt_from = CDate(Me.grd__reg_FormCHG4.Rows(Row).Cells(4).Value)
                dt_to = CDate(Me.grd__reg_FormCHG4.Rows(Row).Cells(3).Value)
                If dt_to.Date > dt_from.Date Then
                    Me.grd__reg_FormCHG4.Rows(Row).Cells(3).Style.BackColor = Color.Red
                    Me.grd__reg_FormCHG4.Rows(Row).Cells(4).Style.BackColor = Color.Red
                    _CheckData = False
                End If
            End If

            ' Creation date (3) must not be later than Delay_Date (18).
            If NVL(Me.grd__reg_FormCHG4.Rows(Row).Cells(3).Value, [String].Empty).Trim.Length > 0 And NVL(Me.grd__reg_FormCHG4.Rows(Row).Cells(18).Value, [String].Empty).Trim.Length > 0 Then
                dt_from_10 = CDate(Me.grd__reg_FormCHG4.Rows(Row).Cells(18).Value)
                dt_to_10 = CDate(Me.grd__reg_FormCHG4.Rows(Row).Cells(3).Value)
                If dt_to_10.Date > dt_from_10.Date Then
                    Me.grd__reg_FormCHG4.Rows(Row).Cells(3).Style.BackColor = Color.Red
                    Me.grd__reg_FormCHG4.Rows(Row).Cells(18).Style.BackColor = Color.Red
                    _CheckData = False
                End If
            End If

            ' Creation date (3) must not be later than the modification date (12).
            If NVL(Me.grd__reg_FormCHG4.Rows(Row).Cells(3).Value, [String].Empty).Trim.Length > 0 And NVL(Me.grd__reg_FormCHG4.Rows(Row).Cells(12).Value, [String].Empty).Trim.Length > 0 Then
                dt_from_10 = CDate(Me.grd__reg_FormCHG4.Rows(Row).Cells(3).Value)
                dt_to_10 = CDate(Me.grd__reg_FormCHG4.Rows(Row).Cells(12).Value)
                If dt_from_10.Date > dt_to_10.Date Then
                    Me.grd__reg_FormCHG4.Rows(Row).Cells(3).Style.BackColor = Color.Red
                    Me.grd__reg_FormCHG4.Rows(Row).Cells(12).Style.BackColor = Color.Red
                    _CheckData = False
                End If
            End If

            ' Modification date (12) must not be later than its registration date (13).
            If NVL(Me.grd__reg_FormCHG4.Rows(Row).Cells(12).Value, [String].Empty).Trim.Length > 0 And NVL(Me.grd__reg_FormCHG4.Rows(Row).Cells(13).Value, [String].Empty).Trim.Length > 0 Then
                dt_from_10 = CDate(Me.grd__reg_FormCHG4.Rows(Row).Cells(12).Value)
                dt_to_10 = CDate(Me.grd__reg_FormCHG4.Rows(Row).Cells(13).Value)
                If dt_from_10.Date > dt_to_10.Date Then
                    Me.grd__reg_FormCHG4.Rows(Row).Cells(12).Style.BackColor = Color.Red
                    Me.grd__reg_FormCHG4.Rows(Row).Cells(13).Style.BackColor = Color.Red
                    _CheckData = False
                End If
            End If

            ' Creation date (3) must not be later than the satisfaction date (16).
            If NVL(Me.grd__reg_FormCHG4.Rows(Row).Cells(3).Value, [String].Empty).Trim.Length > 0 And NVL(Me.grd__reg_FormCHG4.Rows(Row).Cells(16).Value, [String].Empty).Trim.Length > 0 Then
                dt_from_6 = CDate(Me.grd__reg_FormCHG4.Rows(Row).Cells(16).Value)
                dt_to_6 = CDate(Me.grd__reg_FormCHG4.Rows(Row).Cells(3).Value)
                If dt_to_6.Date > dt_from_6.Date Then
                    Me.grd__reg_FormCHG4.Rows(Row).Cells(3).Style.BackColor = Color.Red
                    Me.grd__reg_FormCHG4.Rows(Row).Cells(16).Style.BackColor = Color.Red
                    _CheckData = False
                End If
            End If

            ' Satisfaction date (16) must not be later than its registration date (17). Each pair
            ' needs both cells filled; a blank cell skips the pair.
            If NVL(Me.grd__reg_FormCHG4.Rows(Row).Cells(16).Value, [String].Empty).Trim.Length > 0 And NVL(Me.grd__reg_FormCHG4.Rows(Row).Cells(17).Value, [String].Empty).Trim.Length > 0 Then
                dt_from_10 = CDate(Me.grd__reg_FormCHG4.Rows(Row).Cells(16).Value)
                dt_to_10 = CDate(Me.grd__reg_FormCHG4.Rows(Row).Cells(17).Value)
                If dt_from_10.Date > dt_to_10.Date Then
                    Me.grd__reg_FormCHG4.Rows(Row).Cells(16).Style.BackColor = Color.Red
                    Me.grd__reg_FormCHG4.Rows(Row).Cells(17).Style.BackColor = Color.Red
                    _CheckData = False
                End If
            End If
        Next
        ' Red cells are never turned back to white here; only the cell validation handler does
        ' that, after a pair is corrected.
        Return _CheckData
    End Function

    ''' <summary>
    ''' Checks a date cell as the user leaves it: warns on unreadable text and on each pair out of
    ''' order, and clears red from a pair once it is in order. Warnings do not set e.Cancel, so the
    ''' user can always leave the cell.
    ''' </summary>
    Private Sub chech_data_range7Dat(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles grd__reg_FormCHG4.CellValidating
        ' Skips header positions and the grid's last row, and column 7 plainly, since only the
        ' seven date columns are checked.
        If e.RowIndex < 0 = False And e.ColumnIndex < 0 = False And e.RowIndex < Me.grd__reg_FormCHG4.Rows.Count - 1 Then
            If e.ColumnIndex <> 7 Then
                If e.ColumnIndex = 3 Or e.ColumnIndex = 4 Or e.ColumnIndex = 12 Or e.ColumnIndex = 13 Or e.ColumnIndex = 16 Or e.ColumnIndex = 17 Or e.ColumnIndex = 18 Then
                    ' IsValidDate is consulted only for non-blank text; a blank date is allowed
                    ' and is saved as 0.
                    If NVL(Me.grd__reg_FormCHG4.Rows(e.RowIndex).Cells(e.ColumnIndex).Value, [String].Empty).Trim.Length > 0 Then
                        If Not IsValidDate(NVL(Me.grd__reg_FormCHG4.Rows(e.RowIndex).Cells(e.ColumnIndex).Value, [String].Empty).Trim) Then
                            Dim val As DialogResult
                            val = MessageBox.Show(My.Language.DateInvalid, DataCl.G_title, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End If
                    End If

                    ' The same pairs as in CheckData; each one is tested only when the edited cell
                    ' belongs to it, and the warning adds the row's serial from cell 1.
                    If e.ColumnIndex = 3 Or e.ColumnIndex = 4 Then
                        If NVL(Me.grd__reg_FormCHG4.Rows(e.RowIndex).Cells(3).Value, [String].Empty).Trim.Length > 0 And NVL(Me.grd__reg_FormCHG4.Rows(e.RowIndex).Cells(4).Value, [String].Empty).Trim.Length > 0 Then
                            Dim dt_reg As Date = CDate(Me.grd__reg_FormCHG4.Rows(e.RowIndex).Cells(4).Value)
                            If CDate(Me.grd__reg_FormCHG4.Rows(e.RowIndex).Cells(3).Value).Date > dt_reg.Date Then
                                Dim result As DialogResult
                                result = MessageBox.Show(My.Language.DateErr_1 & NVL(Me.grd__reg_FormCHG4.Rows(e.RowIndex).Cells(1).Value, [String].Empty).Trim, DataCl.G_title, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Else
                                ' A pair in order turns red cells back to white; other colours are
                                ' left alone.
                                If Me.grd__reg_FormCHG4.Rows(e.RowIndex).Cells(3).Style.BackColor = Color.Red = True Then
                                    Me.grd__reg_FormCHG4.Rows(e.RowIndex).Cells(3).Style.BackColor = Color.White
                                End If
                                If Me.grd__reg_FormCHG4.Rows(e.RowIndex).Cells(4).Style.BackColor = Color.Red = True Then
                                    Me.grd__reg_FormCHG4.Rows(e.RowIndex).Cells(4).Style.BackColor = Color.White
                                End If
                            End If
                        End If
                    End If

                    If e.ColumnIndex = 3 Or e.ColumnIndex = 18 Then
                        If NVL(Me.grd__reg_FormCHG4.Rows(e.RowIndex).Cells(3).Value, [String].Empty).Trim.Length > 0 And NVL(Me.grd__reg_FormCHG4.Rows(e.RowIndex).Cells(18).Value, [String].Empty).Trim.Length > 0 Then
                            Dim dt_first As Date = CDate(Me.grd__reg_FormCHG4.Rows(e.RowIndex).Cells(3).Value)
                            Dim dt_second As Date = CDate(Me.grd__reg_FormCHG4.Rows(e.RowIndex).Cells(18).Value)
                            If dt_first.Date > dt_second.Date Then
                                MessageBox.Show(My.Language.DateErr_2 & NVL(Me.grd__reg_FormCHG4.Rows(e.RowIndex).Cells(1).Value, [String].Empty).Trim, DataCl.G_title, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Else
                                If Me.grd__reg_FormCHG4.Rows(e.RowIndex).Cells(3).Style.BackColor = Color.Red = True Then
                                    Me.grd__reg_FormCHG4.Rows(e.RowIndex).Cells(3).Style.BackColor = Color.White
                                End If
                                If Me.grd__reg_FormCHG4.Rows(e.RowIndex).Cells(18).Style.BackColor = Color.Red = True Then
                                    Me.grd__reg_FormCHG4.Rows(e.RowIndex).Cells(18).Style.BackColor = Color.White
                                End If
                            End If
                        End If
                    End If

                    If e.ColumnIndex = 3 Or e.ColumnIndex = 12 Then
                        If NVL(Me.grd__reg_FormCHG4.Rows(e.RowIndex).Cells(3).Value, [String].Empty).Trim.Length > 0 And NVL(Me.grd__reg_FormCHG4.Rows(e.RowIndex).Cells(12).Value, [String].Empty).Trim.Length > 0 Then
                            Dim dt_first As Date = CDate(Me.grd__reg_FormCHG4.Rows(e.RowIndex).Cells(3).Value)
                            Dim dt_second As Date = CDate(Me.grd__reg_FormCHG4.Rows(e.RowIndex).Cells(12).Value)
                            If dt_first.Date > dt_second.Date Then
                                Dim result As DialogResult
                                result = MessageBox.Show(My.Language.DateErr_3 & NVL(Me.grd__reg_FormCHG4.Rows(e.RowIndex).Cells(1).Value, [String].Empty).Trim, DataCl.G_title, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Else
                                If Me.grd__reg_FormCHG4.Rows(e.RowIndex).Cells(3).Style.BackColor = Color.Red = True Then
                                    Me.grd__reg_FormCHG4.Rows(e.RowIndex).Cells(3).Style.BackColor = Color.White
                                End If
                                If Me.grd__reg_FormCHG4.Rows(e.RowIndex).Cells(12).Style.BackColor = Color.Red = True Then
                                    Me.grd__reg_FormCHG4.Rows(e.RowIndex).Cells(12).Style.BackColor = Color.White
                                End If
                            End If
                        End If
                    End If

                    If e.ColumnIndex = 12 Or e.ColumnIndex = 13 Then
                        If NVL(Me.grd__reg_FormCHG4.Rows(e.RowIndex).Cells(12).Value, [String].Empty).Trim.Length > 0 And NVL(Me.grd__reg_FormCHG4.Rows(e.RowIndex).Cells(13).Value, [String].Empty).Trim.Length > 0 Then
                            Dim dt_first As Date = CDate(Me.grd__reg_FormCHG4.Rows(e.RowIndex).Cells(12).Value)
                            Dim dt_second As Date = CDate(Me.grd__reg_FormCHG4.Rows(e.RowIndex).Cells(13).Value)
                            If dt_first.Date > dt_second.Date Then
                                Dim result As DialogResult
                                result = MessageBox.Show(My.Language.DateErr_4 & NVL(Me.grd__reg_FormCHG4.Rows(e.RowIndex).Cells(1).Value, [String].Empty).Trim, DataCl.G_title, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Else
                                If Me.grd__reg_FormCHG4.Rows(e.RowIndex).Cells(12).Style.BackColor = Color.Red = True Then
                                    Me.grd__reg_FormCHG4.Rows(e.RowIndex).Cells(12).Style.BackColor = Color.White
                                End If
                                If Me.grd__reg_FormCHG4.Rows(e.RowIndex).Cells(13).Style.BackColor = Color.Red = True Then
                                    Me.grd__reg_FormCHG4.Rows(e.RowIndex).Cells(13).Style.BackColor = Color.White
                                End If
                            End If
                        End If
                    End If

                    If e.ColumnIndex = 3 Or e.ColumnIndex = 16 Then
                        If NVLString(Me.grd__reg_FormCHG4.Rows(e.RowIndex).Cells(3).Value).Trim.Length > 0 And NVLString(Me.grd__reg_FormCHG4.Rows(e.RowIndex).Cells(16).Value).Trim.Length > 0 Then
                            Dim dt_first As Date = CDate(Me.grd__reg_FormCHG4.Rows(e.RowIndex).Cells(3).Value)
                            Dim dt_second As Date = CDate(Me.grd__reg_FormCHG4.Rows(e.RowIndex).Cells(16).Value)
                            If dt_first.Date > dt_second.Date Then
                                MessageBox.Show(My.Language.DateErr_5 & NVL(Me.grd__reg_FormCHG4.Rows(e.RowIndex).Cells(1).Value, [String].Empty).Trim, DataCl.G_title, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Else
                                If Me.grd__reg_FormCHG4.Rows(e.RowIndex).Cells(3).Style.BackColor = Color.Red = True Then
                                    Me.grd__reg_FormCHG4.Rows(e.RowIndex).Cells(3).Style.BackColor = Color.White
                                End If
                                If Me.grd__reg_FormCHG4.Rows(e.RowIndex).Cells(16).Style.BackColor = Color.Red = True Then
                                    Me.grd__reg_FormCHG4.Rows(e.RowIndex).Cells(16).Style.BackColor = Color.White
                                End If
                            End If
                        End If
                    End If

                    If e.ColumnIndex = 16 Or e.ColumnIndex = 17 Then
                        If NVL(Me.grd__reg_FormCHG4.Rows(e.RowIndex).Cells(16).Value, [String].Empty).Trim.Length > 0 And NVL(Me.grd__reg_FormCHG4.Rows(e.RowIndex).Cells(17).Value, [String].Empty).Trim.Length > 0 Then
                            Dim dt_first As Date = CDate(Me.grd__reg_FormCHG4.Rows(e.RowIndex).Cells(16).Value)
                            Dim dt_second As Date = CDate(Me.grd__reg_FormCHG4.Rows(e.RowIndex).Cells(17).Value)
                            If dt_first.Date > dt_second.Date Then
                                MessageBox.Show(My.Language.DateErr_6 & NVL(Me.grd__reg_FormCHG4.Rows(e.RowIndex).Cells(1).Value, [String].Empty).Trim, DataCl.G_title, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Else
                                If Me.grd__reg_FormCHG4.Rows(e.RowIndex).Cells(16).Style.BackColor = Color.Red = True Then
                                    Me.grd__reg_FormCHG4.Rows(e.RowIndex).Cells(16).Style.BackColor = Color.White
                                End If
                                If Me.grd__reg_FormCHG4.Rows(e.RowIndex).Cells(17).Style.BackColor = Color.Red = True Then
                                    Me.grd__reg_FormCHG4.Rows(e.RowIndex).Cells(17).Style.BackColor = Color.White
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Inserts a blank row just below the last clicked row after a yes-or-no question that quotes
    ''' that row's serial.
    ''' </summary>
    Private Sub InsertRowToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InsertRowToolStripMenuItem.Click
        If irow_selected >= 0 AndAlso Not Me.grd__reg_FormCHG4.Rows(irow_selected).IsNewRow Then
            Dim result As DialogResult
            result = MessageBox.Show(My.Language.InsertRow & NVLString(Me.grd__reg_FormCHG4.Rows(irow_selected).Cells(1).Value).Trim & My.Language.InsertRowTitle, DataCl.G_title, System.Windows.Forms.MessageBoxButtons.YesNo, System.Windows.Forms.MessageBoxIcon.Question)
            If result = System.Windows.Forms.DialogResult.Yes Then
                ' Inserting raises RowsAdded, so every serial from the new row down moves up by
                ' one.
                Me.grd__reg_FormCHG4.Rows.Insert(irow_selected + 1, 1)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens the print dialog for this register modally and passes it the two pickers themselves,
    ''' not their values.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim pp_grd__reg4 As New princhg
        ' Because the picker controls are passed, the dialog reads their dates and checked state
        ' as they stand when it opens.
        pp_grd__reg4.sendoption(My.Language.Chg_3_2_Threeprices, Me.dtp_Dated, Me.dtp_from)
        Dim dddd As DialogResult
        dddd = pp_grd__reg4.ShowDialog()
        pp_grd__reg4 = Nothing
    End Sub

End Class
