Imports BrasatiaException.BrasatiaException
Imports W23ACBLL
Imports WebUtilCs


''' <summary>
''' Lets the user enter, for one fiscal year, opening cash, permitted receipts, permitted payments
''' and bank deposits in two columns (SBN and OtherDn), and keeps the closing cash and the Tot
''' column recomputed as they type. On load, a BackgroundWorker sends FillData back to the UI
''' thread, which reads the year's rows through AOC4_SBN_BLL and puts each one into its box by
''' element name. The element name is the Tag of a row label plus a column suffix. TextChanged
''' handlers cascade: an input refreshes its row total and its column's closing cash, and that in
''' turn refreshes the total closing cash. Saving sends all fifteen boxes as separate records, each
''' carrying the ID held in the box's Tag, then reloads so the Tags hold the stored IDs. sendoption
''' must run before the form loads, because it sets the year used by both load and save.
''' </summary>
Public Class frm_DetlSpecBnkNotes
    ''' <summary>
    ''' Wait window shown during load and save; a new instance is created each time and disposed at
    ''' the end of FillData or SaveData.
    ''' </summary>
    Private frm_wait As frm_wait
    ''' <summary>
    ''' Error holder passed to Insert; on failure its DatabaseError text is shown to the user. A new
    ''' one is obtained on every save.
    ''' </summary>
    Private gwebtelEccError As BrasatiaException.BrasatiaException

    ''' <summary>
    ''' Fiscal year that filters the loaded rows and is stamped on every saved record; it stays 0
    ''' unless sendoption runs first.
    ''' </summary>
    Dim n_fy As Integer
    ''' <summary>
    ''' Created fresh in OpenForm and in SaveData and set to Nothing afterwards, so it is only valid
    ''' inside those calls; detail_data_AOC5_ProvAmor_BnkNot relies on SaveData having created it.
    ''' </summary>
    Dim mgo_AOC4_SBN_BLL As AOC4_SBN_BLL
    Dim mgo_Parameter_BLL As FinancialParameter_BLL
    ''' <summary>
    ''' Holds the loaded DataSet only while OpenForm runs; fetch_data_from_Datasource reads it, so
    ''' it must be called before OpenForm clears it.
    ''' </summary>
    Dim mds_Data As DataSet
    Dim mstr_frmTyp As String

    ''' <summary>
    ''' Registers form help and records the year and form type; the caption gets the fixed heading
    ''' followed by the year twice.
    ''' </summary>
    Sub sendoption(ByVal FrmType As String)
        Dim str_comp As System.Text.StringBuilder
        SetFormHelp(Me)

        Me.n_fy = Variables.gn_fy
        mstr_frmTyp = FrmType
        str_comp = New System.Text.StringBuilder()
        str_comp.Append("تفاصيل الحسابات الخاصة بالبنوك  ")
        str_comp.Append("   /   " & Variables.gn_fy.ToString & "   / " & CStr(Variables.gn_fy))

        lbl_PageCaption.Text = str_comp.ToString

    End Sub

    Private Sub FillData()
        frm_wait = New frm_wait
        frm_wait.Show()
        ' DoEvents lets the wait window paint before OpenForm blocks the UI thread with the
        ' database read.
        System.Windows.Forms.Application.DoEvents()

        OpenForm()

        frm_wait.Close()
        System.Windows.Forms.Application.DoEvents()
        frm_wait.Dispose()
        System.Windows.Forms.Application.DoEvents()
    End Sub
    Private Sub OpenForm()

        mgo_AOC4_SBN_BLL = New AOC4_SBN_BLL
        mds_Data = mgo_AOC4_SBN_BLL.GetData(Me.n_fy, "", Variables.gs_ConnectionString)
        mgo_AOC4_SBN_BLL = Nothing

        If mds_Data IsNot Nothing Then
            If mds_Data.Tables(GC_TABLE_DATA) IsNot Nothing Then
                If mds_Data.Tables(GC_TABLE_DATA).Rows.Count > 0 Then
                    ' Rows load in this order, ending with closing cash. Each value written fires
                    ' TextChanged and recomputes totals and closing cash, and when stored closing
                    ' rows exist the last call overwrites those computed figures with the stored
                    ' ones.
                    fetch_data_from_Datasource(Me.lbl_ClosCash_Old, Me.txt_SBN_ClosCash_Old, Me.txt_OtherDn_ClosCash_Old, Me.txt_Tot_ClosCash_Old)
                    fetch_data_from_Datasource(Me.lbl_PermtdReceipt, Me.txt_SBN_PermtdReceipt, Me.txt_OtherDn_PermtdReceipt, Me.txt_Tot_PermtdReceipt)
                    fetch_data_from_Datasource(Me.lbl_PermtdPayments, Me.txt_SBN_PermtdPayments, Me.txt_OtherDn_PermtdPayments, Me.txt_Tot_PermtdPayments)
                    fetch_data_from_Datasource(Me.lbl_AmtDeposInBnk, Me.txt_SBN_AmtDeposInBnk, Me.txt_OtherDn_AmtDeposInBnk, Me.txt_Tot_AmtDeposInBnk)
                    fetch_data_from_Datasource(Me.lbl_ClosCash_New, Me.txt_SBN_ClosCash_New, Me.txt_OtherDn_ClosCash_New, Me.txt_Tot_ClosCash_New)
                End If
            End If
        End If
        mds_Data = Nothing

    End Sub
    ''' <summary>
    ''' Builds three records for one row (SBN, OtherDn, Tot) and hands each to AddDetlSpecBnkNotes.
    ''' The same Data_DetlSpecBnkNotes object is refilled before each call, so every field is set
    ''' every time. The element name is the label's Tag plus a suffix; for example,
    ''' lbl_PermtdReceipt gives PermtdReceipt_SBN. Val reads only the leading number, so blank text
    ''' saves 0 and "1,500" saves 1.
    ''' </summary>
    Private Sub detail_data_AOC5_ProvAmor_BnkNot(ByVal lbl_element As Label, ByVal txt_SBN As TextBox, ByVal txt_others As TextBox, ByVal txt_tot As TextBox)
        ' Tag holds the row ID written by fetch_data_from_Datasource; for a box that was never
        ' loaded, cstr_d is given "0" as the fallback.
        mgo_AOC4_SBN_BLL.Data_DetlSpecBnkNotes.ID = CInt(cstr_d(txt_SBN.Tag, "0"))
        mgo_AOC4_SBN_BLL.Data_DetlSpecBnkNotes.Data = Val(txt_SBN.Text)
        mgo_AOC4_SBN_BLL.Data_DetlSpecBnkNotes.Fyear = Me.n_fy
        mgo_AOC4_SBN_BLL.Data_DetlSpecBnkNotes.Elementname = lbl_element.Tag & "_SBN"
        mgo_AOC4_SBN_BLL.Data_DetlSpecBnkNotes.FlagC1 = ""
        mgo_AOC4_SBN_BLL.AddDetlSpecBnkNotes()

        mgo_AOC4_SBN_BLL.Data_DetlSpecBnkNotes.ID = CInt(cstr_d(txt_others.Tag, "0"))
        mgo_AOC4_SBN_BLL.Data_DetlSpecBnkNotes.Data = Val(txt_others.Text)
        mgo_AOC4_SBN_BLL.Data_DetlSpecBnkNotes.Fyear = Me.n_fy
        mgo_AOC4_SBN_BLL.Data_DetlSpecBnkNotes.Elementname = lbl_element.Tag & "_OtherDn"
        mgo_AOC4_SBN_BLL.Data_DetlSpecBnkNotes.FlagC1 = ""
        mgo_AOC4_SBN_BLL.AddDetlSpecBnkNotes()

        mgo_AOC4_SBN_BLL.Data_DetlSpecBnkNotes.ID = CInt(cstr_d(txt_tot.Tag, "0"))
        mgo_AOC4_SBN_BLL.Data_DetlSpecBnkNotes.Data = Val(txt_tot.Text)
        mgo_AOC4_SBN_BLL.Data_DetlSpecBnkNotes.Fyear = Me.n_fy
        mgo_AOC4_SBN_BLL.Data_DetlSpecBnkNotes.Elementname = lbl_element.Tag & "_Tot"
        mgo_AOC4_SBN_BLL.Data_DetlSpecBnkNotes.FlagC1 = ""
        mgo_AOC4_SBN_BLL.AddDetlSpecBnkNotes()

    End Sub
    ''' <summary>
    ''' Fills the three boxes of one row from mds_Data by matching the element name. Only the first
    ''' matching row is used, and a missing row leaves that box with its trimmed existing text and
    ''' Tag.
    ''' </summary>
    Private Sub fetch_data_from_Datasource(ByVal lbl_element As Label, ByVal txt As TextBox, ByVal txt_others As TextBox, ByVal txt_tot As TextBox)
        txt.Text = txt.Text.Trim
        txt_others.Text = txt_others.Text.Trim
        txt_tot.Text = txt_tot.Text.Trim

        If mds_Data IsNot Nothing Then
            If mds_Data.Tables(GC_TABLE_DATA) IsNot Nothing Then
                Dim rows() As DataRow
                'SBN
                rows = Me.mds_Data.Tables(GC_TABLE_DATA).Select(GC_COL_ELEMENTNAME & "='" & lbl_element.Tag & "_SBN'")
                If rows.Length > 0 Then
                    ' Writing Text here fires the box's TextChanged handler, so totals and closing
                    ' cash recompute during the load.
                    txt.Text = CStr(rows(0)(Col_Data))
                    txt.Text = txt.Text.Trim
                    ' The row ID is kept in Tag so the next save sends it back with the record.
                    txt.Tag = rows(0)(Col_ID)
                End If

                'Others
                rows = Me.mds_Data.Tables(GC_TABLE_DATA).Select(GC_COL_ELEMENTNAME & "='" & lbl_element.Tag & "_OtherDn'")
                If rows.Length > 0 Then
                    txt_others.Text = CStr(rows(0)(Col_Data))
                    txt_others.Text = txt_others.Text.Trim
                    txt_others.Tag = rows(0)(Col_ID)
                End If

                'Tot
                rows = Me.mds_Data.Tables(GC_TABLE_DATA).Select(GC_COL_ELEMENTNAME & "='" & lbl_element.Tag & "_Tot'")
                If rows.Length > 0 Then
                    txt_tot.Text = CStr(rows(0)(Col_Data))
                    txt_tot.Text = txt_tot.Text.Trim
                    txt_tot.Tag = rows(0)(Col_ID)
                End If

            End If
        End If

    End Sub
    ''' <summary>
    ''' Returns False at the first blank input among the eight editable boxes, focusing it and
    ''' showing a warning; the computed closing-cash and Tot boxes are not checked.
    ''' </summary>
    Private Function checkentry() As Boolean
        checkentry = False
        If Me.txt_SBN_ClosCash_Old.Text.Trim.Length = 0 Then
            Me.txt_SBN_ClosCash_Old.Focus()
            Dim ResDialog As System.Windows.Forms.DialogResult
            ResDialog = MessageBox.Show(GC_MSG_ENTER_DATA, GC_MSG_TITLE_ERROR, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Function
        ElseIf Me.txt_OtherDn_ClosCash_Old.Text.Trim.Length = 0 Then
            Me.txt_OtherDn_ClosCash_Old.Focus()
            MessageBox.Show(GC_MSG_ENTER_DATA, GC_MSG_TITLE_ERROR, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Function
        ElseIf Me.txt_SBN_PermtdReceipt.Text.Trim.Length = 0 Then
            Me.txt_SBN_PermtdReceipt.Focus()
            Dim ResDialog As System.Windows.Forms.DialogResult
            ResDialog = MessageBox.Show(GC_MSG_ENTER_DATA, GC_MSG_TITLE_ERROR, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Function
        ElseIf Me.txt_OtherDn_PermtdReceipt.Text.Trim.Length = 0 Then
            Me.txt_OtherDn_PermtdReceipt.Focus()
            Dim ResDialog As System.Windows.Forms.DialogResult
            ResDialog = MessageBox.Show(GC_MSG_ENTER_DATA, GC_MSG_TITLE_ERROR, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Function
        ElseIf Me.txt_SBN_PermtdPayments.Text.Trim.Length = 0 Then
            Me.txt_SBN_PermtdPayments.Focus()
            Dim ResDialog As System.Windows.Forms.DialogResult
            ResDialog = MessageBox.Show(GC_MSG_ENTER_DATA, GC_MSG_TITLE_ERROR, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Function
        ElseIf Me.txt_OtherDn_PermtdPayments.Text.Trim.Length = 0 Then
            Me.txt_OtherDn_PermtdPayments.Focus()
            MessageBox.Show(GC_MSG_ENTER_DATA, GC_MSG_TITLE_ERROR, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Function
        ElseIf Me.txt_SBN_AmtDeposInBnk.Text.Trim.Length = 0 Then
            Me.txt_SBN_AmtDeposInBnk.Focus()
            Dim ResDialog As System.Windows.Forms.DialogResult
            ResDialog = MessageBox.Show(GC_MSG_ENTER_DATA, GC_MSG_TITLE_ERROR, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Function
        ElseIf Me.txt_OtherDn_AmtDeposInBnk.Text.Trim.Length = 0 Then
            Me.txt_OtherDn_AmtDeposInBnk.Focus()
            MessageBox.Show(GC_MSG_ENTER_DATA, GC_MSG_TITLE_ERROR, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Function

        End If
        checkentry = True
    End Function

    Private Sub btn_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_save.Click
        SaveData()
    End Sub

    ''' <summary>
    ''' Queues all fifteen records, then Insert writes them in one call. On success, OpenForm
    ''' reloads the year, which refreshes each Tag with its stored ID; on failure, the database
    ''' error text is shown. The wait window is closed on both paths before the message box appears.
    ''' </summary>
    Private Sub SaveData()
        frm_wait = New frm_wait
        frm_wait.Show()
        System.Windows.Forms.Application.DoEvents()

        gwebtelEccError = BrasatiaException.BrasatiaException.getNewObject()
        mgo_AOC4_SBN_BLL = New AOC4_SBN_BLL
        mgo_Parameter_BLL = New FinancialParameter_BLL
        ' Same row order as OpenForm; each call adds the SBN, OtherDn and Tot records for one row.
        detail_data_AOC5_ProvAmor_BnkNot(Me.lbl_ClosCash_Old, Me.txt_SBN_ClosCash_Old, Me.txt_OtherDn_ClosCash_Old, Me.txt_Tot_ClosCash_Old)
        detail_data_AOC5_ProvAmor_BnkNot(Me.lbl_PermtdReceipt, Me.txt_SBN_PermtdReceipt, Me.txt_OtherDn_PermtdReceipt, Me.txt_Tot_PermtdReceipt)
        detail_data_AOC5_ProvAmor_BnkNot(Me.lbl_PermtdPayments, Me.txt_SBN_PermtdPayments, Me.txt_OtherDn_PermtdPayments, Me.txt_Tot_PermtdPayments)
        detail_data_AOC5_ProvAmor_BnkNot(Me.lbl_AmtDeposInBnk, Me.txt_SBN_AmtDeposInBnk, Me.txt_OtherDn_AmtDeposInBnk, Me.txt_Tot_AmtDeposInBnk)
        detail_data_AOC5_ProvAmor_BnkNot(Me.lbl_ClosCash_New, Me.txt_SBN_ClosCash_New, Me.txt_OtherDn_ClosCash_New, Me.txt_Tot_ClosCash_New)

        If mgo_AOC4_SBN_BLL.Insert(gwebtelEccError, Variables.gs_ConnectionString) Then
            OpenForm()
            frm_wait.Close()
            System.Windows.Forms.Application.DoEvents()
            Dim ResDialog As System.Windows.Forms.DialogResult
            ResDialog = MessageBox.Show(GC_MSG_RCD_SAVED, GC_MSG_TITLE_ERROR, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            frm_wait.Close()
            System.Windows.Forms.Application.DoEvents()
            MessageBox.Show(gwebtelEccError.DatabaseError, GC_MSG_TITLE_ERROR, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
        ' Both BLLs are dropped whatever the outcome; on the success path, OpenForm has already
        ' replaced and cleared mgo_AOC4_SBN_BLL.
        mgo_AOC4_SBN_BLL = Nothing
        mgo_Parameter_BLL = Nothing
        frm_wait.Dispose()
        System.Windows.Forms.Application.DoEvents()

    End Sub

    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub

    Private Sub bkw_filldata_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bkw_filldata.DoWork
        ' DoWork runs on a pool thread, but FillData touches controls, so Invoke runs it on the UI
        ' thread and the worker waits until it returns; the data read therefore still happens on
        ' the UI thread.
        If Me.InvokeRequired Then
            Me.Invoke(New delg(AddressOf FillData))
        Else
            Me.BeginInvoke(New delg(AddressOf FillData))
        End If
    End Sub
    ''' <summary>
    ''' Catches Escape pressed in any child control, because the form has KeyPreview set.
    ''' </summary>
    Private Sub frm_DetlSpecBnkNotes_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub btn_next_Click(sender As System.Object, e As System.EventArgs) Handles btn_next.Click
        ' Closes this page and asks the main form to open the next one; btn_Previous does the same
        ' toward the share capital page.
        Me.Close()
        Me.Hide()
        ModulMain.gfrm_Main.frm_DetailswrtCompaniesNew()
    End Sub

    Private Sub btn_Previous_Click(sender As System.Object, e As System.EventArgs) Handles btn_Previous.Click
        Me.Close()
        Me.Hide()
        ModulMain.gfrm_Main.Frm_ShareCapital()
    End Sub

    ''' <summary>
    ''' Each input handler refreshes its row total and its own column's closing cash; that
    ''' closing-cash box's handler then refreshes the total closing cash, so one edit updates three
    ''' computed boxes.
    ''' </summary>
    Private Sub txt_SBN_ClosCash_Old_TextChanged(sender As System.Object, e As System.EventArgs) Handles txt_SBN_ClosCash_Old.TextChanged
        calculate_Tot_ClosCash_Old()
        calculate_SBN_ClosCash_New()
    End Sub

    Private Sub txt_OtherDn_ClosCash_Old_TextChanged(sender As System.Object, e As System.EventArgs) Handles txt_OtherDn_ClosCash_Old.TextChanged
        calculate_Tot_ClosCash_Old()
        calculate_OtherDn_ClosCash_New()
    End Sub

    Private Sub txt_SBN_PermtdReceipt_TextChanged(sender As System.Object, e As System.EventArgs) Handles txt_SBN_PermtdReceipt.TextChanged
        calculate_Tot_PermtdReceipt()
        calculate_SBN_ClosCash_New()
    End Sub

    Private Sub txt_OtherDn_PermtdReceipt_TextChanged(sender As System.Object, e As System.EventArgs) Handles txt_OtherDn_PermtdReceipt.TextChanged
        calculate_Tot_PermtdReceipt()
        calculate_OtherDn_ClosCash_New()
    End Sub

    Private Sub txt_SBN_PermtdPayments_TextChanged(sender As System.Object, e As System.EventArgs) Handles txt_SBN_PermtdPayments.TextChanged
        calculate_Tot_PermtdPayments()
        calculate_SBN_ClosCash_New()
    End Sub

    Private Sub txt_OtherDn_PermtdPayments_TextChanged(sender As System.Object, e As System.EventArgs) Handles txt_OtherDn_PermtdPayments.TextChanged
        calculate_Tot_PermtdPayments()
        calculate_OtherDn_ClosCash_New()
    End Sub

    Private Sub txt_SBN_AmtDeposInBnk_TextChanged(sender As System.Object, e As System.EventArgs) Handles txt_SBN_AmtDeposInBnk.TextChanged
        calculate_Tot_AmtDeposInBnk()
        calculate_SBN_ClosCash_New()
    End Sub

    Private Sub txt_OtherDn_AmtDeposInBnk_TextChanged(sender As System.Object, e As System.EventArgs) Handles txt_OtherDn_AmtDeposInBnk.TextChanged
        calculate_Tot_AmtDeposInBnk()
        calculate_OtherDn_ClosCash_New()
    End Sub

    Private Sub txt_SBN_ClosCash_New_TextChanged(sender As System.Object, e As System.EventArgs) Handles txt_SBN_ClosCash_New.TextChanged
        calculate_Tot_ClosCash_New()
    End Sub

    Private Sub txt_OtherDn_ClosCash_New_TextChanged(sender As System.Object, e As System.EventArgs) Handles txt_OtherDn_ClosCash_New.TextChanged
        calculate_Tot_ClosCash_New()
    End Sub

    ''' <summary>
    ''' SBN closing cash is opening cash plus permitted receipts minus permitted payments minus bank
    ''' deposits, with "0" as the cstr_d fallback for each box.
    ''' </summary>
    Private Sub calculate_SBN_ClosCash_New()
        txt_SBN_ClosCash_New.Text = CStr(cstr_d(txt_SBN_ClosCash_Old.Text, "0") + cstr_d(txt_SBN_PermtdReceipt.Text, "0") - cstr_d(txt_SBN_PermtdPayments.Text, "0") - cstr_d(txt_SBN_AmtDeposInBnk.Text, "0"))
    End Sub

    ''' <summary>
    ''' Same formula as calculate_SBN_ClosCash_New, applied to the OtherDn column.
    ''' </summary>
    Private Sub calculate_OtherDn_ClosCash_New()
        txt_OtherDn_ClosCash_New.Text = CStr(cstr_d(txt_OtherDn_ClosCash_Old.Text, "0") + cstr_d(txt_OtherDn_PermtdReceipt.Text, "0") - cstr_d(txt_OtherDn_PermtdPayments.Text, "0") - cstr_d(txt_OtherDn_AmtDeposInBnk.Text, "0"))
    End Sub

    ''' <summary>
    ''' Row total of the SBN and OtherDn boxes; the other calculate_Tot_ methods follow the same
    ''' pattern for their rows.
    ''' </summary>
    Private Sub calculate_Tot_ClosCash_Old()
        txt_Tot_ClosCash_Old.Text = CStr(cstr_d(txt_SBN_ClosCash_Old.Text, "0") + cstr_d(txt_OtherDn_ClosCash_Old.Text, "0"))
    End Sub

    Private Sub calculate_Tot_PermtdReceipt()
        txt_Tot_PermtdReceipt.Text = CStr(cstr_d(txt_SBN_PermtdReceipt.Text, "0") + cstr_d(txt_OtherDn_PermtdReceipt.Text, "0"))
    End Sub

    Private Sub calculate_Tot_PermtdPayments()
        txt_Tot_PermtdPayments.Text = CStr(cstr_d(txt_SBN_PermtdPayments.Text, "0") + cstr_d(txt_OtherDn_PermtdPayments.Text, "0"))
    End Sub

    Private Sub calculate_Tot_AmtDeposInBnk()
        txt_Tot_AmtDeposInBnk.Text = CStr(cstr_d(txt_SBN_AmtDeposInBnk.Text, "0") + cstr_d(txt_OtherDn_AmtDeposInBnk.Text, "0"))
    End Sub

    Private Sub calculate_Tot_ClosCash_New()
        txt_Tot_ClosCash_New.Text = CStr(cstr_d(txt_SBN_ClosCash_New.Text, "0") + cstr_d(txt_OtherDn_ClosCash_New.Text, "0"))
    End Sub

    Private Sub frm_OtherderDetlBnk_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized
        ' Loading is started through the worker instead of being called here; see
        ' bkw_filldata_DoWork.
        bkw_filldata.RunWorkerAsync()
        ' The page-navigation buttons are only made visible here, and only when gb_Archive is
        ' False.
        If gb_Archive = False Then
            btn_Previous.Visible = True
            btn_next.Visible = True
        End If

    End Sub

    ''' <summary>
    ''' Parameterless delegate matching FillData, so that FillData can be passed to Invoke and
    ''' BeginInvoke.
    ''' </summary>
    Private Delegate Sub delg()

End Class
