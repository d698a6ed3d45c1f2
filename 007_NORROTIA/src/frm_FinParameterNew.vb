Imports System.Threading
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Owc11

Partial Public Class frm_FinParameterNew
    Private waitfrm As frm_wait
    Dim notaryError As BrasatiaException.BrasatiaException
    ''' <summary>
    ''' Fiscal year, captured once in sendoption and used by every load and save. The previous-year
    ''' import reads fyear - 1.
    ''' </summary>
    Dim fyear As Integer
    ''' <summary>
    ''' Business-layer object. It is created anew for each load or save and set to Nothing
    ''' afterwards, so no queued records carry over from one operation to the next.
    ''' </summary>
    Dim FinancialParameter As W23ACBLL.FinancialParameter_BLL
    ''' <summary>
    ''' Current-year data, set by frm_FinParameterNew_Load and setRowspe and read by
    ''' setvaluetotreceive. setvaluetotreceive must run before the load method sets this back to
    ''' Nothing.
    ''' </summary>
    Dim wdataset As DataSet
    ''' <summary>
    ''' Form type received by sendoption. It is passed to GetData as a filter and stored as FlagC2
    ''' on every saved record.
    ''' </summary>
    Dim flagC2 As String
    ''' <summary>
    ''' Inclusive last grid row of the item list, computed in setheader. Every For x = 5 To startrow
    ''' loop depends on it; before setheader runs it is 0, so those loops do nothing.
    ''' </summary>
    Dim startrow As Integer
    ''' <summary>
    ''' Used as the record ID of the turnover_receive_C1 entry queued in setinsert.
    ''' deletedatagridview sets it to 0.
    ''' </summary>
    Dim prestartrow As Integer
    ''' <summary>
    ''' Used as the record ID of the temp_013_C1 entry queued in setinsert. deletedatagridview also
    ''' resets it to 0.
    ''' </summary>
    Dim vl_finalrow As Integer
    ''' <summary>
    ''' Backing store of _Detail. adddescripite saves it as FlagC1, and it is cleared when rb_No
    ''' becomes checked.
    ''' </summary>
    Dim detailText As String
    ''' <summary>
    ''' Scaled amounts filled in by setvaluetotreceive. checkinput compares a sheet value against
    ''' the sum of prenetcapbudgetrow and premanpowerrow.
    ''' </summary>
    Dim prenetcapbudgetrow As Double
    Dim premanpowerrow As Double
    Dim pretotreceiverow As Double
    ''' <summary>
    ''' Power of ten applied to the amounts in setvaluetotreceive. It starts at 0, giving a factor
    ''' of 1, and keeps its last value when Financialtype matches none of 1 to 6.
    ''' </summary>
    Dim presheet As Integer = 0
    ''' <summary>
    ''' Previous-year dataset, used only inside setRowspe and set back to Nothing at its end.
    ''' </summary>
    Dim daa As DataSet

    Private Delegate Sub NoArgDelegate()

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Property _Detail() As String
        Get
            Return detailText
        End Get
        Set(ByVal value As String)
            detailText = value
        End Set
    End Property

    ''' <summary>
    ''' Callers must use this before the form does anything useful. It sets fyear and flagC2 first
    ''' and only then runs Waits1, because the load passes both to GetData.
    ''' </summary>
    Public Sub sendoption(ByVal Frmtype As String)
        FormatObject(Me)

        fyear = dy.GetFyear()
        ' The previous-year button is shown only for fiscal years 2014 and later; the designer
        ' starts it hidden.
        If dy.GetFyear() >= 2014 Then
            btn_pvs.Visible = True
        Else
            btn_pvs.Visible = False
        End If
        flagC2 = Frmtype

        Waits1()
    End Sub
    ''' <summary>
    ''' Derives presheet from the Financialtype of the mapping rows, then scales three Unit values
    ''' by 10 to that power. Example: Financialtype 3 in row 5, row 21 not 1, and a manpower Unit of
    ''' 12 give premanpowerrow = 12 × 10^3 = 12000.
    ''' </summary>
    Private Sub setvaluetotreceive()
        If wdataset.Tables("TABLE_MappingFinancial") IsNot Nothing Then
            If wdataset.Tables("TABLE_MappingFinancial").Rows.Count > 0 Then
                ' Or evaluates both sides, so rows 5 and 21 are always both read and the table
                ' needs at least 22 rows. A value of 1 in either row takes priority over the
                ' checks on row 5 below.
                If astr(wdataset.Tables("TABLE_MappingFinancial").Rows(5).Item("Financialtype"), "I") = 1 Or astr(wdataset.Tables("TABLE_MappingFinancial").Rows(21).Item("Financialtype"), "I") = 1 Then
                    presheet = 1
                ElseIf astr(wdataset.Tables("TABLE_MappingFinancial").Rows(5).Item("Financialtype"), "I") = 2 Then
                    presheet = 2
                ElseIf astr(wdataset.Tables("TABLE_MappingFinancial").Rows(5).Item("Financialtype"), "I") = 3 Then

                    presheet = 3
                ElseIf astr(wdataset.Tables("TABLE_MappingFinancial").Rows(5).Item("Financialtype"), "I") = 4 Then
                    presheet = 4
                ElseIf astr(wdataset.Tables("TABLE_MappingFinancial").Rows(5).Item("Financialtype"), "I") = 5 Then
                    presheet = 5
                ElseIf astr(wdataset.Tables("TABLE_MappingFinancial").Rows(5).Item("Financialtype"), "I") = 6 Then
                    presheet = 6

                End If
            End If
        End If
        ' The guard tests TABLE_FinancialParameters, but the Unit values come from
        ' ITEM_Financial_FS. The patterns hold no wildcard, so they match the whole Summary text,
        ' and only the first matching row is used.
        If wdataset.Tables("TABLE_FinancialParameters") IsNot Nothing Then
            If wdataset.Tables("TABLE_FinancialParameters").Rows.Count > 0 Then
                Dim select_Net As DataRow() = wdataset.Tables("ITEM_Financial_FS").Select("Summary like 'mn_net_capital_budget_north_america'")
                If select_Net.Length > 0 Then
                    prenetcapbudgetrow = astr(select_Net(0).Item("Unit"), "D") * (10 ^ Math.Abs(presheet))

                End If
                Dim select_man As DataRow() = wdataset.Tables("ITEM_Financial_FS").Select("Summary like 'mn_manpower'")
                If select_man.Length > 0 Then
                    premanpowerrow = astr(select_man(0).Item("Unit"), "D") * (10 ^ Math.Abs(presheet))

                End If
                select_man = wdataset.Tables("ITEM_Financial_FS").Select("Summary like 'mn_turnover_receive'")
                If select_man.Length > 0 Then
                    pretotreceiverow = astr(select_man(0).Item("Unit"), "D") * (10 ^ Math.Abs(presheet))

                End If

            End If
        End If
    End Sub
    ''' <summary>
    ''' Order matters: setheader writes the item rows and sets startrow, and only after that can
    ''' frm_FinParameterNew_Load walk rows 5 to startrow and fill them.
    ''' </summary>
    Private Sub Waits1()
        waitfrm = New frm_wait
        waitfrm.Show()
        Application.DoEvents()
        setheader()
        frm_FinParameterNew_Load()
        waitfrm.Close()
        Application.DoEvents()
        waitfrm.Dispose()
        Application.DoEvents()
    End Sub
    ''' <summary>
    ''' Clears the note, amount and ID cells of every item row. Each row has its own Try, so a
    ''' failing cell write skips only that row.
    ''' </summary>
    Private Sub deletedatagridview()
        Dim x As Integer
        For x = 5 To startrow
            Try
                Me.xls.ActiveSheet.Range(orderFin._txt_GhiChu_CC & x).Value = ""
                Me.xls.ActiveSheet.Range(orderFin._txt_DoKhop_CC & x).Value = ""
                Me.xls.ActiveSheet.Range(orderFin._txt_ID_CC & x).Value = 0
                prestartrow = 0
                vl_finalrow = 0
            Catch ex As Exception

            End Try
        Next
    End Sub
    ''' <summary>
    ''' Builds the empty grid: three title cells, column widths of 5, 60 and 20, locks on inserting,
    ''' deleting and filtering columns, and one SetItemRow call per item with its tag.
    ''' </summary>
    Private Sub setheader()
        Me.SetTitleCell(orderFin._txt_DoKhop_q1_CD, 1, 3, "Header 1")
        SetTitleCell("A2", 2, 3, "Header 2")
        Me.SetTitleCell("A3", 3, 3, "Header 3")
        Me.xls.ActiveSheet.Columns(1).ColumnWidth = 5
        Me.xls.ActiveSheet.Columns(2).ColumnWidth = 60
        Me.xls.ActiveSheet.Columns(3).ColumnWidth = 20
        Me.xls.ActiveSheet.Protection.AllowInsertingColumns = False
        Me.xls.ActiveSheet.Protection.AllowDeletingColumns = False
        Me.xls.ActiveSheet.Protection.AllowFiltering = False
        ' Item rows start at sheet row 5, the same start used by every row loop in this form.
        startrow = 5
        Me.SetItemRow("B", "1", False, 0, "Item 1", 0, "item_01_C1", False)
        Me.SetItemRow("B", "2", False, 0, "Item 2", 0, "item_02_C1", False)
        Me.SetItemRow("B", "3", False, 0, "Item 3", 0, "item_03_C1", False)
        Me.SetItemRow("B", "4", False, 0, "Item 4", 0, "item_04_C1", False)
        Me.SetItemRow("B", "5", False, 0, "Item 5", 0, "item_05_C1", False)
        Me.SetItemRow("B", "6", False, 0, "Item 6", 0, "item_06_C1", False)
        Me.SetItemRow("B", "7", False, 0, "Item 7", 0, "item_07_C1", False)
        Me.SetItemRow("B", "8", False, 0, "Item 8", 0, "item_08_C1", False)
        Me.SetItemRow("B", "9", False, 0, "Item 9", 0, "item_09_C1", False)
        Me.SetItemRow("B", "10", False, 0, "Item 10", 0, "item_10_C1", False)
        Me.SetItemRow("B", "11", False, 0, "Item 11", 0, "item_11_C1", False)
        Me.SetItemRow("B", "12", False, 0, "Item 12", 0, "item_12_C1", False)
        Me.SetItemRow("B", "13", False, 0, "Item 13", 0, "item_13_C1", False)
        Me.SetItemRow("B", "14", False, 0, "Item 14", 0, "item_14_C1", False)
        Me.SetItemRow("B", "15", False, 0, "Item 15", 0, "item_15_C1", False)
        Me.SetItemRow("B", "16", False, 0, "Item 16", 0, "item_16_C1", False)
        Me.SetItemRow("B", "17", False, 0, "Item 17", 0, "item_17_C1", False)
        Me.SetItemRow("B", "18", False, 0, "Item 18", 0, "item_18_C1", False)
        SetItemRow("B", "19", False, 0, "Item 19", 0, "item_19_C1", False)
        Me.SetItemRow("B", "20", False, 0, "Item 20", 0, "item_20_C1", False)
        Me.SetItemRow("B", "21", False, 0, "Item 21", 0, "item_21_C1", False)
        Me.SetItemRow("B", "22", False, 0, "Item 22", 0, "item_22_C1", False)
        Me.SetItemRow("B", "23", False, 0, "Item 23", 0, "item_23_C1", False)
        Me.SetItemRow("B", "24", False, 0, "Item 24", 0, "item_24_C1", False)
        Me.SetItemRow("B", "25", False, 0, "Item 25", 0, "item_25_C1", False)
        Me.SetItemRow("B", "26", False, 0, "Item 26", 0, "item_26_C1", False)
        Me.SetItemRow("B", "27", False, 0, "Item 27", 0, "item_27_C1", False)
        Me.SetItemRow("B", "28", False, 0, "Item 28", 0, "item_28_C1", False)
        Me.SetItemRow("B", "29", False, 0, "Item 29", 0, "item_29_C1", False)
        Me.SetItemRow("B", "30", False, 0, "Item 30", 0, "item_30_C1", False)
        Me.SetItemRow("B", "31", False, 0, "Item 31", 0, "item_31_C1", False)
        Me.SetItemRow("B", "32", False, 0, "Item 32", 0, "item_32_C1", False)
        Me.SetItemRow("B", "33", False, 0, "Item 33", 0, "item_33_C1", False)
        Me.SetItemRow("B", "34", False, 0, "Item 34", 0, "item_34_C1", False)
        Me.SetItemRow("B", "35", False, 0, "Item 35", 0, "item_35_C1", False)
        Me.SetItemRow("B", "36", False, 0, "Item 36", 0, "item_36_C1", False)
        Me.SetItemRow("B", "37", False, 0, "Item 37", 0, "item_37_C1", False)
        Me.SetItemRow("B", "38", False, 0, "Item 38", 0, "item_38_C1", False)
        Me.SetItemRow("B", "39", False, 0, "Item 39", 0, "item_39_C1", False)
        ' The tags on items 40, 42, 43 and 45 are the ones setinsert exempts from the
        ' negative-amount check.
        Me.SetItemRow("B", "40", False, 0, "Item 40", 0, ItemTextConst.net_capital_budget_north_america_C1, False)
        Me.SetItemRow("B", "41", False, 0, "Item 41", 0, "item_41_C1", False)
        Me.SetItemRow("B", "42", False, 0, "Item 42", 0, ItemTextConst.manpower_C1, False)
        Me.SetItemRow("B", "43", False, 0, "Item 43", 0, ItemTextConst.total_turnover_receive_C1, False)
        Me.SetItemRow("B", "44", False, 0, "Item 44", 0, "item_44_C1", False)
        Me.SetItemRow("B", "45", False, 0, "Item 45", 0, "item_45_C1", False)
        Me.SetItemRow("B", "46", False, 0, "Item 46", 0, "item_46_C1", False)
        ' Whatever value the SetItemRow calls leave in startrow, one is taken off so it serves as
        ' the inclusive end of the row loops.
        startrow = startrow - 1
    End Sub

    ''' <summary>
    ''' Saves the sheet in one Insert call. It first checks for negative amounts, then queues one
    ''' record per item row, plus the yes/no choice, the description and two extra amounts.
    ''' </summary>
    Private Sub setinsert()
        Dim x As Integer
        Dim vl_ItemCode As String = ""
        ' Tags exempt from the negative-amount check. All other item rows must hold zero or more.
        Dim vl_Des1Group2 As String = ItemTextConst.net_capital_budget_north_america_C1
        Dim vl_Des2Group2 As String = ItemTextConst.manpower_C1
        Dim vl_Des3Group2 As String = ItemTextConst.total_turnover_receive_C1
        Dim vl_Des4Group2 As String = ItemTextConst.comparative_period_restated_because_of_adoption_IFRS8_C1
        Dim vl_Des5Group2 As String = "item_45_C1"
        waitfrm = New frm_wait
        waitfrm.Show()
        Application.DoEvents()
        notaryError = BrasatiaException.BrasatiaException.getNewObject()
        FinancialParameter = New W23ACBLL.FinancialParameter_BLL
        For x = 5 To startrow
            ' Only rows whose F_Type cell reads 1 are checked and saved; all other rows are
            ' skipped.
            If astr(Me.xls.ActiveSheet.Range(orderFin._F_Type_CC & x).Value, "I") = 1 Then
                vl_ItemCode = astr(Me.xls.ActiveSheet.Range(orderFin._TAG_CC & x).Value, "S")
                ' The save stops at the first negative amount: the wait form closes, the cell is
                ' selected, and the label from column B is shown. Records already queued are not
                ' sent, and the next save starts with a new FinancialParameter_BLL.
                If vl_ItemCode <> vl_Des1Group2 And vl_ItemCode <> vl_Des2Group2 And vl_ItemCode <> vl_Des3Group2 And vl_ItemCode <> vl_Des4Group2 And vl_ItemCode <> vl_Des5Group2 And astr(Me.xls.ActiveSheet.Range(orderFin._txt_DoKhop_CC & x).Value, "D") < 0 Then
                    waitfrm.Close()
                    Me.xls.ActiveSheet.Range(orderFin._txt_DoKhop_CC & x).Select()
                    MessageBox.Show(dy.msg_loinhapdu_unit & astr(Me.xls.ActiveSheet.Range("B" & x).Value, "S"), dy.msg_title, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
                ' For rows found in the stored data, the ID cell holds the ID written there by the
                ' last load.
                FinancialParameter.Data_FinancialParameters.ID = astr(Me.xls.ActiveSheet.Range(orderFin._txt_ID_CC & x).Value, "I")
                FinancialParameter.Data_FinancialParameters.Fyear = fyear
                FinancialParameter.Data_FinancialParameters.Amount = astr(Me.xls.ActiveSheet.Range(orderFin._txt_DoKhop_CC & x).Value, "D")
                FinancialParameter.Data_FinancialParameters.FlagC2 = flagC2
                FinancialParameter.Data_FinancialParameters.TagName = astr(Me.xls.ActiveSheet.Range(orderFin._TAG_CC & x).Value, "S")
                ' Data_FinancialParameters is filled field by field and then AddFinancialParameter
                ' queues it. The helpers below follow the same pattern.
                FinancialParameter.AddFinancialParameter()
            End If
        Next
        addcol()
        adddescripite()
        ' The two amounts read from fixed cells are queued with prestartrow and vl_finalrow as
        ' their IDs.
        enterupdate("turnover_receive_C1", astr(Me.xls.ActiveSheet.Range(orderFin._turnover_receive_CD).Value, "D"), prestartrow)
        enterupdate("temp_013_C1", astr(Me.xls.ActiveSheet.Range(orderFin._temp_013_CE).Value, "D"), vl_finalrow)
        ' On success the grid is cleared and reloaded before the wait form closes, so the values
        ' and IDs shown come from the stored data. On failure the grid is left as the user typed
        ' it.
        If (FinancialParameter.Insert(notaryError, dy.FS)) = True Then
            deletedatagridview()
            frm_FinParameterNew_Load()
            waitfrm.Close()
            Application.DoEvents()

            Dim inserConfirmresult As DialogResult = MessageBox.Show(dy.msg_nhapsolieu_success, dy.msg_title, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            waitfrm.Close()
            Application.DoEvents()
            Dim inserConfirmresult As DialogResult = MessageBox.Show(notaryError.DatabaseError, dy.msg_title, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
        FinancialParameter = Nothing
        waitfrm.Dispose()
        Application.DoEvents()

    End Sub

    ''' <summary>
    ''' Queues the yes/no answer as Amount 1 for Yes and 0 for No, under the tag held in the label's
    ''' Tag. The load maps Unit 1 back to Yes, so the choice survives a save and reload. rb_No.Tag
    ''' holds the stored ID from the last load.
    ''' </summary>
    Private Sub addcol()
        FinancialParameter.Data_FinancialParameters.ID = astr(Me.rb_No.Tag, "I")
        FinancialParameter.Data_FinancialParameters.Fyear = fyear
        If Me.rb_yes.Checked Then
            FinancialParameter.Data_FinancialParameters.Amount = 1
        Else
            FinancialParameter.Data_FinancialParameters.Amount = 0
        End If
        FinancialParameter.Data_FinancialParameters.FlagC2 = flagC2
        FinancialParameter.Data_FinancialParameters.TagName = Me.lblwhr_operating_lease_finan_yesno.Tag.ToString
        FinancialParameter.AddFinancialParameter()

    End Sub
    ''' <summary>
    ''' Queues the free-text detail as FlagC1 under a fixed tag. The load finds it again with an
    ''' exact Summary match on the same text and keeps its ID in lbl_detail.Tag.
    ''' </summary>
    Private Sub adddescripite()
        FinancialParameter.Data_FinancialParameters.ID = astr(Me.lbl_detail.Tag, "I")
        FinancialParameter.Data_FinancialParameters.Fyear = fyear
        FinancialParameter.Data_FinancialParameters.FlagC1 = _Detail
        FinancialParameter.Data_FinancialParameters.FlagC2 = flagC2
        FinancialParameter.Data_FinancialParameters.TagName = "itemCB_Financial_FS_Des2Group2_C1"
        FinancialParameter.AddFinancialParameter()

    End Sub
    ''' <summary>
    ''' Queues one amount under desFSF, with txt_name used as the record ID.
    ''' </summary>
    Private Sub enterupdate(ByVal desFSF As String, ByVal amount As Double, ByVal txt_name As Integer)
        FinancialParameter.Data_FinancialParameters.ID = txt_name
        FinancialParameter.Data_FinancialParameters.Fyear = fyear
        FinancialParameter.Data_FinancialParameters.Amount = amount
        FinancialParameter.Data_FinancialParameters.FlagC2 = flagC2
        FinancialParameter.Data_FinancialParameters.TagName = desFSF
        FinancialParameter.AddFinancialParameter()

    End Sub
    ''' <summary>
    ''' Fetches the stored parameters for flagC2 and fyear and writes them into the grid, the yes/no
    ''' buttons and _Detail, then computes the thresholds. If the fetch returns no rows, the grid
    ''' keeps what it already shows.
    ''' </summary>
    Private Sub frm_FinParameterNew_Load()
        Dim x As Integer
        FinancialParameter = New W23ACBLL.FinancialParameter_BLL()
        wdataset = SheetTables(FinancialParameter.GetData(flagC2, fyear, dy.FS))
        FinancialParameter = Nothing
        If Not wdataset Is Nothing Then
            If Not wdataset.Tables("TABLE_FinancialParameters") Is Nothing Then
                If wdataset.Tables("TABLE_FinancialParameters").Rows.Count > 0 Then
                    For x = 5 To startrow
                        If astr(Me.xls.ActiveSheet.Range(orderFin._F_Type_CC & x).Value, "I") = 1 Then
                            ' The filter is a prefix match (the trimmed tag followed by %), and
                            ' the first matching row is used. Rows with no match keep their
                            ' current cell values.
                            Dim select_Net As DataRow() = wdataset.Tables("TABLE_FinancialParameters").Select("Summary like '" & astr(Me.xls.ActiveSheet.Range(orderFin._TAG_CC & x).Value, "S").ToString.Trim & "%'")
                            If select_Net.Length > 0 Then
                                ' Amounts are shown with thousands separators and no decimals; for
                                ' example, a Unit of 1234567.8 appears as 1,234,568.
                                Me.xls.ActiveSheet.Range(orderFin._txt_DoKhop_CC & x).Value = Val(astr(select_Net(0).Item("Unit"), "D")).ToString("#,##0")
                                Me.xls.ActiveSheet.Range(orderFin._txt_ID_CC & x).Value = astr(select_Net(0).Item("ID"), "I")
                            End If
                        End If
                    Next
                    ' Setting rb_No.Checked can fire rb_No_CheckedChanged, which clears _Detail.
                    ' Reading the description after the buttons stops that handler from wiping the
                    ' loaded text.
                    Dim select_Net_des2Group As DataRow() = wdataset.Tables("TABLE_FinancialParameters").Select("Summary like '" & astr(Me.lblwhr_operating_lease_finan_yesno.Tag.ToString, "S").ToString.Trim & "%'")
                    If select_Net_des2Group.Length > 0 Then
                        If Val(astr(select_Net_des2Group(0).Item("Unit"), "D")) = 1 Then
                            Me.rb_yes.Checked = True
                        Else
                            Me.rb_No.Checked = True
                        End If
                        Me.rb_No.Tag = astr(select_Net_des2Group(0).Item("ID"), "I")

                    End If
                    Dim select_des As DataRow() = wdataset.Tables("TABLE_FinancialParameters").Select("Summary='itemCB_Financial_FS_Des2Group2_C1'")
                    If select_des.Length > 0 Then
                        Me.lbl_detail.Tag = astr(select_des(0).Item("ID"), "I")
                        _Detail = astr(select_des(0).Item("Description")).Trim
                    End If
                End If
            End If
            ' This must run before wdataset is cleared below, because it reads wdataset. It runs
            ' whenever wdataset exists, even if the parameter table is empty, and relies on its
            ' own guards.
            setvaluetotreceive()

        End If
        wdataset = Nothing

    End Sub
    ''' <summary>
    ''' Fills the grid from the previous year's stored parameters, using the same matching as the
    ''' load. This includes the stored IDs, the yes/no choice and the description.
    ''' </summary>
    Private Sub setRowspe()
        Dim x As Integer
        FinancialParameter = New W23ACBLL.FinancialParameter_BLL()
        daa = SheetTables(FinancialParameter.GetData(flagC2, fyear - 1, dy.FS))
        FinancialParameter = Nothing
        If Not daa Is Nothing Then
            If Not daa.Tables("TABLE_FinancialParameters") Is Nothing Then
                If daa.Tables("TABLE_FinancialParameters").Rows.Count > 0 Then

                    For x = 5 To startrow
                        If astr(Me.xls.ActiveSheet.Range(orderFin._F_Type_CC & x).Value, "I") = 1 Then

                            Dim select_Net As DataRow() = daa.Tables("TABLE_FinancialParameters").Select("Summary like '" & astr(Me.xls.ActiveSheet.Range(orderFin._TAG_CC & x).Value, "S").ToString.Trim & "%'")
                            If select_Net.Length > 0 Then
                                Me.xls.ActiveSheet.Range(orderFin._txt_DoKhop_CC & x).Value = Val(astr(select_Net(0).Item("Unit"), "D")).ToString("#,##0")
                                Me.xls.ActiveSheet.Range(orderFin._txt_ID_CC & x).Value = astr(select_Net(0).Item("ID"), "I")
                            End If
                        End If
                    Next
                    Dim select_Net_des2Group As DataRow() = daa.Tables("TABLE_FinancialParameters").Select("Summary like '" & astr(Me.lblwhr_operating_lease_finan_yesno.Tag.ToString, "S").ToString.Trim & "%'")
                    If select_Net_des2Group.Length > 0 Then
                        If Val(astr(select_Net_des2Group(0).Item("Unit"), "D")) = 1 Then
                            Me.rb_yes.Checked = True
                        Else
                            Me.rb_No.Checked = True
                        End If
                        Me.rb_No.Tag = astr(select_Net_des2Group(0).Item("ID"), "I")

                    End If
                    Dim select_des As DataRow() = daa.Tables("TABLE_FinancialParameters").Select("Summary='itemCB_Financial_FS_Des2Group2_C1'")
                    If select_des.Length > 0 Then
                        Me.lbl_detail.Tag = astr(select_des(0).Item("ID"), "I")
                        _Detail = astr(select_des(0).Item("Description")).Trim
                    End If
                End If
            End If
            ' The thresholds are then recomputed from the current year's data rather than the
            ' previous year's. Unlike the load, this leaves wdataset set.
            FinancialParameter = New W23ACBLL.FinancialParameter_BLL()
            wdataset = SheetTables(FinancialParameter.GetData(flagC2, fyear, dy.FS))
            FinancialParameter = Nothing
            setvaluetotreceive()
        End If
        daa = Nothing
    End Sub

    ''' <summary>
    ''' Only maximizes the form. Data loading happens through sendoption, not through this Load
    ''' event.
    ''' </summary>
    Private Sub frm_FinParameterNew_Load1(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        WindowState = FormWindowState.Maximized
    End Sub

    Private Sub Exit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_Close.Click
        Close()
    End Sub

    ''' <summary>
    ''' Turns sheet protection on when the active cell lies in the guarded rows or column, waits one
    ''' second on the UI thread, and sends F5. Any other cell turns protection off, so protection
    ''' follows the cursor.
    ''' </summary>
    Private Sub xls_KeyDownEvent(ByVal sender As Object, ByVal e As AxMicrosoft.Office.Interop.Owc11.ISpreadsheetEventSink_KeyDownEvent) Handles xls.KeyDownEvent
        ' Because of Or, any cell in row orderFin._txt_q4, or anywhere in column
        ' orderFin._jan_01_Header_CE, takes this branch.
        If xls.ActiveCell.Row = orderFin._txt_q4 Or xls.ActiveCell.Column = orderFin._jan_01_Header_CE Then
            If xls.ActiveSheet.Protection.Enabled = False Then
                xls.ActiveSheet.Protection.Enabled = True
                Thread.Sleep(1000)
                SendKeys.Send("{F5}")
            End If
        ElseIf xls.ActiveCell.Row = orderFin._txt_q3 And xls.ActiveCell.Column = orderFin._jan_01_Header_CE Then
            If xls.ActiveSheet.Protection.Enabled = False Then
                xls.ActiveSheet.Protection.Enabled = True
                Thread.Sleep(1000)
                SendKeys.Send("{F5}")
            End If

        ElseIf xls.ActiveCell.Row = orderFin._txt_q2 And xls.ActiveCell.Column = orderFin._jan_01_Header_CE Then
            If xls.ActiveSheet.Protection.Enabled = False Then
                xls.ActiveSheet.Protection.Enabled = True
                Thread.Sleep(1000)
                SendKeys.Send("{F5}")
            End If
        ElseIf xls.ActiveCell.Column = orderFin._DESCRIPTION_CF And ((xls.ActiveCell.Row = orderFin._expenditure_addtional_CF) = True And (xls.ActiveCell.Row = orderFin._pollution_abatement_expenditure_CF) = True Or fyear = WC2013) Then
            If xls.ActiveSheet.Protection.Enabled = False Then
                xls.ActiveSheet.Protection.Enabled = True
                Thread.Sleep(1000)
                SendKeys.Send("{F5}")
            End If

        Else
            xls.ActiveSheet.Protection.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Opens the description dialog modally only when Yes is chosen; with No the user gets an
    ''' information message instead.
    ''' </summary>
    Private Sub btn_Nview_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1.Click
        If rb_yes.Checked = True Then
            Dim frmorderAC As New frm_Descrpititon
            frmorderAC.SendOption("Financial")
            frmorderAC.ShowDialog()
        Else
            Dim inserConfirmresult As DialogResult = MessageBox.Show(dy.msg_nhapsolieu_detail, dy.msg_title, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

    End Sub

    ''' <summary>
    ''' The selection moves to a fixed cell before checkinput and setinsert read the sheet.
    ''' </summary>
    Private Sub btn_save_Click1(ByVal sender As Object, ByVal e As EventArgs) Handles btn_save.Click
        Me.xls.ActiveSheet.Range(orderFin._txt_DoKhop_q1_CD).Select()

        If checkinput() = True Then


            setinsert()
        End If

    End Sub
    ''' <summary>
    ''' Compares the value in the orderFin._Descpite_CE cell with prenetcapbudgetrow plus
    ''' premanpowerrow. Above that sum a Yes/No warning appears, and Yes returns True. Example:
    ''' thresholds of 5000 and 12000 sum to 17000, so a value of 17500 raises the warning.
    ''' </summary>
    Private Function checkinput() As Boolean
        Dim val As Boolean = True
        If astr(Me.xls.ActiveSheet.Range(orderFin._Descpite_CE).Value(), "D") > prenetcapbudgetrow + premanpowerrow Then
            ' Over the limit, the save goes on only when the user answers Yes.
            val = False
            Dim inserConfirmresult As DialogResult = MessageBox.Show(dy.msg_canh_bao_loi_Manpower, dy.msg_title, MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
            If inserConfirmresult = DialogResult.Yes Then
                val = True
                Return True
            End If
        End If
        Return val
    End Function

    ''' <summary>
    ''' Choosing No discards the detail text, so the next save stores an empty FlagC1.
    ''' </summary>
    Private Sub rb_No_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rb_No.CheckedChanged
        If Me.rb_No.Checked Then
            _Detail = ""
        End If
    End Sub


    ''' <summary>
    ''' Protection is turned off before Export and stays off afterwards.
    ''' </summary>
    Private Sub btn_export_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_export.Click

        If Me.xls.ActiveSheet.Protection.Enabled = True Then
            Me.xls.ActiveSheet.Protection.Enabled = False
        End If
        Me.xls.Export()

    End Sub

    ''' <summary>
    ''' Keeps a single instance of frm_FinancialParameNew. A new one is made when none exists or the
    ''' old one is disposed; otherwise the open one gets focus. This form closes in every case.
    ''' </summary>
    Private Sub btn_Reg_in_FC_24_hour_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_NView.Click
        If dx.oFinancialParameNew Is Nothing Then
            dx.oFinancialParameNew = New frm_FinancialParameNew()
            dx.oFinancialParameNew.MdiParent = dx.MdiParent
            dx.oFinancialParameNew.sendoption(FSChoise)
            dx.oFinancialParameNew.Show()
        ElseIf dx.oFinancialParameNew.IsDisposed Then
            dx.oFinancialParameNew = New frm_FinancialParameNew()
            dx.oFinancialParameNew.MdiParent = dx.MdiParent
            dx.oFinancialParameNew.sendoption(FSChoise)
            dx.oFinancialParameNew.Show()
        Else
            dx.oFinancialParameNew.Focus()
        End If

        Me.Close()
    End Sub
    ''' <summary>
    ''' Wraps setRowspe in the wait form. The imported values exist only in the grid, and nothing is
    ''' stored until the user saves.
    ''' </summary>
    Private Sub btn_pvs_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_pvs.Click
        waitfrm = New frm_wait
        waitfrm.Show()
        Application.DoEvents()

        setRowspe()
        waitfrm.Close()
        Application.DoEvents()
        waitfrm.Dispose()
        Application.DoEvents()

    End Sub
    ''' <summary>
    ''' This form is closed before the next screen is requested from the parent.
    ''' </summary>
    Private Sub btn_next_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_next.Click
        Me.Close()
        Me.Hide()
        dx.MdiParent.frm_FinancialParameters_23ACA()

    End Sub

End Class
