Imports BrasatiaException
''' <summary>
''' Shows companies from the business layer in a checked list and deletes the ticked ones. On load,
''' the background worker sends LoadCompanyList back to the UI thread, which fills dsCompDet and
''' binds it through BindCompList. The delete button asks for confirmation, then DeleteCompany
''' builds one tagged string of encrypted assessee codes and passes it to DeleteComp_Assessee. A
''' positive count reloads the list.
''' </summary>
Public Class Frm_DeleteComp
    Private dal_BackUp As W23ACBLL.BackUp_BLL
    Private dal_BackUp_Delete As W23ACBLL.BackUp_BLL
    ''' <summary>
    ''' Latest company list; BindCompList reads only its first table.
    ''' </summary>
    Private dsCompDet As DataSet
    Private ds_DeleteComp As DataSet
    Private objExc As BrasatiaException.BrasatiaException
    Private dal_BackupRestore As W23ACBLL.Backup_Restore_BLL

    Public Sub SendOption()
        WebUtil.ASMessage(Me)
    End Sub

    ''' <summary>
    ''' The business object is disposed before binding, so dsCompDet is the only state kept from the
    ''' load.
    ''' </summary>
    Private Sub LoadCompanyList()
        dal_BackUp = New W23ACBLL.BackUp_BLL

        dsCompDet = dal_BackUp.GetDataCompanyList()

        dal_BackUp.Dispose()
        BindCompList()
    End Sub
    ''' <summary>
    ''' Clearing first stops a reload after deletion from duplicating rows. A null dataset leaves
    ''' the list as it was.
    ''' </summary>
    Private Sub BindCompList()
        If dsCompDet IsNot Nothing Then
            Dim item As ListViewItem
            lvw_list.Items.Clear()
            If dsCompDet.Tables(0).Rows.Count > 0 Then
                For Each dr As DataRow In dsCompDet.Tables(0).Rows
                    item = lvw_list.Items.Add(DecryptAES(dr.Item(ReportField.PK_Company), ""))
                    item.SubItems.Add(DecryptAES(dr.Item(ReportField.PK_Assessee), ""))
                    item.SubItems.Add(dr(ReportField.C_Name))
                Next
            End If
        End If
    End Sub
    Private Sub btn_DeleteComp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_DeleteComp.Click
        ' Cancel (Button2) is the default, so pressing Enter does not delete.
        If lvw_list.CheckedItems.Count > 0 Then
            Dim I As DialogResult = MessageBox.Show("Are you sure you want to delete Company ?", _msgCaption, MessageBoxButtons.OKCancel, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2)
            If I = Windows.Forms.DialogResult.OK Then
                Try
                    DeleteCompany()
                Catch ex As Exception
                    MessageBox.Show(ex.Message, _msgCaption, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Finally
                    Me.Cursor = Cursors.Default
                    If dal_BackUp_Delete IsNot Nothing Then
                        dal_BackUp_Delete.Dispose()
                        dal_BackUp_Delete = Nothing
                    End If
                End Try
            End If
            Exit Sub
        Else
            MessageBox.Show(MESSAGE4002, _msgCaption, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub

    Private Function DeleteCompany() As String
        Me.Cursor = Cursors.WaitCursor

        Dim icntr As Integer = 0
        Dim str As String
        Dim result As String = ""
        dal_BackUp_Delete = New W23ACBLL.BackUp_BLL
        objExc = BrasatiaException.BrasatiaException.getObject
        result = "<Table1>"

        ' Two ticked rows give "<Table1>X<!ATTL START!>Y</Table1>", where X and Y are the
        ' encrypted assessee codes from column 1. The separator goes only between entries.
        For Each item As ListViewItem In lvw_list.CheckedItems

            If icntr = 0 Then
                result = result & EncryptAES(item.SubItems(1).Text, "")
            Else
                result = result & "<!ATTL START!>" & EncryptAES(item.SubItems(1).Text, "")
            End If
            icntr += 1
        Next
        result = result & "</Table1>"

        ' A count above zero reloads the list and reports success. Zero or less leaves the list
        ' unchanged.
        If (dal_BackUp_Delete.DeleteComp_Assessee(result) > 0) Then
            LoadCompanyList()
            Me.Cursor = Cursors.Default
            With objExc
                MessageBox.Show("The Company has been successfully deleted !!", _msgCaption, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End With
        Else
            Me.Cursor = Cursors.Default
            With objExc
                MessageBox.Show("Deletion of selected company is failed !!", _msgCaption, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End With
        End If
        Return str
    End Function

    Private Sub Frm_DeleteComp_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Replaces the designer's Maximized state before the window is shown.
        WindowState = FormWindowState.Normal
        BackgroundWorker1.RunWorkerAsync()

    End Sub

    Private Sub Btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Close.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The designer sets KeyPreview, so Escape reaches the form even when the list has focus.
    ''' </summary>
    Private Sub Frm_DeleteComp_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub
    Delegate Sub Del()
    ''' <summary>
    ''' The load touches controls, so it is marshalled onto the UI thread. Invoke blocks the worker
    ''' until the load ends, and any exception is shown to the user.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try

            If Me.InvokeRequired Then
                Me.Invoke(New Del(AddressOf LoadCompanyList))
            Else

                Dim arr As IAsyncResult = Me.BeginInvoke(New Del(AddressOf LoadCompanyList))
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, _msgCaption, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
End Class
