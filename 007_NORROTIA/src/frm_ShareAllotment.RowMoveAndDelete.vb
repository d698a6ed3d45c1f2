Imports System.Data.Odbc
Imports BrasatiaException.BrasatiaException
Imports W23ACBLL
Imports W23ACEntity
Imports Brasatia.Web.WebUtil23AC

Partial Public Class frm_ShareAllotment
    Inherits Form

    ''' <summary>
    ''' Moves the selected grid row one place lower, and deletes a year's share allotment record
    ''' only when a ledger folio lookup returns no rows. The save handler first calls m_Shows, which
    ''' fills the shared dsView from the ledger BLL and then releases its helpers. The handler then
    ''' reads dsView's first table: any rows give a warning and no delete. An empty table lets the
    ''' delete run, with a confirmation only when it returns True.
    ''' </summary>
    Dim objException As BrasatiaException.BrasatiaException
    Dim _GroupBLL As ShareBoardMeeting_MBP1_BLL
    Dim _LedgerBLL As ShareLedgerFolio_BLL
    Dim dsView As DataSet

    Private Sub _MoveUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Up.Click
        If Me.Gv_List.SelectedRows.Count > 0 Then ' Make sure something is selected
            Dim selected As System.Windows.Forms.DataGridViewRow ' Save it as a variable
            selected = Me.Gv_List.SelectedRows.Item(0)

            ' The index is read before removal so it can give the insert position; for example,
            ' row 2 of 5 is removed and reinserted at 3.
            Dim intRowIndex As Int16 = Me.Gv_List.SelectedRows.Item(0).Index

            ' The last row (index Count - 1) is left alone, so a row never moves past the end.
            If intRowIndex < Me.Gv_List.Rows.Count - 1 Then
                Me.Gv_List.Rows.Remove(selected) ' Delete it
                Me.Gv_List.Rows.Insert(intRowIndex + 1, selected) ' Insert it down one.
                selected.Selected = True

                ' This clears every other row's selection so only the moved row stays selected.
                For i As Int16 = 0 To Me.Gv_List.Rows.Count - 1

                    If i <> selected.Index Then
                        Me.Gv_List.Rows(i).Selected = False
                    End If
                Next
            End If
        End If
    End Sub

    Private Sub m_Shows()


        objException = BrasatiaException.BrasatiaException.getNewObject()
        If Not dsView Is Nothing Then
            dsView = Nothing
        End If
        ' dsView is rebuilt on each call, so the delete check never sees an earlier lookup's rows.
        dsView = New DataSet

        _LedgerBLL = New ShareLedgerFolio_BLL

        dsView = _LedgerBLL.GetDataListsplist(vvs, objException)

        If Not _LedgerBLL Is Nothing Then
            _LedgerBLL = Nothing
        End If

        If Not objException Is Nothing Then
            objException = Nothing
        End If
    End Sub


    Private Sub _Click_SaveNote(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _SaveNote.Click, btndelete.Click

        m_Shows()

        _GroupBLL = New ShareBoardMeeting_MBP1_BLL
        objException = BrasatiaException.BrasatiaException.getNewObject()
        Dim result As DialogResult

        If Not dsView Is Nothing Then
            If Not dsView.Tables(0) Is Nothing Then
                If dsView.Tables(0).Rows.Count > 0 Then
                    result = MessageBox.Show("Share Allotment date still used.", vvc, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                ElseIf _GroupBLL.deletedataAllotment(CInt(__n4d7b3ef7300acf70c892d832.ItemData(__n4d7b3ef7300acf70c892d832.SelectedIndex)), vvs, objException) Then
                    result = MessageBox.Show("Share Allotment date success.", vvc, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    qjr(Nothing)
                End If
            End If
        End If

    End Sub

End Class
