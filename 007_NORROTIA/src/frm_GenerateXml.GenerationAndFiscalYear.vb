Imports W23ACBLL
Imports System.Xml
Imports System.Data.SqlClient

Partial Public Class frm_GenerateXml
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the fiscal table whose rows give the month names and fiscal ids for the fiscal-month
    ''' combo and for the lookups in fillcontrol.
    ''' </summary>
    Private FundsetupTable As DataSet
    ''' <summary>
    ''' Passed to the cls_Generatexml_Form23AC constructor, so it selects the period that gets
    ''' validated and written.
    ''' </summary>
    Private AccountingPeriodId As Integer
    ''' <summary>
    ''' Gates generation: when False the button only shows a message. When False, a change to
    ''' txt_Quotes also overwrites the constitution grid's value column.
    ''' </summary>
    Private ETlist As Boolean
    ''' <summary>
    ''' Its Schedule11 table is looked up by each label's Tag in fillcontrol.
    ''' </summary>
    Private AdditionalInfoTable As DataSet
    Private Delegate Sub ShowBusyFormDelegate()


    ''' <summary>
    ''' Shows a wait form, validates, then either writes the XML and opens the summary or opens the
    ''' error list. Either way this form is closed.
    ''' </summary>
    Private Sub btn_generate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_generate.Click
        If ETlist Then

            Dim objfrmwait As frm_wait
            Dim objgenerate As cls_Generatexml_Form23AC

            Dim XMLDir As String = Application.StartupPath & "\xml"
            ' The file name carries the current day in yyyyMMdd form, so two runs on the same day
            ' target the same path.
            Dim Datapath As String = Application.StartupPath & "\Result" & CStr(DateTime.Now.ToString("yyyyMMdd")) & ".xml"


            ' Validation and generation run on the UI thread. These DoEvents calls let the wait
            ' form paint before that work blocks the form.
            Application.DoEvents()
            objfrmwait = New frm_wait
            objfrmwait.Show()
            Application.DoEvents()
            objgenerate = New cls_Generatexml_Form23AC(AccountingPeriodId)
            ' GenerateXml runs only after Validate succeeds. On failure, ErrorSummary is shown
            ' instead of Summary.
            If objgenerate.Validate() Then
                objgenerate.GenerateXml(Datapath)
                objfrmwait.Close()
                Application.DoEvents()
                Dim objsum As New frm_ViewSummary
                objsum.MdiParent = frmMDIMain
                objsum.Sendoption(system_pubClassValue_CS, objgenerate.Summary, Datapath, XMLDir, "")
                objsum.Show()
                Application.DoEvents()
                Me.Close()
                Application.DoEvents()
            Else
                objfrmwait.Close()
                Application.DoEvents()
                ' This form is closed before the error list is shown. Exit Sub skips releasing
                ' objfrmwait below.
                Me.Close()
                Dim objsum As New frm_Validationsumlist
                objsum.MdiParent = frmMDIMain
                objsum.Sendoption(system_pubClassValue_CS, objgenerate.ErrorSummary)
                objsum.Show()
                Exit Sub
            End If
            objfrmwait = Nothing
        Else
            MessageBox.Show("Please Insert the Filer Account Details", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    ''' <summary>
    ''' Handles CellValueChanged despite its name. When a row's check cell (1) is True and
    ''' txt_Quotes is checked, an empty value cell (3) gets the quote value and selection moves to
    ''' cell 4. A cell that already has a value is left unchanged.
    ''' </summary>
    Private Sub Dgv_Quotes_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv_Quotes.CellValueChanged
        If CInt(e.RowIndex) >= 0 Then
            If dgv_Quotes.Rows(e.RowIndex).Cells(1).Value = True And txt_Quotes.Checked Then
                If dgv_Quotes.Rows(e.RowIndex).Cells(3).Value Is Nothing Then
                    dgv_Quotes.Rows(e.RowIndex).Cells(3).Value = txt_Quotes.Value
                    dgv_Quotes.Rows(e.RowIndex).Cells(4).Selected = 1
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Copies cell 3 of gvr into cell 5 of every constitution row whose cell 4 text equals cltype.
    ''' If several rows match, all of them are updated. If none match, the grid is unchanged.
    ''' </summary>
    Private Sub copytodgv(ByVal cltype As String, ByVal gvr As DataGridViewRow)
        Dim I As Integer
        For I = 0 To dgv_Constitution.Rows.Count - 1
            If CStrEx(dgv_Constitution.Rows(I).Cells(4).Value) = cltype Then
                dgv_Constitution.Rows(I).Cells(5).Value = gvr.Cells(3).Value
            End If
        Next
    End Sub

    Private Sub txt_Quotes_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_Quotes.ValueChanged
        If Not ETlist Then
            Dim I As Integer
            ' The loop is bounded by the smaller of the dgv_Quotes and dgv_Constitution row counts
            ' and writes dgv_Constitution rows at the same indices.
            For I = 0 To Math.Min(dgv_Quotes.Rows.Count, dgv_Constitution.Rows.Count) - 1
                dgv_Constitution.Rows(I).Cells(5).Value = txt_Quotes.Value
            Next
        End If
        ' The unquoted value always mirrors the quotes value, whatever ETlist is.
        txt_Unquotes.Value = txt_Quotes.Value
    End Sub

    Private Sub Frm_GenerateXml_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Bound to both checkboxes but reads only Chk_Auditor. Toggling the firm box acts only while
    ''' Chk_Auditor is checked, and then it clears and re-enables the signing and address fields.
    ''' </summary>
    Private Sub Chk_Auditor_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Chk_Auditor.CheckedChanged, Chk_Auditor_Firm.CheckedChanged
        If Chk_Auditor.Checked = True Then
            Me.M3D_Signing.Text = ""
            Me.M3T_Address.Text = ""
            Me.M3D_Signing.Enabled = True
            Me.M3T_Address.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Either box disables the two fields whether it was checked or unchecked. Their text is kept.
    ''' </summary>
    Private Sub chk_Auditor_Signing_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk_Auditor_Directors_Signing.CheckedChanged, Chk_Auditor_Signing.CheckedChanged
        Me.M3D_Signing.Enabled = False
        Me.M3T_Address.Enabled = False
    End Sub

    ''' <summary>
    ''' Same rule as the quotes grid, shifted to value cell 5 and focus cell 6.
    ''' </summary>
    Private Sub dgv_Constitution_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv_Constitution.CellValueChanged
        If CInt(e.RowIndex) >= 0 Then
            If dgv_Constitution.Rows(e.RowIndex).Cells(1).Value = True And txt_Quotes.Checked Then
                If dgv_Constitution.Rows(e.RowIndex).Cells(5).Value Is Nothing Then
                    dgv_Constitution.Rows(e.RowIndex).Cells(5).Value = txt_Quotes.Value
                    dgv_Constitution.Rows(e.RowIndex).Cells(6).Selected = 1
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds the combo's two parallel lists, so the month name at an index and the fiscal id at
    ''' the same index in ItemData describe one fiscal row.
    ''' </summary>
    Private Sub FillFiscalyearMonth()


        Me.cmbfiscalendmonth.Items.Clear()
        Me.cmbfiscalendmonth.ItemData.Clear()
        If FundsetupTable IsNot Nothing Then
            If FundsetupTable.Tables(strfiscaltable) IsNot Nothing Then
                Dim objrow As DataRow
                For Each objrow In FundsetupTable.Tables(strfiscaltable).Rows
                    Dim item1, item2 As Integer
                    item1 = Me.cmbfiscalendmonth.Items.Add(objrow(strmonth_name))
                    item2 = Me.cmbfiscalendmonth.ItemData.Add(objrow(strfiscalid))
                Next
            End If


        End If
        Me.cmbfiscalendmonth.SelectedIndex = 0


    End Sub
    ''' <summary>
    ''' Finds the Schedule11 row whose addnl_info_id equals lbl.Tag. From it, the combo shows the
    ''' month name of the matching fiscal year, and the combo's Tag gets that fiscal id even when no
    ''' fiscal row matches. Only the first matching row is used.
    ''' </summary>
    Private Sub fillcontrol(ByVal lbl As Label, ByRef ctnl As WebControl.WebCombo)
        If AdditionalInfoTable IsNot Nothing Then
            If AdditionalInfoTable.Tables(strSchedule11Table) IsNot Nothing Then
                Dim objinforows As DataRow() = AdditionalInfoTable.Tables(strSchedule11Table).Select("addnl_info_id=" & lbl.Tag & "")
                If objinforows.Length > 0 Then
                    If FundsetupTable.Tables(strfiscaltable) IsNot Nothing Then
                        If FundsetupTable.Tables(strfiscaltable).Rows.Count > 0 Then
                            Dim objFiscalrows As DataRow() = FundsetupTable.Tables(strfiscaltable).Select("fiscal_year_id=" & CStrEx(objinforows(0)(strfiscalid), "0"))
                            If objFiscalrows.Length > 0 Then
                                ctnl.Text = CStrEx(objFiscalrows(0)(strmonth_name))
                            End If
                        End If
                    End If
                    ctnl.Tag = objinforows(0)(strfiscalid)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns the last day of CurrentDate's month. Example: a mid-February date becomes 1 Feb,
    ''' then 1 Mar, and subtracting its Day (1) gives 28 or 29 Feb.
    ''' </summary>
    Private Function AddMonthstoDate(ByVal CurrentDate As DateTime) As DateTime
        Dim nextDate, secondmonth As DateTime
        nextDate = New Date(CurrentDate.Year, CurrentDate.Month, 1)
        secondmonth = nextDate.AddMonths(1)
        nextDate = secondmonth.AddDays(-(secondmonth.Day))
        Return nextDate
    End Function
    Private Sub DTP_Financial_ValueChanged1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DTP_Financial.ValueChanged
        ' Sets the voucher date to the end of the month eleven months after the financial date. An
        ' April date gives the last day of March the next year.
        DTP_Document_Voucher.Value = AddMonthstoDate(DTP_Financial.Value.AddMonths(11))
    End Sub

    ''' <summary>
    ''' Despite its name, this handles the constitution document date and copies it into the
    ''' certificate date.
    ''' </summary>
    Private Sub cmb_constitutionmonth_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtp_constitutiondoc.ValueChanged
        dtp_Constitutioncer.Value = dtp_constitutiondoc.Value
    End Sub


    Private Sub chk_Companyachted_Prev_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_Companyachted_Prev.CheckedChanged
        If chk_Companyachted_Prev.Checked = True Then
            dtp_cma_prev.Enabled = True
            dtp_cma_prev.Value = cmb_currentmonth.Value.Date.AddMonths(12)
            dtp_cma_prev.Checked = True
            dtp_annualreturn_prev.Enabled = True
            dtp_annualreturn_prev.Value = DTP_Financial.Value.Date.AddMonths(11)
            dtp_annualreturn_prev.Checked = True
        Else
            ' Unchecking clears and disables both previous-date pickers.
            dtp_cma_prev.Checked = False
            dtp_cma_prev.Enabled = False
            dtp_annualreturn_prev.Checked = False
            dtp_annualreturn_prev.Enabled = False
        End If
    End Sub

    Private Sub GroupBox1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox1.Enter
    End Sub
End Class
