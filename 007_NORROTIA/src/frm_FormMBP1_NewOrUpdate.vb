Imports WebControlCS
Imports W23ACBLL
Imports W23ACEntity
Imports System.Data
Imports BrasatiaException

''' <summary>
''' Lists the year's MBP-1 notices and lets the user open, create or delete them. On Load a
''' BackgroundWorker starts, and its DoWork marshals load_data back onto the UI thread. load_data
''' fetches the notices (tbl_FormMbp1_2) and the directors (DirectorMas) through FormMBP1_BLL for
''' the company tr and the year id_row. It then matches each notice to its director by cnt and
''' shows the joined three-part name. New and update open frm_FormMBP1 under
''' mdi with an ID (0 for new) and close this window, while the Delete key removes a line and
''' reloads the list.
''' </summary>
Public Class frm_FormMBP1_NewOrUpdate

    ''' <summary>
    ''' Receives the "tbl_FormMbp1_2" table from GetData and is replaced on every reload.
    ''' </summary>
    Dim data As New DataSet
    Dim _BO As FormMBP1_BLL
    Dim arNew As String
    Dim f As frm_FormMBP1 = New frm_FormMBP1

    'đối tương wait. dùng cho chức năng load
    Dim waitobj As frm_wait
    ''' <summary>
    ''' Receives the "DirectorMas" table from GetMasterdata; its rows are looked up by cnt for each
    ''' notice.
    ''' </summary>
    Dim dTable1 As New DataSet
    ''' <summary>
    ''' Kept at class level and not reset per item, so an item with no matching Line row shows the
    ''' text of the last match, or empty text if nothing has matched yet.
    ''' </summary>
    Dim fullname As String = ""
    Private ex As BrasatiaException.BrasatiaException


    ''' <summary>
    ''' DoEvents after Show lets the wait dialog paint before load_data_ blocks the UI thread with
    ''' the data calls.
    ''' </summary>
    Private Sub load_data()
        waitobj = New frm_wait
        waitobj.Show()
        System.Windows.Forms.Application.DoEvents()

        load_data_()

        waitobj.Close()
        System.Windows.Forms.Application.DoEvents()
        waitobj.Dispose()
        System.Windows.Forms.Application.DoEvents()

    End Sub
    ''' <summary>
    ''' Clears and refills the list from scratch, so both the initial load and the reload after a
    ''' delete see the same state.
    ''' </summary>
    Private Sub load_data_()
        lvw_FormMBP1_2_Data.Items.Clear()
        _BO = New FormMBP1_BLL
        data = _BO.GetData(tr, id_row)
        dTable1 = _BO.GetMasterdata(tr, id_row)
        _BO = Nothing
        If data.Tables("tbl_FormMbp1_2") IsNot Nothing Then
            If (data.Tables("tbl_FormMbp1_2").Rows.Count > 0) Then
                Dim sub_item As ListViewItem
                For Each rowup As DataRow In data.Tables("tbl_FormMbp1_2").Rows
                    If dTable1 IsNot Nothing Then
                        If dTable1.Tables("DirectorMas") IsNot Nothing Then
                            If dTable1.Tables("DirectorMas").Rows.Count > 0 Then

                                Dim x As DataRow()
                                ' Builds a DataTable.Select filter comparing cnt as a quoted
                                ' string against the notice's DirectorID; only the first match is
                                ' used.
                                x = dTable1.Tables("DirectorMas").Select("cnt = '" & UtilHelper.Val(rowup("DirectorID")) & "'")
                                If x.Length > 0 Then
                                    fullname = chuoi_mota(UtilHelper.GetStringValue(x(0)("FName")), UtilHelper.GetStringValue(x(0)("MName")), UtilHelper.GetStringValue(x(0)("LName")))
                                End If

                            End If
                        End If
                    End If


                    ' Column order matters elsewhere: index 3 holds the ID, which the Delete key
                    ' reads, and index 4 holds it again, which update_ reads.
                    sub_item = Me.lvw_FormMBP1_2_Data.Items.Add(fullname)
                    sub_item.SubItems.Add(UtilHelper.GetStringValue(rowup("Place")))
                    ' A transaction value above zero is shown; zero or less leaves the column
                    ' blank.
                    sub_item.SubItems.Add(UtilHelper.Val(IIf(UtilHelper.Val(rowup("DateOfForm")) > 0, UtilHelper.Val(rowup("DateOfForm")), "")))
                    sub_item.SubItems.Add(UtilHelper.Val(rowup("ID")))
                    sub_item.SubItems.Add(UtilHelper.Val(rowup!ID))

                Next
            End If
            UtilHelper.Val(lvw_FormMBP1_2_Data)
        End If
    End Sub
    ''' <summary>
    ''' Appends each non-empty part followed by " - ", keeping the trailing separator; for example
    ''' "A", "", "C" gives "A - C - ", and three empty parts give "".
    ''' </summary>
    Private Function chuoi_mota(ByVal p0 As String, ByVal p1 As String, ByVal p2 As String) As String
        chuoi_mota = ""
        If p0 <> "" Then
            chuoi_mota = chuoi_mota & p0 & " - "
        End If
        If p1 <> "" Then
            chuoi_mota = chuoi_mota & p1 & " - "
        End If
        If p2 <> "" Then
            chuoi_mota = chuoi_mota & p2 & " - "
        End If
    End Function

    Private Sub WebButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WebButton1.Click
        new_()
    End Sub
    Private Sub WebButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WebButton2.Click
        Me.Close()
    End Sub

    Private Sub lvw_Data_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lvw_FormMBP1_2_Data.MouseDoubleClick
        update_()
    End Sub
    Private Sub FrmKHNH_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub btn_update_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_update.Click
        update_()
    End Sub
    ''' <summary>
    ''' Hides this window behind a wait dialog first; with no selection it warns and shows the
    ''' window again, otherwise it hands off to a new frm_FormMBP1 and closes itself.
    ''' </summary>
    Private Sub update_()
        Dim f1 As frm_FormMBP1
        waitobj = New frm_wait
        Me.Hide()
        waitobj.Show()
        System.Windows.Forms.Application.DoEvents()
        If lvw_FormMBP1_2_Data.SelectedItems.Count > 0 Then

            f1 = New frm_FormMBP1
            ' Passes the ID column as "ID"; new_ passes 0 for the same option.
            f1.Sendoption("ID", Val(lvw_FormMBP1_2_Data.SelectedItems.Item(0).SubItems(4).Text))
            f1.MdiParent = mdi
            Me.Close()
            f1.Show()

            waitobj.Dispose()
            System.Windows.Forms.Application.DoEvents()

        Else
            MessageBox.Show("Bạn phải chọn một dòng!", msg_titles, MessageBoxButtons.OK, MessageBoxIcon.Information)

            waitobj.Dispose()
            System.Windows.Forms.Application.DoEvents()

            Me.Show()
            Exit Sub
        End If
    End Sub
    Private Sub new_()
        Dim f1 As frm_FormMBP1
        waitobj = New frm_wait
        Me.Hide()
        waitobj.Show()
        System.Windows.Forms.Application.DoEvents()
        f1 = New frm_FormMBP1
        f1.Sendoption("ID", 0)
        f1.MdiParent = mdi
        Me.Close()
        f1.Show()

        waitobj.Dispose()
        System.Windows.Forms.Application.DoEvents()
    End Sub


    ''' <summary>
    ''' DoWork runs on a worker thread, so InvokeRequired is normally true and Invoke blocks until
    ''' load_data has run on the UI thread; the loading itself therefore happens on the UI thread.
    ''' </summary>
    Private Sub bkw_loaddata_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bkw_loaddata.DoWork
        If bkw_loaddata.CancellationPending Then
            Exit Sub
        Else
            If Me.InvokeRequired Then
                Dim d As New aj(AddressOf load_data)
                Me.Invoke(d, New Object() {})


            Else

                Dim d As New aj(AddressOf load_data)
                Me.BeginInvoke(d, New Object() {})

            End If


        End If

    End Sub
    ''' <summary>
    ''' Signature matches load_data so it can be passed to Invoke/BeginInvoke.
    ''' </summary>
    Private Delegate Sub aj()
    Private Sub frm_FormMBP1_NewOrUpdate_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The list fills only after the worker marshals load_data, so the form first appears
        ' empty.
        bkw_loaddata.RunWorkerAsync()
    End Sub

    Private Sub lvw_FormMBP1_2_Data_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lvw_FormMBP1_2_Data.KeyDown
        If e.KeyCode = Keys.Delete Then
            If lvw_FormMBP1_2_Data.SelectedItems.Count > 0 Then
                Dim id_row As Integer
                ' Deletion is keyed on column 3 (the ID); VB Val gives 0 for
                ' non-numeric text, and such rows are skipped.
                id_row = Val(lvw_FormMBP1_2_Data.SelectedItems.Item(0).SubItems(3).Text)
                If id_row > 0 Then

                    ' Button2 makes No the default answer.
                    Dim result As DialogResult = MessageBox.Show("Bạn muốn xóa dòng thông tin này ?", msg_titles, MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2)
                    If result = System.Windows.Forms.DialogResult.Yes Then

                        waitobj = New frm_wait
                        waitobj.Show()
                        System.Windows.Forms.Application.DoEvents()

                        _BO = New FormMBP1_BLL
                        ex = BrasatiaException.BrasatiaException.getNewObject
                        Dim blOK As Boolean = _BO.DeleteRec(id_row, tr, ex)
                        If blOK Then
                            ' Reloads before closing the wait dialog so the list is current when
                            ' the success message appears.
                            load_data_()



                            waitobj.Close()
                            System.Windows.Forms.Application.DoEvents()
                            MessageBox.Show("Đã xóa thành công !", msg_titles, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Else
                            MessageBox.Show("Không xóa được. Có thể dòng này đã thực hiện theo dõi ngầm !", msg_titles, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                        End If

                    End If
                    waitobj.Dispose()
                    System.Windows.Forms.Application.DoEvents()
                End If
            End If
        ElseIf e.KeyCode = Keys.F2 Then
            waitobj = New frm_wait
            waitobj.Show()
            System.Windows.Forms.Application.DoEvents()

            ' F2 opens the selected item the same way as a double-click or the detail button.
            update_()

            waitobj.Dispose()
            System.Windows.Forms.Application.DoEvents()
        End If

    End Sub
End Class
