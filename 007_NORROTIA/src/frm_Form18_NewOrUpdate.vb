Imports BrasatiaException

''' <summary>
''' Lists the current dealer's filing documents for one case and hands the user on to frm_Form18 to
''' create or edit one. Sendoption must run before the form is useful: it reads the case number and
''' asks Form18_BLL for a DataSet. It then fills the list from that DataSet's "Inventory_Changes"
''' table. Double-click, Enter and the edit button all lead to updateForm18, and the new-document
''' button leads to createNewFile. Delete removes the selected document through a fresh Form18_BLL
''' after a Yes/No prompt. The frmWaiting and BLL fields are shared by every handler, and each
''' action assigns a new instance to them.
''' </summary>
Public Class frm_Form18_NewOrUpdate
    Dim ds_tableNameFromDataSet As New DataSet
    Dim BLL As W23ACBLL.Form18_BLL
    Dim FrmType As String
    Dim _Form18ID As Integer
    Dim frmWaiting As frm_wait
    Dim wbEx As BrasatiaException.BrasatiaException

    Public Sub Sendoption(ByVal FrmType As String)
        Me.FrmType = FrmType
        ' The same case number is kept in _Form18ID and passed with the dealer code to GetData.
        _Form18ID = W23ACBLL.UtilHelperBLL.FromNodeKeyGetCasenum()
        Me.lvw_Form18_2_Data.Items.Clear()

        BLL = New W23ACBLL.Form18_BLL
        ds_tableNameFromDataSet = BLL.GetData(UserCenter.DealerCode, _Form18ID)

        ' A missing table and an empty table both leave the list cleared and empty.
        If Not ds_tableNameFromDataSet.Tables("Inventory_Changes") Is Nothing Then
            If ds_tableNameFromDataSet.Tables("Inventory_Changes").Rows.Count > 0 Then

                Dim record As DataRow
                Dim ITEM As ListViewItem
                For Each record In ds_tableNameFromDataSet.Tables("Inventory_Changes").Rows
                    ITEM = Me.lvw_Form18_2_Data.Items.Add(VB6.Format(record("DocName"), ""))
                    ITEM.SubItems.Add(VB6.Format(record("OriginalDept"), ""))
                    ' IIf evaluates both arguments, so the name is formatted on every row before the
                    ' comparison picks either it or a blank cell.
                    ITEM.SubItems.Add(IIf(VB6.Format(record("UpdateName"), "") <> "", VB6.Format(record("UpdateName"), ""), ""))
                    ' This fourth value fills the zero-width ID column (index 3), which the delete
                    ' and edit paths read back as the document ID.
                    ITEM.SubItems.Add(VB6.Format(record("UpdateTime"), ""))
                Next

            End If

            lvw_Form18_2_Data = lvw_Form18_2_Data

        End If

    End Sub

    Private Sub WebButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WebButton1.Click
        createNewFile()
    End Sub

    Private Sub WebButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WebButton2.Click
        Me.Close()
    End Sub

    Private Sub lvw_Form18_2_Data_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lvw_Form18_2_Data.KeyDown
        If e.KeyCode = Keys.Delete Then
            If Me.lvw_Form18_2_Data.SelectedItems.Count > 0 Then
                Dim DocID As Integer = Me.lvw_Form18_2_Data.SelectedItems(0).SubItems(3).Text
                ' A zero or negative ID skips the prompt, so nothing is deleted.
                If DocID > 0 Then
                    ' Button2 is the default, so pressing Enter on the prompt answers No.
                    If MessageBox.Show("是否删除：" & vbCrLf & " 文档ID：", mdlPublicVariables.gc_strAppName, MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                        frmWaiting = New frm_wait
                        frmWaiting.Show()
                        ' DoEvents lets the wait form paint before the blocking BLL call.
                        System.Windows.Forms.Application.DoEvents()

                        wbEx = BrasatiaException.BrasatiaException.getNewObject()
                        BLL = New W23ACBLL.Form18_BLL
                        ' Only the Boolean result chooses the message; wbEx is a new holder passed
                        ' along with the call.
                        If BLL.DeleteRec(DocID, UserCenter.DealerCode, wbEx) Then
                            Me.lvw_Form18_2_Data.SelectedItems(0).Remove()
                            frmWaiting.Close()
                            System.Windows.Forms.Application.DoEvents()
                            MessageBox.Show("删除文档成功", mdlPublicVariables.gc_strAppName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Else
                            ' On failure the wait form stays open behind this message until the
                            ' Dispose below.
                            MessageBox.Show("删除文档失败", mdlPublicVariables.gc_strAppName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If
                        frmWaiting.Dispose()
                        System.Windows.Forms.Application.DoEvents()
                    End If
                End If 'If DocID > 0 Then

            End If 'If Me.lvw_Form18_2_Data.SelectedItems.Count > 0 Then
        ElseIf e.KeyCode = Keys.Enter Then
            updateForm18()
        End If
    End Sub

    Private Sub lvw_Form18_2_Data_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lvw_Form18_2_Data.MouseDoubleClick
        updateForm18()
    End Sub

    Private Sub frm_Form18_NewOrUpdate_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' This works while any child control has focus because the designer sets KeyPreview.
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub btn_update_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_update.Click
        updateForm18()
    End Sub

    Private Sub updateForm18()
        Dim frmForm18 As frm_Form18
        frmWaiting = New frm_wait
        Me.Hide()

        frmWaiting.Show()
        System.Windows.Forms.Application.DoEvents()

        If Me.lvw_Form18_2_Data.SelectedItems.Count > 0 Then

            frmForm18 = New frm_Form18
            ' Val turns the hidden ID text into a number: "12" gives 12, and text with no leading
            ' digits gives 0.
            frmForm18.Sendoption("", Val(Me.lvw_Form18_2_Data.SelectedItems(0).SubItems(3).Text))
            '将编辑ID付值过去
            frmForm18.MdiParent = MDIMain
            ' The list closes before the editor appears, and the editor is hosted inside MDIMain.
            Me.Close()
            frmForm18.Show()
            frmWaiting.Dispose()
            System.Windows.Forms.Application.DoEvents()
        Else
            MessageBox.Show("请先选择一个文档再编辑", mdlPublicVariables.gc_strAppName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            frmWaiting.Dispose()
            System.Windows.Forms.Application.DoEvents()
            ' With no selection the hidden list is shown again so the user can pick a row.
            Me.Show()
        End If
    End Sub

    Private Sub createNewFile()
        Dim frmForm18 As frm_Form18
        frmWaiting = New frm_wait
        Me.Hide()
        frmWaiting.Show()
        System.Windows.Forms.Application.DoEvents()

        frmForm18 = New frm_Form18
        ' These are the same steps as updateForm18, but with ID 0 and no selection check.
        frmForm18.Sendoption("", 0)
        frmForm18.MdiParent = MDIMain
        Me.Close()
        frmForm18.Show()

        frmWaiting.Dispose()
        System.Windows.Forms.Application.DoEvents()
    End Sub
End Class
