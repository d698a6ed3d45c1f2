Partial Public Class Frm_genrateMGT7
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Business object whose data_Holiday record is refilled and passed to AddHoliday once per
    ''' worksheet row in SaveHolidayData.
    ''' </summary>
    Private ewo As W23ACBLL.GeneralInfo_BLL

    ''' <summary>
    ''' Copied into data_Holiday.Fyear for every row that SaveHolidayData sends.
    ''' </summary>
    Private ewq As Integer
    ''' <summary>
    ''' Last worksheet row SaveHolidayData reads: rows 17 through this value are saved, and nothing
    ''' is saved when it is below 17.
    ''' </summary>
    Private exb As Integer
    ''' <summary>
    ''' Last worksheet row the holiday binders blank out before refilling. Clearing starts at row
    ''' 20, so a value below 20 clears nothing.
    ''' </summary>
    Private exf As Integer
    ''' <summary>
    ''' Option lists returned by GetData_FormMGT, reloaded each time BindComboColumns runs.
    ''' </summary>
    Private exg As DataSet
    ''' <summary>
    ''' Current-year rows read by the BindCurrent methods. Tables are looked up by name, but the
    ''' DataSet itself must be set before any of them runs.
    ''' </summary>
    Private exh As DataSet
    ''' <summary>
    ''' Previous-year rows read by the BindPrevious methods under the same table names as exh.
    ''' </summary>
    Private eyb As DataSet

    ''' <summary>
    ''' Runs on every CheckedChanged, so both checking and unchecking the box send the rows to
    ''' AddHoliday.
    ''' </summary>
    Private Sub SaveHolidayData() Handles ChkSaveHoliday.CheckedChanged

        ' One shared data_Holiday record is overwritten field by field and handed to AddHoliday
        ' per row, so each call carries only that row's values.
        For i As Integer = 17 To exb
            ewo.data_Holiday.Fyear = ewq

            ' Columns B, I, C, E and K are the same cells the holiday binders write, so rows
            ' loaded from a year's table save back into matching fields.
            ewo.data_Holiday.Id = W23ACBLL.CommonBLL.ChkIntNullvalue(CType(Me.OWC112.ActiveSheet("B" & i), Microsoft.Office.Interop.Owc11._Range).Value, "id")
            ewo.data_Holiday.CIN = W23ACBLL.CommonBLL.ChkStringNullvalue(CType(Me.OWC112.ActiveSheet("I" & i), Microsoft.Office.Interop.Owc11._Range).Value, "")
            ewo.data_Holiday.ComName = W23ACBLL.CommonBLL.ChkStringNullvalue(CType(Me.OWC112.ActiveSheet("C" & i), Microsoft.Office.Interop.Owc11._Range).Value, "")
            ewo.data_Holiday.Holiding = W23ACBLL.CommonBLL.ChkStringNullvalue(CType(Me.OWC112.ActiveSheet("E" & i), Microsoft.Office.Interop.Owc11._Range).Value, "")
            ewo.data_Holiday.FlagN1 = W23ACBLL.CommonBLL.ChkDoubleNullvalue(CType(Me.OWC112.ActiveSheet("K" & i), Microsoft.Office.Interop.Owc11._Range).Value, "")
            ewo.AddHoliday()
        Next
    End Sub
    ''' <summary>
    ''' Toggling between the two buttons raises CheckedChanged on both, so this runs twice. Because
    ''' the column is cleared first, the list ends up the same either way.
    ''' </summary>
    Private Sub BindComboColumns() Handles RbShareYes.CheckedChanged, RbShareNo.CheckedChanged
        Dim obj As New W23ACBLL.XMLdata_BLL
        exg = obj.GetData_FormMGT()
        obj = Nothing

        Dim colc1_2 As DataGridViewComboBoxColumn = CType(Me.Dgvbs_ownership.Columns(3), DataGridViewComboBoxColumn)
        ' Both variables reference column 3, so the list is cleared once and then gets two
        ' "---Select---" entries, followed by the ownership values and then the designation
        ' values.
        Dim colc1_3 As DataGridViewComboBoxColumn = CType(Me.Dgvbs_ownership.Columns(3), DataGridViewComboBoxColumn)

        colc1_2.Items.Clear()
        colc1_2.Items.Add("---Select---")

        Dim idx As Integer = colc1_3.Items.Add("---Select---")

        Dim dr As DataRow
        Dim dr2 As DataRow
        ' A missing DataSet or a missing table skips only its own items, and the column keeps its
        ' "---Select---" entries.
        If Not exg Is Nothing Then

            If Not exg.Tables("tbl_Bindbs_ownership") Is Nothing Then
                For Each dr In exg.Tables("tbl_Bindbs_ownership").Rows
                    Dim idxs As Integer = colc1_2.Items.Add(W23ACBLL.CommonBLL.ChkStringNullvalue(dr("ownership"), ""))
                Next
            End If

            If Not exg.Tables("tbl_Bindbs_Pshare") Is Nothing Then
                For Each dr2 In exg.Tables("tbl_Bindbs_Pshare").Rows
                    colc1_3.Items.Add(W23ACBLL.CommonBLL.ChkStringNullvalue(dr2("Designation"), ""))
                Next
            End If

        End If
    End Sub
    ''' <summary>
    ''' Loads all three previous-year sections. When cbEsop is checked, the fee grid just filled
    ''' from eyb is emptied again and disabled.
    ''' </summary>
    Private Sub Rbpre_Click() Handles Rbpre.Click
        BindPreviousSE()
        BindPreviousOwnership()
        BindPreviousHoliday()
        If cbEsop.Checked = True Then
            Me.DvSE.Rows.Clear()
            Me.DvSE.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Same as Rbpre_Click but from exh. When cbEsop is checked, the fee grid is emptied but left
    ''' enabled.
    ''' </summary>
    Private Sub Rbcur_Click() Handles Rbcur.Click
        BindCurrentSE()
        BindCurrentOwnership()
        BindCurrentHoliday()
        If cbEsop.Checked = True Then
            Me.DvSE.Rows.Clear()
            Me.DvSE.Enabled = True
        End If
    End Sub
    Private Sub BindPreviousSE() Handles BtnPreviousSE.Click
        ' Clearing first means an empty or missing table leaves the grid empty. It also keeps idx
        ' in step with Rows.Add: in an empty grid the Nth added row sits at index N-1.
        Me.DvSE.Rows.Clear()
        Dim dr As DataRow
        ' Only the table is tested, so eyb must already hold a DataSet when this runs.
        If Me.eyb.Tables("tbl_LoneBackup") Is Nothing Then Exit Sub
        If Me.eyb.Tables("tbl_LoneBackup").Rows.Count <= 0 Then Exit Sub

        Dim idx As Integer = 0
        For Each dr In Me.eyb.Tables("tbl_LoneBackup").Rows
            Dim d As Integer = Me.DvSE.Rows.Add()

            ' Fee nature, document number and amount fill columns 0 to 2, all converted to
            ' strings, so the amount is stored as text.
            DvSE.Rows(idx).Cells(0).Value = W23ACBLL.CommonBLL.ChkStringNullvalue(dr("SECP_FEE_NATURE"), "")
            DvSE.Rows(idx).Cells(1).Value = W23ACBLL.CommonBLL.ChkStringNullvalue(dr("SECP_FEE_DOCNO"), "")
            DvSE.Rows(idx).Cells(2).Value = W23ACBLL.CommonBLL.ChkStringNullvalue(dr("SECP_FEE_AMT"), "")


            idx = idx + 1
        Next

    End Sub
    Private Sub BindCurrentSE() Handles BtnCurrentSE.Click
        ' Mirrors BindPreviousSE but reads exh, so the same clearing and index rules apply.
        Me.DvSE.Rows.Clear()
        Dim dr As DataRow
        If Me.exh.Tables("tbl_LoneBackup") Is Nothing Then Exit Sub
        If Me.exh.Tables("tbl_LoneBackup").Rows.Count <= 0 Then Exit Sub

        Dim idx As Integer = 0
        For Each dr In Me.exh.Tables("tbl_LoneBackup").Rows
            Me.DvSE.Rows.Add()

            DvSE.Rows(idx).Cells(0).Value = W23ACBLL.CommonBLL.ChkStringNullvalue(dr("SECP_FEE_NATURE"), "")
            DvSE.Rows(idx).Cells(1).Value = W23ACBLL.CommonBLL.ChkStringNullvalue(dr("SECP_FEE_DOCNO"), "")
            DvSE.Rows(idx).Cells(2).Value = W23ACBLL.CommonBLL.ChkStringNullvalue(dr("SECP_FEE_AMT"), "")


            idx = idx + 1
        Next

    End Sub
    Private Sub BindCurrentOwnership() Handles BtnCurrentOwnership.Click
        ' Cleared before the checks, so an absent or empty table leaves the grid empty rather than
        ' showing the previous load.
        Me.Dgvbs_ownership.Rows.Clear()
        If Me.exh.Tables("tbl_Binddgvbs_ownership") Is Nothing Then Exit Sub
        If Me.exh.Tables("tbl_Binddgvbs_ownership").Rows.Count <= 0 Then Exit Sub
        Dim dr As DataRow
        Dim idx As Integer = 0
        For Each dr In Me.exh.Tables("tbl_Binddgvbs_ownership").Rows

            Dim d As Integer = Me.Dgvbs_ownership.Rows.Add()
            Dgvbs_ownership.Rows(idx).Cells(0).Value = W23ACBLL.CommonBLL.ChkStringNullvalue(dr("holdr_name"), "")
            Dgvbs_ownership.Rows(idx).Cells(1).Value = W23ACBLL.CommonBLL.ChkStringNullvalue(dr("Folio_number"), "")
            Dgvbs_ownership.Rows(idx).Cells(2).Value = W23ACBLL.CommonBLL.ChkStringNullvalue(dr("number_share"), "")
            ' Column 3, the combo column filled by BindComboColumns, is left unset. Column 4
            ' carries the row's Id.
            Dgvbs_ownership.Rows(idx).Cells(4).Value = W23ACBLL.CommonBLL.ChkStringNullvalue(dr("Id"), "")


            idx = idx + 1
        Next
    End Sub
    Private Sub BindPreviousOwnership() Handles BtnPreviousOwnership.Click
        ' Mirrors BindCurrentOwnership but reads eyb.
        Me.Dgvbs_ownership.Rows.Clear()
        If Me.eyb.Tables("tbl_Binddgvbs_ownership") Is Nothing Then Exit Sub
        If Me.eyb.Tables("tbl_Binddgvbs_ownership").Rows.Count <= 0 Then Exit Sub
        Dim dr As DataRow
        Dim idx As Integer = 0
        For Each dr In Me.eyb.Tables("tbl_Binddgvbs_ownership").Rows

            Dim d As Integer = Me.Dgvbs_ownership.Rows.Add()
            Dgvbs_ownership.Rows(idx).Cells(0).Value = W23ACBLL.CommonBLL.ChkStringNullvalue(dr("holdr_name"), "")
            Dgvbs_ownership.Rows(idx).Cells(1).Value = W23ACBLL.CommonBLL.ChkStringNullvalue(dr("Folio_number"), "")
            Dgvbs_ownership.Rows(idx).Cells(2).Value = W23ACBLL.CommonBLL.ChkStringNullvalue(dr("number_share"), "")
            Dgvbs_ownership.Rows(idx).Cells(4).Value = W23ACBLL.CommonBLL.ChkStringNullvalue(dr("Id"), "")


            idx = idx + 1
        Next
    End Sub
    Private Sub BindPreviousHoliday()
        ' Blanks columns L, I, C, E, K and B for rows 20 through exf. Column L is cleared here but
        ' never written by this method.
        For i = 20 To exf
            CType(Me.OWC112.ActiveSheet("L" & i), Microsoft.Office.Interop.Owc11._Range).Value = ""
            CType(Me.OWC112.ActiveSheet("I" & i), Microsoft.Office.Interop.Owc11._Range).Value = ""
            CType(Me.OWC112.ActiveSheet("C" & i), Microsoft.Office.Interop.Owc11._Range).Value = ""
            CType(Me.OWC112.ActiveSheet("E" & i), Microsoft.Office.Interop.Owc11._Range).Value = ""
            CType(Me.OWC112.ActiveSheet("K" & i), Microsoft.Office.Interop.Owc11._Range).Value = ""
            CType(Me.OWC112.ActiveSheet("B" & i), Microsoft.Office.Interop.Owc11._Range).Value = ""
        Next
        ' Filling starts at row 17, the first row SaveHolidayData reads. For example, three table
        ' rows land in rows 17, 18 and 19.
        Dim idx As Integer = 17
        If Not eyb.Tables("Tbl_Holiday") Is Nothing Then
            ' An empty table exits here, and a missing table skips the whole block, so the sheet
            ' keeps only what the clearing loop left.
            If Not eyb.Tables("Tbl_Holiday").Rows.Count > 0 Then Exit Sub

            Dim dr As DataRow
            For Each dr In eyb.Tables("Tbl_Holiday").Rows
                ' A failing cell write is swallowed and idx still advances. Later rows keep their
                ' positions, and the failed row's remaining cells keep their old values.
                Try
                    CType(Me.OWC112.ActiveSheet("I" & idx), Microsoft.Office.Interop.Owc11._Range).Value = W23ACBLL.CommonBLL.ChkStringNullvalue(dr("CIN"), "")
                    CType(Me.OWC112.ActiveSheet("C" & idx), Microsoft.Office.Interop.Owc11._Range).Value = W23ACBLL.CommonBLL.ChkStringNullvalue(dr("ComName"), "")
                    ' E and K go through the double helper and B through the integer helper. The
                    ' other columns are written as strings.
                    CType(Me.OWC112.ActiveSheet("E" & idx), Microsoft.Office.Interop.Owc11._Range).Value = W23ACBLL.CommonBLL.ChkDoubleNullvalue(dr("HolidingNumber"), "")
                    CType(Me.OWC112.ActiveSheet("K" & idx), Microsoft.Office.Interop.Owc11._Range).Value = W23ACBLL.CommonBLL.ChkDoubleNullvalue(dr("FlagN1"), "")
                    CType(Me.OWC112.ActiveSheet("B" & idx), Microsoft.Office.Interop.Owc11._Range).Value = W23ACBLL.CommonBLL.ChkIntNullvalue(dr("Id"), "")

                Catch ex As Exception
                End Try
                idx = idx + 1
            Next
        End If
    End Sub
    Private Sub BindCurrentHoliday() Handles BtnCurrentHoliday.Click
        ' Same clearing range as BindPreviousHoliday, driven by exf.
        For i = 20 To exf
            CType(Me.OWC112.ActiveSheet("L" & i), Microsoft.Office.Interop.Owc11._Range).Value = ""
            CType(Me.OWC112.ActiveSheet("I" & i), Microsoft.Office.Interop.Owc11._Range).Value = ""
            CType(Me.OWC112.ActiveSheet("C" & i), Microsoft.Office.Interop.Owc11._Range).Value = ""
            CType(Me.OWC112.ActiveSheet("E" & i), Microsoft.Office.Interop.Owc11._Range).Value = ""
            CType(Me.OWC112.ActiveSheet("K" & i), Microsoft.Office.Interop.Owc11._Range).Value = ""
            CType(Me.OWC112.ActiveSheet("B" & i), Microsoft.Office.Interop.Owc11._Range).Value = ""
        Next
        ' Current-year rows from exh start at the same row 17 that SaveHolidayData reads.
        Dim idx As Integer = 17
        If Not exh.Tables("Tbl_Holiday") Is Nothing Then
            If Not exh.Tables("Tbl_Holiday").Rows.Count > 0 Then Exit Sub

            Dim dr As DataRow
            For Each dr In exh.Tables("Tbl_Holiday").Rows
                ' As in BindPreviousHoliday, an error on one row is swallowed and does not shift
                ' the rows after it.
                Try
                    CType(Me.OWC112.ActiveSheet("I" & idx), Microsoft.Office.Interop.Owc11._Range).Value = W23ACBLL.CommonBLL.ChkStringNullvalue(dr("CIN"), "")
                    CType(Me.OWC112.ActiveSheet("C" & idx), Microsoft.Office.Interop.Owc11._Range).Value = W23ACBLL.CommonBLL.ChkStringNullvalue(dr("ComName"), "")
                    CType(Me.OWC112.ActiveSheet("E" & idx), Microsoft.Office.Interop.Owc11._Range).Value = W23ACBLL.CommonBLL.ChkDoubleNullvalue(dr("HolidingNumber"), "")
                    CType(Me.OWC112.ActiveSheet("K" & idx), Microsoft.Office.Interop.Owc11._Range).Value = W23ACBLL.CommonBLL.ChkDoubleNullvalue(dr("FlagN1"), "")
                    CType(Me.OWC112.ActiveSheet("B" & idx), Microsoft.Office.Interop.Owc11._Range).Value = W23ACBLL.CommonBLL.ChkIntNullvalue(dr("Id"), "")

                Catch ex As Exception
                End Try
                idx = idx + 1
            Next
        End If
    End Sub

End Class
