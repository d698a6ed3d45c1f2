Imports BrasatiaException
Imports Brasatia.Web.WebUtil23AC
Imports W23ACBLL
Imports WebControlCS

''' <summary>
''' Lists the records that Form17_BLL returns for _namtc and _kytke, and sends the user to
''' frm_Form17 to add or edit them. On Load a BackgroundWorker starts, but its DoWork only hands
''' _LoadData back to the UI thread, which fills the ListView while a wait form is shown. New and
''' update both hide this window, pass frm_Form17 an id through Sendoption (0 for new), make it an
''' MDI child of _f17_frmParent, then close this one. On the list, the Delete, Home and Insert keys
''' trigger delete, new and update, and Escape on the form closes it.
''' </summary>
Public Class frm_NewOrUpdate
    ''' <summary>
    ''' Each load replaces the whole DataSet, and only the F17_Table_DL table is read from it.
    ''' </summary>
    Private _tbl_data As New DataSet
    Private _f17bll As Form17_BLL
    ''' <summary>
    ''' Each operation creates a fresh wait form in this field and disposes it when done.
    ''' </summary>
    Private _frm_wait As frm_wait
    Private _wtexc As BrasatiaException.BrasatiaException
    Private Sub _LoadData()
        _frm_wait = New frm_wait
        _frm_wait.Show()
        ' Lets the wait form paint before the synchronous GetData call blocks the UI thread.
        Application.DoEvents()
        lvw_Form17_2_Data.Items.Clear()
        _f17bll = New Form17_BLL
        _tbl_data = _f17bll.GetData(_namtc, _kytke)
        _f17bll = Nothing
        If _tbl_data.Tables(Form17_Table_Name.F17_Table_DL) IsNot Nothing Then
            If _tbl_data.Tables(Form17_Table_Name.F17_Table_DL).Rows.Count > 0 Then
                For Each _dtr As DataRow In _tbl_data.Tables(Form17_Table_Name.F17_Table_DL).Rows
                    ' The ID becomes the item text, so the three columns land at SubItems indexes
                    ' 1, 2 and 3. Form17_DALC.GetData returns ID and Frm17_title (text, which the
                    ' number test below cannot take), so each column reads the saved form's ID.
                    Dim _tmpitem As ListViewItem = lvw_Form17_2_Data.Items.Add(NullToValue(_dtr.Item("ID"), ""))
                    ' IIf evaluates both arguments, so FormatInfor runs even when the late-bound
                    ' comparison of the text with 0 fails and the cell is left empty.
                    _tmpitem.SubItems.Add(IIf(NullToValue(_dtr.Item("ID"), "") > 0, NullToValue(UtilHelper.FormatInfor(_dtr.Item("ID")), ""), ""))
                    _tmpitem.SubItems.Add(IIf(NullToValue(_dtr.Item("ID"), "") > 0, NullToValue(UtilHelper.FormatInfor(_dtr.Item("ID")), ""), ""))
                    _tmpitem.SubItems.Add(NullToValue(_dtr.Item("ID"), ""))
                Next
            End If
            ' Runs whenever the table exists, even when it has no rows.
            FormatListView(lvw_Form17_2_Data)
        End If
        _frm_wait.Hide()
        _frm_wait.Dispose()
        Application.DoEvents()
    End Sub

    Private Sub WebButton1_Click(sender As Object, e As EventArgs) Handles WebButton1.Click
        _NewData()
    End Sub

    Private Sub lvw_Form17_2_Data_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles lvw_Form17_2_Data.MouseDoubleClick
        _UpdateData()
    End Sub
    Private Sub WebButton2_Click(sender As Object, e As EventArgs) Handles WebButton2.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' This form is hidden first; in the no-selection branch it is shown again so the user can pick
    ''' a row.
    ''' </summary>
    Private Sub _UpdateData()
        Dim _f17_frm As frm_Form17
        _frm_wait = New frm_wait
        Me.Hide()
        _frm_wait.Show()
        Application.DoEvents()
        If lvw_Form17_2_Data.SelectedItems.Count > 0 Then
            _f17_frm = New frm_Form17()
            ' The id is the text of SubItems(3), the ID column filled in _LoadData; Val
            ' yields 0 for non-numeric text, the same id _NewData sends.
            _f17_frm.Sendoption(options.Utility.Option_Var_Table, CInt(Val(lvw_Form17_2_Data.SelectedItems(0).SubItems(3).Text)))
            _f17_frm.MdiParent = _f17_frmParent
            ' Close runs before the editor is shown, and the remaining lines still execute because
            ' Close does not leave the method.
            Me.Close()
            _f17_frm.Show()
            _frm_wait.Dispose()
            Application.DoEvents()
        Else
            MessageBox.Show("CHƯA CHỌN ROW CẦN UPDATE CHẾ ĐỘ KẾ TOÁN.", _frmcaption, MessageBoxButtons.OK, MessageBoxIcon.Error)
            _frm_wait.Dispose()
            Application.DoEvents()
            Me.Show()
        End If

    End Sub
    Private Sub _NewData()
        Dim _f17_frm As frm_Form17
        _frm_wait = New frm_wait
        Me.Hide()
        _frm_wait.Show()
        Application.DoEvents()
        _f17_frm = New frm_Form17()
        _f17_frm.Sendoption(options.Utility.Option_Var_Table, 0)
        _f17_frm.MdiParent = _f17_frmParent
        Me.Close()
        _f17_frm.Show()
        _frm_wait.Dispose()
        Application.DoEvents()
    End Sub
    Private Sub lvw_Form17_2_Data_KeyDown(sender As Object, e As KeyEventArgs) Handles lvw_Form17_2_Data.KeyDown
        '' delete,HOME,INSERT,UPDATE
        If e.KeyCode = Keys.Delete Then
            If lvw_Form17_2_Data.SelectedItems.Count > 0 Then
                ' CInt throws on non-numeric text, unlike Val in _UpdateData, and an id of 0 or
                ' less skips the delete.
                Dim _Id As Integer = CInt(lvw_Form17_2_Data.SelectedItems(0).SubItems(3).Text)
                If _Id > 0 Then
                    ' 1 is DialogResult.OK, and Button2 makes Cancel the default answer.
                    If MessageBox.Show("XÓA CHẾ ĐỘ KẾ TOÁN HIỆN TẠI.", _frmcaption, MessageBoxButtons.OKCancel, MessageBoxIcon.Error, Windows.Forms.MessageBoxDefaultButton.Button2) = DialogResult.OK Then
                        _frm_wait = New frm_wait
                        _frm_wait.Show()
                        Application.DoEvents()
                        _f17bll = New Form17_BLL
                        _wtexc = BrasatiaException.BrasatiaException.getNewObject()
                        ' On failure the wait form stays open behind the message until the Dispose
                        ' call below.
                        If _f17bll.DeleteRec(_Id, _namtc, _wtexc) Then
                            _frm_wait.Close()
                            Application.DoEvents()
                            Dim _confirmresult As DialogResult
                            _confirmresult = MessageBox.Show("ĐÃ XÓA XONG CHẾ ĐỘ KẾ TOÁN.", _frmcaption, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Else
                            Dim _confirmresult As DialogResult
                            _confirmresult = MessageBox.Show("KHÔNG THỂ XÓA BẢNG GHI.", _frmcaption, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If
                        _frm_wait.Dispose()
                        Application.DoEvents()
                    End If
                End If
            End If
        ElseIf (e.KeyCode = Keys.Home) Then
            ' Home opens a blank entry form.
            Call _NewData()
        ElseIf (e.KeyCode = Keys.Insert) Then
            ' Insert edits the selected row.
            Call _UpdateData()
        End If
    End Sub
    Private Sub frm_NewOrUpdate_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        ' 27 is Escape, and KeyPreview lets the form see it before the focused control does.
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub
    Private Sub btn_update_Click(sender As Object, e As EventArgs) Handles btn_update.Click
        Call _UpdateData()
    End Sub
#Region " Reload data "
    Private Delegate Sub UpdateUI_delegate()
    Private Sub bkw_loaddata_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bkw_loaddata.DoWork
        ' Cancellation is checked only once, before the load is queued.
        If bkw_loaddata.CancellationPending Then
            Exit Sub
        End If
        If Me.InvokeRequired Then
            ' DoWork runs on a pool thread, so this branch is normally taken, and Invoke blocks
            ' the worker until _LoadData finishes on the UI thread.
            Me.Invoke(New UpdateUI_delegate(AddressOf _LoadData))
        Else
            Me.BeginInvoke(New UpdateUI_delegate(AddressOf _LoadData))
        End If
    End Sub
    Private Sub frm_NewOrUpdate_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        bkw_loaddata.RunWorkerAsync()
    End Sub
#End Region
End Class
