Imports W23ACBLL.FinancialParameter_BLL

''' <summary>
''' Loads, shows and saves one year's financial parameters for the form type given to sendoption.
''' Load starts bkw_filldata, whose DoWork hands filldata back to the UI thread; filldata shows a
''' wait form, fills the boxes with FillData_DialogItem and then fill_data. Each label's Tag text is
''' the key under which its box's amount is read and written, and each box's own Tag carries the
''' stored row ID between load and save. Save_Form queues one entry per box, inserts them in one
''' call, and then reloads so the boxes and their IDs match what was stored.
''' </summary>
Public Class frm_FinancialParameters_23ACA
    Dim W_frm_wait As frm_wait
    Dim WebTxException As BrasatiaException.BrasatiaException
    ''' <summary>
    ''' Working year, copied from Common_BLL.WorkingYear in sendoption; it filters every load and is
    ''' written as Fyear on save.
    ''' </summary>
    Dim Myyear As Integer
    Dim oFinancialParameter As W23ACBLL.FinancialParameter_BLL
    Dim dtFinancialParameter As DataSet
    ''' <summary>
    ''' Form type from sendoption, passed to GetData and stored as FlagC2 on every saved entry, so
    ''' sendoption must run before Load starts the worker.
    ''' </summary>
    Dim m_FrmType As String
    Dim oFinancialTags As W23ACBLL.FinancialTag_BLL
    Dim dtFinancialTags As DataSet

    Public Sub sendoption(ByVal Frmtype As String)
        CenterToScreen()
        Me.Myyear = Common_BLL.WorkingYear
        Me.m_FrmType = Frmtype
    End Sub
    ''' <summary>
    ''' Runs on the UI thread through the delegate posted from bkw_filldata, so the DoEvents calls
    ''' are what let the wait form paint while the loads block.
    ''' </summary>
    Private Sub filldata()

        W_frm_wait = New frm_wait()
        W_frm_wait.Show()
        Application.DoEvents()
        FillData_DialogItem()
        ' Runs after FillData_DialogItem, so any value it finds overwrites what that method put in
        ' the same box.
        fill_data()
        W_frm_wait.Close()
        Application.DoEvents()
        W_frm_wait.Dispose()
        Application.DoEvents()

    End Sub

    Private Sub fill_data()
        Try

            Me.oFinancialTags = New W23ACBLL.FinancialTag_BLL()
            ' The tag rows are filtered by tag name and by FlagC2 equal to Common_BLL.IsValvarix(),
            ' and the first match's FlagNum1 is shown.
            Me.dtFinancialTags = Me.oFinancialTags.GetData(Me.Myyear, Common_BLL.DBCompany)
            Me.oFinancialTags = Nothing
            Dim foundRows() As DataRow
            foundRows = dtFinancialTags.Tables(NORROTIA.W23ACEntity.cShareCapital_ENT.Tablename).Select(W23ACBLL.FinancialTag_BLL.cFinancialTag.TagName & "='" + NORROTIA.W23ACEntity.cFinancialParameter_ENT.cFinancialParameter.ForeignExchangeGainorlossesinincomestatement & "' and " & W23ACBLL.FinancialTag_BLL.cFinancialTag.FlagC2 & "=" & Common_BLL.IsValvarix())
            ' When no row matches, foundRows(0) throws; the empty Catch below ends the method, and
            ' the box keeps its earlier value.
            txt_earn_per_shr_basic.Text = CStr(foundRows(0).Item(NORROTIA.W23ACEntity.cFinancialParameter_ENT.cFinancialParameter.FlagNum1))

            foundRows = dtFinancialTags.Tables(NORROTIA.W23ACEntity.cShareCapital_ENT.Tablename).Select(W23ACBLL.FinancialTag_BLL.cFinancialTag.TagName & "='" + NORROTIA.W23ACEntity.cFinancialParameter_ENT.cFinancialParameter.NetForeignExchangeGainorlosses & "' and " & W23ACBLL.FinancialTag_BLL.cFinancialTag.FlagC2 & "=" & Common_BLL.IsValvarix())
            txt_earn_per_shr_diluted.Text = CStr(foundRows(0).Item(NORROTIA.W23ACEntity.cFinancialParameter_ENT.cFinancialParameter.FlagNum1))

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Fills every box from one GetData call for the form type, year and company; the fill_text
    ''' helpers read dtFinancialParameter, so they only work between the load and the release at the
    ''' end of this method.
    ''' </summary>
    Private Sub FillData_DialogItem()
        Me.oFinancialParameter = New W23ACBLL.FinancialParameter_BLL
        Me.dtFinancialParameter = Me.oFinancialParameter.GetData(m_FrmType, Myyear, Common_BLL.DBCompany)
        Me.oFinancialParameter = Nothing
        ' If the DataSet or either table is missing or empty, the matching boxes keep whatever
        ' text they already had.
        If Not Me.dtFinancialParameter Is Nothing Then
            If Not Me.dtFinancialParameter.Tables(cFinancialParameter.Tablename) Is Nothing Then
                If Me.dtFinancialParameter.Tables(cFinancialParameter.Tablename).Rows.Count > 0 Then

                    fill_text(Me.lbl_proposed_dividen.Tag.ToString(), Me.txt_proposed_dividen)
                    fill_text(Me.lbl_proposed_dividen_percent.Tag.ToString(), Me.txt_proposed_dividen_percent)
                    fill_text(Me.lbl_earn_per_shr_basic.Tag.ToString(), Me.txt_earn_per_shr_basic)
                    fill_text(Me.lbl_earn_per_shr_diluted.Tag.ToString(), Me.txt_earn_per_shr_diluted)
                    fill_text(Me.lbl_reven_subs_grant_recvd_govt_auth.Tag.ToString(), Me.txt_reven_subs_grant_recvd_govt_auth)
                    fill_text(Me.lbl_rent_paid.Tag.ToString(), Me.txt_rent_paid)
                    fill_text(Me.lbl_consumption_stores_spare_parts.Tag.ToString(), Me.txt_consumption_stores_spare_parts)
                    fill_text(Me.lbl_grss_val_trans_related_parties.Tag.ToString(), Me.txt_grss_val_trans_related_parties)
                    fill_text(Me.lbl_band_debt_related_parties.Tag.ToString(), Me.txt_band_debt_related_parties)
                    fill_text(Me.lbl_income_forgn_curr.Tag.ToString(), Me.txt_income_forgn_curr)
                    fill_text(Me.lbl_expend_forgn_curr.Tag.ToString(), Me.txt_expend_forgn_curr)

                End If


            End If
            If Not Me.dtFinancialParameter.Tables(cFinancialParameter_Memo.Tablename) Is Nothing Then
                If Me.dtFinancialParameter.Tables(cFinancialParameter_Memo.Tablename).Rows.Count > 0 Then

                    ' Memo rows are matched by these fixed tag texts, not by a label's Tag.
                    fill_text_Memo("صافي مكاسب / خسارة صرف العملات الاجنبية", Me.txt_income_forgn_curr)
                    fill_text_Memo("صافي مكاسب / خسارة الفوائد", Me.txt_expend_forgn_curr)

                End If


            End If
        End If

        ' Releasing the DataSet means any later call to fill_text, fill_text_Memo or
        ' Fill_Text_String must be preceded by a new load.
        Me.dtFinancialParameter = Nothing
    End Sub
    Private Sub Fill_Text_String(ByVal _Tagname As String, ByVal _Txt As TextBox)
        Dim foundRows() As DataRow
        foundRows = Me.dtFinancialParameter.Tables(cFinancialParameter.Tablename).Select(cFinancialParameter.TagName & "='" + _Tagname.Trim() & "'")
        If foundRows.Length > 0 Then
            _Txt.Text = CStr(foundRows(0).Item(cFinancialParameter.ValueString)).Trim()
            ' The row ID stored in the Tag is what AddFinancialParameter and
            ' AddFinancialParameter_Memo later send back as ID.
            _Txt.Tag = CheckValue(foundRows(0).Item(cFinancialParameter.ID), "0")
        End If
    End Sub

    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Escape reaches this handler from any focused box because the designer sets KeyPreview to
    ''' True.
    ''' </summary>
    Private Sub frm_FinancialParameters_23ACA_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = System.Windows.Forms.Keys.Escape Then
            Me.Close()
        End If
    End Sub
    ''' <summary>
    ''' Queues one entry on oFinancialParameter and does not write it; Save_Form creates that object
    ''' first and commits everything with Insert.
    ''' </summary>
    Private Sub AddFinancialParameter_Memo(ByVal _Tagname As String, ByVal _Txt As TextBox)
        ' The ID comes from the box's Tag set during load, with 0 when no Tag was stored.
        Me.oFinancialParameter.Data_FinancialParameters.ID = CInt(CheckValue(_Txt.Tag, "0"))
        Me.oFinancialParameter.Data_FinancialParameters.Fyear = Me.Myyear
        ' Val reads only the leading numeric part of the text and returns 0 for text that does not
        ' start with a number.
        Me.oFinancialParameter.Data_FinancialParameters.Amount = Val(_Txt.Text)
        Me.oFinancialParameter.Data_FinancialParameters.FlagC2 = Me.m_FrmType
        Me.oFinancialParameter.Data_FinancialParameters.TagName = _Tagname
        Me.oFinancialParameter.AddFinancialParameter()
    End Sub
    Private Sub AddFinancialParameter(ByVal _Tagname As String, ByVal _Txt As TextBox)
        Me.oFinancialParameter.Data_FinancialParameters.ID = CInt(CheckValue(_Txt.Tag, "0"))
        Me.oFinancialParameter.Data_FinancialParameters.Fyear = Me.Myyear
        Me.oFinancialParameter.Data_FinancialParameters.FlagC1 = _Txt.Text.Trim()

        Me.oFinancialParameter.Data_FinancialParameters.TagName = _Tagname
        Me.oFinancialParameter.Data_FinancialParameters.FlagC2 = Me.m_FrmType
        Me.oFinancialParameter.AddFinancialParameter()
    End Sub
    ''' <summary>
    ''' Looks up the first main-table row whose FlagC1 equals the tag text, shows its FlagNum1 with
    ''' two decimals, and stores its ID in the box's Tag.
    ''' </summary>
    Private Sub fill_text(ByVal _Tagname As String, ByVal _Txt As TextBox)
        Dim foundRows() As DataRow
        Dim _Amount As Double
        Dim _ID As Integer
        foundRows = Me.dtFinancialParameter.Tables(cFinancialParameter.Tablename). _
        Select(NORROTIA.W23ACEntity.cFinancialParameter_ENT.cFinancialParameter.FlagC1 & "='" + _Tagname.Trim() + "'")
        _Amount = 0
        _ID = 0
        If foundRows.Length > 0 Then
            _Amount = CDbl(CheckValue(foundRows(0).Item(NORROTIA.W23ACEntity.cFinancialParameter_ENT.cFinancialParameter.FlagNum1), "0"))
            _ID = CInt(CheckValue(foundRows(0).Item(cFinancialParameter.ID), "0"))
        End If
        ' With no match, the box shows 0 formatted as n2 and its Tag becomes 0; a FlagNum1 of
        ' 1234.5 shows as 1,234.50 under a culture that uses a comma as the group separator.
        _Txt.Text = _Amount.ToString("n2")
        _Txt.Tag = _ID
    End Sub
    ''' <summary>
    ''' Same lookup as fill_text but against the memo table, and it leaves the box's Tag unchanged.
    ''' </summary>
    Private Sub fill_text_Memo(ByVal _Tagname As String, ByVal _Txt As TextBox)
        Dim foundRows() As DataRow
        Dim _Amount As Double
        Dim _ID As Integer
        foundRows = Me.dtFinancialParameter.Tables(cFinancialParameter_Memo.Tablename).Select(NORROTIA.W23ACEntity.cFinancialParameter_ENT.cFinancialParameter.FlagC1 & "='" + _Tagname.Trim() + "'")
        _Amount = 0
        _ID = 0
        If foundRows.Length > 0 Then
            _Amount = CDbl(CheckValue(foundRows(0).Item(NORROTIA.W23ACEntity.cFinancialParameter_ENT.cFinancialParameter_Memo.FlagNum1), "0"))
        End If
        _Txt.Text = _Amount.ToString("n2")
    End Sub
    Private Sub frm_FinancialParameters_23ACA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_save.Click
        If CheckFields() = False Then
            Exit Sub
        Else
            Save_Form()
        End If

    End Sub
    Private Function CheckFields() As Boolean
        Return True
    End Function
    Private Sub Save_Form()
        W_frm_wait = New frm_wait()
        W_frm_wait.Show()
        Application.DoEvents()

        WebTxException = BrasatiaException.BrasatiaException.getNewObject()
        Me.oFinancialParameter = New W23ACBLL.FinancialParameter_BLL()
        ' Each entry is keyed by its label's Tag text, matching the key fill_text uses to read it
        ' back.
        Me.AddFinancialParameter_Memo(Me.lbl_proposed_dividen.Tag.ToString(), txt_proposed_dividen)
        Me.AddFinancialParameter_Memo(Me.lbl_proposed_dividen_percent.Tag.ToString(), txt_proposed_dividen_percent)
        Me.AddFinancialParameter_Memo(Me.lbl_earn_per_shr_basic.Tag.ToString(), txt_earn_per_shr_basic)
        Me.AddFinancialParameter_Memo(Me.lbl_earn_per_shr_diluted.Tag.ToString(), txt_earn_per_shr_diluted)
        Me.AddFinancialParameter_Memo(Me.lbl_income_forgn_curr.Tag.ToString(), txt_income_forgn_curr)
        Me.AddFinancialParameter_Memo(Me.lbl_expend_forgn_curr.Tag.ToString(), txt_expend_forgn_curr)
        Me.AddFinancialParameter_Memo(Me.lbl_reven_subs_grant_recvd_govt_auth.Tag.ToString(), txt_reven_subs_grant_recvd_govt_auth)
        Me.AddFinancialParameter_Memo(Me.lbl_rent_paid.Tag.ToString(), txt_rent_paid)
        Me.AddFinancialParameter_Memo(Me.lbl_consumption_stores_spare_parts.Tag.ToString(), txt_consumption_stores_spare_parts)
        Me.AddFinancialParameter_Memo(Me.lbl_grss_val_trans_related_parties.Tag.ToString(), txt_grss_val_trans_related_parties)
        Me.AddFinancialParameter_Memo(Me.lbl_band_debt_related_parties.Tag.ToString(), txt_band_debt_related_parties)
        ' All queued entries go to the database in this single Insert; on failure, the error text
        ' collected in WebTxException is shown.
        If Me.oFinancialParameter.Insert(WebTxException, Common_BLL.DBCompany) = True Then
            Me.Insert_AddAdditionalinfo()
            ' Reloading replaces and then clears oFinancialParameter, so it has to come after
            ' Insert; it also refreshes every box's Tag with the stored ID.
            Me.FillData_DialogItem()
            W_frm_wait.Close()
            Application.DoEvents()

            Dim Str As DialogResult
            Str = MessageBox.Show(NORROTIA.cLanguage.RecordSaved, Common_BLL.MsgTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)

        Else
            W_frm_wait.Close()
            Application.DoEvents()

            Dim Str As DialogResult
            Str = MessageBox.Show(WebTxException.DatabaseError, Common_BLL.MsgTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
        Me.oFinancialParameter = Nothing
        W_frm_wait.Dispose()
        Application.DoEvents()
    End Sub
    Private Sub Insert_AddAdditionalinfo()
    End Sub

    ''' <summary>
    ''' The worker thread only marshals filldata to the UI thread: Invoke blocks until filldata
    ''' finishes, and BeginInvoke posts it without waiting.
    ''' </summary>
    Private Sub frm_FinancialParameters_23ACA_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bkw_filldata.DoWork
        If Me.InvokeRequired = True Then
            Dim d As New SetcontrolThreadCallback(AddressOf filldata)
            Dim o As Object = Me.Invoke(d)
        Else
            Dim result As IAsyncResult = Me.BeginInvoke(New SetcontrolThreadCallback(AddressOf filldata))
        End If

    End Sub
    Private Delegate Sub SetcontrolThreadCallback()

    Private Sub frm_FinancialParameters_23ACA_Closing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' CancelAsync only sets the worker's cancellation flag when it is still running.
        If bkw_filldata.IsBusy = True Then
            bkw_filldata.CancelAsync()
        End If

    End Sub

    Private Sub frm_FinancialParameters_23ACA_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        Me.WindowState = FormWindowState.Maximized
        Me.bkw_filldata.RunWorkerAsync()
        ' The previous and next buttons are shown only when Common_BLL.W_VerBal is True.
        If Common_BLL.W_VerBal = False Then
            bin_prev.Visible = False
            btn_next.Visible = False

        End If
    End Sub

    ''' <summary>
    ''' Closes this screen and opens the balance-sheet step through a new frm_selectFormat.
    ''' </summary>
    Private Sub bin_prev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bin_prev.Click
        Me.Close()
        Me.Hide()
        Dim OShareCapital As New frm_selectFormat
        OShareCapital.Balmcesheet()
    End Sub

    ''' <summary>
    ''' Closes this screen and opens the share-capital screen through gpMDIForm.
    ''' </summary>
    Private Sub btn_next_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_next.Click
        Me.Close()
        Me.Hide()
        NORROTIA.W23ACEntity.gpMDIForm.Frm_ShareCapital()

    End Sub
End Class
