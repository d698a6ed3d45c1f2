Imports System.Data.SqlClient

Partial Public Class frm_BoardMeeting
    Inherits System.Windows.Forms.Form

    Dim _PageNo As Integer
    Dim sourceName, targetName As String


    ''' <summary>
    ''' Toggles a clicked checkbox cell by hand: the new value is the opposite of the cell's current
    ''' value. A click on the header row gives RowIndex -1, and the empty Catch absorbs the
    ''' resulting exception.
    ''' </summary>
    Private Sub grdCaseNo_CellMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv_Mem_list.CellContentClick
        Try
            Dim j As Integer = e.ColumnIndex

            Dim checked As Boolean

            If dgv_Mem_list.Rows(e.RowIndex).Cells(j).Value = False Then
                checked = True
            Else
                checked = False
            End If

            ' In column 4, only a clicked row whose column 7 is True takes the toggled value.
            ' Any other clicked row is made editable and left True, so clicking column 4 never
            ' unticks it there.
            If j = 4 Then
                If dgv_Mem_list.Rows(e.RowIndex).Cells(7).Value = True Then
                    dgv_Mem_list.Rows(e.RowIndex).Cells(j).Value = checked
                Else
                    dgv_Mem_list.Rows(e.RowIndex).Cells(j).ReadOnly = False
                    dgv_Mem_list.Rows(e.RowIndex).Cells(j).Value = True
                End If
                Exit Sub
            Else
                dgv_Mem_list.Rows(e.RowIndex).Cells(j).Value = checked
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Keeps the two tick columns exclusive and refreshes the two counts. Setting a cell's Value
    ''' here raises this event again for the other column. For example, ticking column 4 clears
    ''' ChkAbsent, which re-enters with column 3; that pass changes nothing because ChkAbsent is
    ''' then False.
    ''' </summary>
    Private Sub grdCaseNo_CellValueChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv_Mem_list.CellValueChanged
        Dim count As Integer
        Try
            If dgv_Mem_list.Rows.Count > 0 Then
                ' Column 4 events are checked against ChkPresent and column 3 events against
                ' ChkAbsent. A tick in one clears the other, while unticking leaves the other
                ' unchanged.
                If e.ColumnIndex = 4 Then
                    Try
                        If dgv_Mem_list.Rows(e.RowIndex).Cells("ChkPresent").Value = True Then
                            dgv_Mem_list.Rows(e.RowIndex).Cells("ChkAbsent").Value = False
                        End If
                    Catch ex As Exception

                    End Try

                End If

                If e.ColumnIndex = 3 Then
                    Try
                        If dgv_Mem_list.Rows(e.RowIndex).Cells("ChkAbsent").Value = True Then
                            dgv_Mem_list.Rows(e.RowIndex).Cells("ChkPresent").Value = False

                        End If
                    Catch ex As Exception

                    End Try

                End If

            End If
        Catch ex As Exception

        End Try
        ' The present count is rebuilt from every row, and only when column 4 changed, so a change
        ' in column 3 alone leaves txtBx_MPresent as it was.
        count = 0
        Try
            If e.ColumnIndex = 4 Then
                For Each row As DataGridViewRow In Me.dgv_Mem_list.Rows
                    If row.Cells("ChkPresent").Value = True Then
                        count = count + 1
                    End If
                Next
                txtBx_MPresent.Text = count
            End If
        Catch ex As Exception

        End Try


        Try
            count = 0
            ' A row counts as appointed only when ChkPresent and ChkApt are both True. For
            ' example, rows with present ticked on rows 1 and 2 and ChkApt ticked on rows 2 and 3
            ' give 1 here and 2 in the present count.
            If e.ColumnIndex = 4 Or e.ColumnIndex = 3 Then
                For Each row As DataGridViewRow In Me.dgv_Mem_list.Rows
                    If row.Cells("ChkPresent").Value = True And row.Cells("ChkApt").Value = True Then
                        count = count + 1
                    End If

                Next
                txtBx_MApp.Text = count
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub grdbalance_MouseClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PnlBalSheet.Click
        ' _PageNo is set to 5 before cleargrid runs and the panel is shown.
        _PageNo = 5
        cleargrid()
        PnlBalSheet.Visible = True

    End Sub

    ''' <summary>
    ''' Copies the first selected available member into lstBx_Apt, keeping sub-items 0 and 1.
    ''' Sub-item 1 is the key that RemoveMember and the drop handlers match on. A green ForeColor
    ''' marks an available item that has already been copied, which blocks adding it twice.
    ''' </summary>
    Private Sub AddMember()
        If lstBx_Available.SelectedItems.Count > 0 Then
            If lstBx_Available.SelectedItems(0).ForeColor = Color.Green Then
                MessageBox.Show("")
            Else
                Dim newItem As ListViewItem = lstBx_Apt.Items.Add(lstBx_Available.SelectedItems(0).SubItems(0).Text)
                newItem.SubItems.Add(lstBx_Available.SelectedItems(0).SubItems(1).Text)
                lstBx_Available.SelectedItems(0).ForeColor = Color.Green
                ' The total is rewritten after every add, remove or drop, so it always mirrors
                ' lstBx_Apt.Items.Count.
                txtBx_Total.Text = "Total No of Members Eligible For Appointment (" & lstBx_Apt.Items.Count & ")"
                SortListView(lstBx_Apt)
                lstBx_Available.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Takes the first selected appointed item, turns its available counterpart (matched on
    ''' sub-item 1) back to black so it can be added again, then removes it. With nothing selected,
    ''' only the total is rewritten.
    ''' </summary>
    Private Sub RemoveMember()
        If lstBx_Apt.SelectedItems.Count > 0 Then
            For index As Integer = 0 To lstBx_Available.Items.Count - 1 Step 1
                If lstBx_Available.Items(index).SubItems(1).Text = lstBx_Apt.SelectedItems(0).SubItems(1).Text Then
                    lstBx_Available.Items(index).ForeColor = Color.Black
                    Exit For
                End If
            Next
            lstBx_Apt.SelectedItems(0).Remove()
        End If
        txtBx_Total.Text = "Total No of Members Eligible For Appointment (" & lstBx_Apt.Items.Count & ")"
    End Sub

    Private Sub lstBx_Available_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstBx_Available.MouseDoubleClick
        AddMember()
    End Sub

    Private Sub lstBx_Apt_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstBx_Apt.MouseDoubleClick
        RemoveMember()
    End Sub

    Private Sub btn_Add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Add.Click
        AddMember()
    End Sub

    Private Sub btn_Remove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Remove.Click
        RemoveMember()
    End Sub

    Private Sub lstBx_Available_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstBx_Available.MouseClick
        If e.Button = MouseButtons.Right Then
            cms_Available.Show(lstBx_Available, e.Location)
        End If
    End Sub

    Private Sub lstBx_Apt_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstBx_Apt.MouseClick
        If e.Button = MouseButtons.Right Then
            cms_Apt.Show(lstBx_Apt, e.Location)
        End If
    End Sub

    Private Sub mnu_Add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_Add.Click
        AddMember()
    End Sub

    Private Sub mnu_Remove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_Remove.Click
        RemoveMember()
    End Sub

    Private Sub lstBx_Available_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lstBx_Available.KeyDown
        If e.KeyCode = Keys.Enter Then
            AddMember()
        End If
    End Sub

    Private Sub lstBx_Apt_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lstBx_Apt.KeyDown
        If e.KeyCode = Keys.Delete Then
            RemoveMember()
        End If
    End Sub

    ''' <summary>
    ''' Packs every selected item into a list under the "DraggedItems" format and records the source
    ''' list's Name. The drop handlers read that name to tell a reorder within lstBx_Apt from a move
    ''' between the lists.
    ''' </summary>
    Private Sub lstBx_Available_ItemDrag(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ItemDragEventArgs) Handles lstBx_Available.ItemDrag
        Dim draggedItems As List(Of ListViewItem)
        Dim source As ListView = CType(sender, ListView)
        draggedItems = New List(Of ListViewItem)
        sourceName = source.Name
        For Each item As ListViewItem In source.SelectedItems
            draggedItems.Add(item)
        Next
        source.DoDragDrop(New DataObject("DraggedItems", draggedItems), DragDropEffects.Move)
    End Sub

    Private Sub lstBx_Available_DragEnter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles lstBx_Available.DragEnter
        If e.Data.GetDataPresent("DraggedItems") = True Then
            e.Effect = DragDropEffects.Move
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    ''' <summary>
    ''' Handles a drop onto the available list, which takes members out of the appointed list.
    ''' targetName receives the name of the list dropped on.
    ''' </summary>
    Private Sub lstBx_Available_DragDrop(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles lstBx_Available.DragDrop
        Dim destination As ListView = CType(sender, ListView)
        targetName = destination.Name

        'gets the dragged objects from the DragEventArgs
        Dim draggedObjects As List(Of ListViewItem) = CType(e.Data.GetData("DraggedItems"), List(Of ListViewItem))
        For Each drgObject As ListViewItem In draggedObjects
            Dim index = 0
            Dim LTemp As ListViewItem = drgObject.Clone()

            ' This reads as "source is not lstBx_Available": only items dragged from lstBx_Apt
            ' restore the black colour. This match is on the sub-item 1 key used elsewhere.
            If sourceName = "lstBx_Available" = False Then
                For index = 0 To lstBx_Available.Items.Count - 1 Step 1
                    If drgObject.SubItems(1).Text = lstBx_Available.Items(index).SubItems(1).Text Then
                        lstBx_Available.Items(index).ForeColor = Color.Black
                        Exit For
                    End If
                Next

            End If
            ' The clone LTemp serves only as the key holder for sub-item 1. When lstBx_Apt holds
            ' an item with that key, the dragged item is removed from lstBx_Apt.
            For Each lst As ListViewItem In lstBx_Apt.Items
                If LTemp.SubItems(1).Text = lst.SubItems(1).Text Then
                    lstBx_Apt.Items.Remove(drgObject)
                    Exit For
                End If
            Next
        Next
        SortListView(Me.lstBx_Apt)
        txtBx_Total.Text = "Total No of Members Eligible For Appointment (" & CType(lstBx_Apt.Items.Count, Integer) & ")"

    End Sub

    Private Sub lstBx_Apt_ItemDrag(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ItemDragEventArgs) Handles lstBx_Apt.ItemDrag
        Dim draggedItems As List(Of ListViewItem)
        Dim source As ListView = CType(sender, ListView)
        draggedItems = New List(Of ListViewItem)
        sourceName = source.Name
        For Each item As ListViewItem In source.SelectedItems
            draggedItems.Add(item)
        Next
        source.DoDragDrop(New DataObject("DraggedItems", draggedItems), DragDropEffects.Move)
    End Sub

    Private Sub lstBx_Apt_DragEnter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles lstBx_Apt.DragEnter
        If e.Data.GetDataPresent("DraggedItems") = True Then
            e.Effect = DragDropEffects.Move
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    ''' <summary>
    ''' Only the first dragged item is handled. A drop below the last row leaves insertIndex at its
    ''' default of 0; otherwise it takes the index of the item under the cursor, converted from
    ''' screen to client coordinates.
    ''' </summary>
    Private Sub lstBx_Apt_DragDrop(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles lstBx_Apt.DragDrop
        Dim insertIndex As Integer
        Dim draggedItems As List(Of ListViewItem)
        Dim hoverItem As ListViewItem
        Dim destination As ListView = CType(sender, ListView)
        draggedItems = CType(e.Data.GetData("DraggedItems"), List(Of ListViewItem))
        Dim dragItem As ListViewItem
        Dim clientPoint As Point = destination.PointToClient(New Point(e.X, e.Y))
        hoverItem = destination.GetItemAt(clientPoint.X, clientPoint.Y)
        If hoverItem IsNot Nothing Then
            insertIndex = hoverItem.Index
        End If
        dragItem = draggedItems(0)
        If dragItem IsNot Nothing Then
            ' A matching key in lstBx_Apt means one of two things. From lstBx_Apt it is the
            ' dragged item itself, which is taken out so it can be reinserted: dragging index 4
            ' onto index 1 removes it and inserts it at 1. From lstBx_Available it is a duplicate,
            ' so a message is shown and the drop stops.
            For Each item As ListViewItem In lstBx_Apt.Items
                If CheckNull(dragItem.SubItems(1).Text, "") = CheckNull(item.SubItems(1).Text, "") Then
                    If sourceName = "lstBx_Apt" Then
                        destination.Items.Remove(dragItem)
                        Exit For
                    End If
                    If sourceName = "lstBx_Available" Then
                        MessageBox.Show(dragItem.SubItems(0).Text & "", MsgTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Exit Sub
                    End If
                End If
            Next
            If sourceName = "lstBx_Apt" Then
                lstBx_Apt.Items.Insert(insertIndex, dragItem)
            ElseIf sourceName = "lstBx_Available" Then
                ' A drop from the available list inserts a new item built from sub-items 0 and 1,
                ' like AddMember. The source item is then turned green so it cannot be added
                ' again.
                Dim newItem As ListViewItem = lstBx_Apt.Items.Insert(insertIndex, dragItem.SubItems(0).Text)
                newItem.SubItems.Add(dragItem.SubItems(1).Text)
            End If
            If sourceName = "lstBx_Available" Then
                For Each item As ListViewItem In lstBx_Available.Items
                    If CheckNull(dragItem.SubItems(1).Text, "") = CheckNull(item.SubItems(1).Text, "") Then
                        item.ForeColor = Color.Green
                        Exit For
                    End If
                Next
            End If
            SortListView(lstBx_Apt)
            txtBx_Total.Text = "Total No of Members Eligible For Appointment (" & lstBx_Apt.Items.Count & ")"
        End If
    End Sub

    Private Sub chkBx_Other_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkBx_Other.CheckedChanged
        ' The extra text box is visible only while chkBx_Other is ticked, and it receives focus
        ' when ticked.
        txtBx_Other.Visible = chkBx_Other.Checked
        If chkBx_Other.Checked Then
            txtBx_Other.Focus()
        End If
    End Sub
End Class
