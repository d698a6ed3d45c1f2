Partial Public Class Frm_Share_Capital
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Created fresh in deleteBusinessRowTable for each batch of deletions, so queued securities
    ''' rows never carry over between batches.
    ''' </summary>
    Dim objMGT7BLL As W23ACBLL.MGT7

    Dim newObj As BrasatiaException.BrasatiaException

    ''' <summary>
    ''' Both lists are rebuilt on every delete click: arrIdList holds the database ids from column
    ''' A, and arrRowList holds the grid row numbers that Delete_rows later removes.
    ''' </summary>
    Private arrIdList As ArrayList
    Private arrRowList As ArrayList

    Private Sub UpdateRows(sender As Object, e As System.EventArgs) Handles txtS_a.TextChanged, txtS_b.TextChanged, txtS_c.TextChanged, txtS_d.TextChanged, txtS_e.TextChanged, txtS_f.TextChanged, txtS_g.TextChanged, txtS_h.TextChanged, txtS_i.TextChanged, txtS_j.TextChanged, txtS_k.TextChanged, txtS_l.TextChanged, txtS_m.TextChanged, txtS_n.TextChanged, txtS_o.TextChanged
        ' Adds boxes a through k and subtracts the sum of l through o; Val yields 0 for blank or
        ' non-numeric text. For example, a=100, b=50 and l=30 give 120. It is recalculated
        ' whenever the text of any of boxes a through o changes.
        txtS_z.Text = Val(txtS_a.Text) + Val(txtS_b.Text) + Val(txtS_c.Text) + Val(txtS_d.Text) + Val(txtS_e.Text) + Val(txtS_f.Text) + Val(txtS_g.Text) + Val(txtS_h.Text) + Val(txtS_i.Text) + Val(txtS_j.Text) + Val(txtS_k.Text) - Val(Val(txtS_l.Text) + Val(txtS_m.Text) + Val(txtS_n.Text) + Val(txtS_o.Text))
    End Sub

    Private Sub SPTable_DeleteRows(sender As Object, e As System.EventArgs) Handles btDeleteSptable.Click
        Dim iRow As Integer
        Dim noOfRows As Integer
        arrIdList = New ArrayList
        arrRowList = New ArrayList
        iRow = Me.sptable.Selection.Row
        noOfRows = Me.sptable.Selection.Rows.Count
        ' Rows 1 to 7 cannot be deleted, so the selection must start below them.
        If iRow > 7 Then
            Dim result As DialogResult = MessageBox.Show(m_rm.GetString("str_MsgConfirmDeleteRow"), g_sCaption, MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2)
            If result = Windows.Forms.DialogResult.Yes Then
                Dim iCount As Integer
                ' The range starts at the selection's top row and spans its row count; top row
                ' 9 with 3 selected rows covers rows 9, 10 and 11.
                For iCount = iRow To iRow + noOfRows - 1
                    Dim id As Integer
                    id = CInt(Val(IfNull(Me.sptable.ActiveSheet.Range("A" & iCount).Value, "")))
                    ' Only rows with a positive id in column A need a database delete; every row
                    ' still goes into arrRowList so it is removed from the grid.
                    If id > 0 Then
                        arrIdList.Add(id)
                    End If
                    arrRowList.Add(iCount)
                Next iCount
                deleteBusinessRowTable(arrIdList)
            End If
        Else
            Dim result As DialogResult = MessageBox.Show(m_rm.GetString("str_MsgNoRowSelected"), g_sCaption, MessageBoxButtons.OK, MessageBoxIcon.Warning)

        End If
    End Sub

    Private Sub deleteBusinessRowTable(ByVal idarrList As ArrayList)
        Dim id As Integer
        ' Rows with saved ids are deleted from the database and then from the grid. Rows without
        ' ids are only removed from the grid. If neither list has entries, a warning is shown.
        If idarrList.Count > 0 Then
            objMGT7BLL = New W23ACBLL.MGT7()
            wait = New frm_wait()
            wait.Show()
            Application.DoEvents()
            newObj = BrasatiaException.BrasatiaException.getNewObject()
            ' Each id is set on the shared DataSecuDetailMGT7 with DeleteRow=1 and queued by
            ' AddDataSecurites, so one Insert call submits the whole batch.
            For Each id In idarrList
                objMGT7BLL.DataSecuDetailMGT7.Id = id
                objMGT7BLL.DataSecuDetailMGT7.DeleteRow = 1
                objMGT7BLL.AddDataSecurites()
            Next id
            ' The grid rows are removed only when Insert reports success.
            If objMGT7BLL.Insert(newObj, g_sUserCode) Then
                Delete_rows()
                wait.Close()
                Application.DoEvents()
                Dim result As DialogResult = MessageBox.Show(m_rm.GetString("str_info_déclar_suprrim"), g_sCaption, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        ElseIf arrRowList.Count > 0 Then
            Delete_rows()
            Dim result As DialogResult = MessageBox.Show(m_rm.GetString("str_info_déclar_suprrim"), g_sCaption, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            Dim result As DialogResult = MessageBox.Show(m_rm.GetString("str_MsgNoRowSelected"), g_sCaption, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub

    Private Sub Delete_rows() Handles txtDeleteRows.TextChanged
        Dim i As Integer
        ' Rows are deleted from the last entry back to the first so that earlier deletions don't
        ' shift the remaining rows. For rows 9, 10 and 11, row 11 goes first, then 10, then 9.
        For i = arrRowList.Count To 1 Step -1
            sptable.ActiveSheet.Rows(arrRowList.Item(i - 1)).Delete()
        Next
    End Sub

    Private Sub btExportSptable_Click(sender As Object, e As System.EventArgs) Handles btExportSptable.Click

        ' Sheet protection is switched off before export and is not switched back on here.
        If Me.sptable.ActiveSheet.Protection.Enabled Then
            Me.sptable.ActiveSheet.Protection.Enabled = False
        End If
        Me.sptable.Export()
    End Sub

    Private Sub tbCodeInterneVal_TextChanged() Handles tbCodeInterne.TextChanged
        ' The search and edit buttons and txtS_k are enabled only while tbCodeInterneVal is blank
        ' or whitespace.
        If NullToString(tbCodeInterneVal.Text).Trim.Length = 0 Then
            btSearchAddUpdAndr.Enabled = True
            btSearchModifierAndr.Enabled = True
            txtS_k.Enabled = True
            btEnrSearchAndr.Enabled = True
        Else
            btSearchAddUpdAndr.Enabled = False
            btSearchModifierAndr.Enabled = False
            txtS_k.Enabled = False
            btEnrSearchAndr.Enabled = False
        End If
    End Sub

#Region "Déclaration Structure Titre 1"

    ''' <summary>
    ''' Shows the wait form and fills the six filing tables in sequence before closing and disposing
    ''' it.
    ''' </summary>
    Private Sub BtApercuErf_Click(sender As Object, e As System.EventArgs) Handles BtApercuErf.Click
        wait = New frm_wait()
        wait.Show()
        Application.DoEvents()
        Displaydata_tableI()
        Displaydata_tableIIA()
        Displaydata_tableIIB()
        Displaydata_tableIIIA()
        Displaydata_tableIIIB()
        Displaydata_tableIVA()
        wait.Close()
        Application.DoEvents()
        wait.Dispose()
        Application.DoEvents()
    End Sub

#End Region

    ''' <summary>
    ''' Closes this screen and then opens the turnover detail screen.
    ''' </summary>
    Private Sub btReturn_Click(sender As Object, e As System.EventArgs) Handles btReturn.Click
        Close()
        g_objFormManager.Openturnoverdetail()
    End Sub

    ''' <summary>
    ''' Closes this screen and then opens the board meeting screen.
    ''' </summary>
    Private Sub btPrevBusinessDeclar_Click(sender As Object, e As System.EventArgs) Handles btPrevBusinessDeclar.Click
        Close()
        Me.Hide()
        g_objFormManager.OpenBoardMeetingMaster()
    End Sub

End Class
