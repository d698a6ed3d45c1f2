Imports WebControlCS
Imports WebControl
Imports BrasatiaException



Partial Public Class Form_Update_DP3
    ''' <summary>
    ''' Holds the master-list dataset from the last Update_DP3_Show call; each refresh replaces it.
    ''' </summary>
    Dim Ds_FS As DataSet
    Dim objDp3Bll As W23ACBLL.Form_DPT3_BLL
    ''' <summary>
    ''' Despite its prefix, this holds the string form type set by Sendoption, which is passed
    ''' unchanged to every FORMDPT_3 opened from this window.
    ''' </summary>
    Dim _int_FrmType As String
    Dim _int_RegID As Integer
    Dim objFs As New FORMDPT_3
    Dim ColPopup As ArrayList
    Dim objWait As frm_wait
    Dim wse As BrasatiaException.BrasatiaException
    ''' <summary>
    ''' Callers use this after creating the window: it stores the form type and then loads the list,
    ''' so New and Update forward whatever type was last sent here.
    ''' </summary>
    Public Sub Sendoption(ByVal FrmType As String)
        _int_FrmType = FrmType
        showData()
    End Sub
    Private Sub showData()

        ' The wait dialog is shown and messages are pumped so it paints before the synchronous
        ' load blocks the UI thread.
        objWait = New frm_wait
        objWait.Show()
        Application.DoEvents()

        Update_DP3_Show()

        ' Pumping messages after Close and again after Dispose lets the dialog disappear from the
        ' screen before control returns.
        objWait.Close()
        Application.DoEvents()
        objWait.Dispose()
        Application.DoEvents()

    End Sub
    Private Sub Update_DP3_Show()
        ' The register id is read again on every refresh, so the list always follows the current
        ' registration.
        _int_RegID = GlobalModule.GetRegisterId()
        Me.lvw_Form2_Data.Items.Clear()
        objDp3Bll = New W23ACBLL.Form_DPT3_BLL

        Ds_FS = objDp3Bll.GetMaster_Form_DPT3(GlobalModule.ConnectionString, _int_RegID)


        ' Rows are added only when the named table exists and has rows; otherwise the list stays
        ' empty after the Clear above.
        If Not (Ds_FS.Tables("Master_Form_DPT3")) Is Nothing Then

            If Ds_FS.Tables("Master_Form_DPT3").Rows.Count > 0 Then
                For Each row As DataRow In Ds_FS.Tables("Master_Form_DPT3").Rows
                    Dim _list_FSMstr As ListViewItem
                    ' The visible text is the date the return was saved for (DataInput1), shown
                    ' under the "Date Stamp" column, while its Id goes into the zero-width second
                    ' column so each row can be mapped
                    ' back to its record.
                    _list_FSMstr = Me.lvw_Form2_Data.Items.Add(Format(UtilHelper.NumberToDate(row("DataInput1")), "dd/MM/yyyy"))
                    _list_FSMstr.SubItems.Add(row("Id"))

                Next
            End If
        End If

    End Sub
    
    Private Sub showupdate()
        ' Only the first selected item is used; the list does not allow multi-select.
        If Me.lvw_Form2_Data.SelectedItems.Count > 0 Then
            Me.Hide()
            Application.DoEvents()
            objFs = New FORMDPT_3
            ' Val turns the hidden Id text into a number, so a row holding "17" opens
            ' record 17.
            objFs.SendOption(_int_FrmType, Val(Me.lvw_Form2_Data.SelectedItems(0).SubItems(1).Text))
            objFs.MdiParent = FormsModule.MdiParentForm
            ' This window closes before the editor is shown, so only the editor stays open.
            Me.Close()

            objFs.Show()
        Else
            Dim result As DialogResult
            result = MessageBox.Show("Please Select From Listing To Update...", GlobalModule.AppTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If

    End Sub

    Private Sub Add_New()
        Me.Hide()
        Application.DoEvents()
        objFs = New FORMDPT_3
        ' Passes 0 where showupdate passes the selected record's id.
        objFs.SendOption(_int_FrmType, 0)
        objFs.MdiParent = FormsModule.MdiParentForm
        Me.Close()

        objFs.Show()

    End Sub

    Private Sub btn_New_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_New.Click
        Add_New()
    End Sub

    Private Sub ListObj3_2_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lvw_Form2_Data.MouseDoubleClick
        showupdate()
    End Sub

    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub

    Private Sub btn_update_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_update.Click
        showupdate()
    End Sub

    Private Sub lvw_Form2_Data_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lvw_Form2_Data.KeyDown

        ' Delete removes the selected record after the user confirms; Enter opens it, just as a
        ' double-click does.
        If (e.KeyCode = CType(Keys.Delete, Integer)) Then
            If Me.lvw_Form2_Data.SelectedItems.Count > 0 Then
                ' CInt reads the hidden id, and only ids above 0 reach the confirmation prompt.
                Dim id As Integer = CInt(Me.lvw_Form2_Data.SelectedItems(0).SubItems(1).Text)
                If id > 0 Then
                    If (MessageBox.Show("Delete Records?", GlobalModule.AppTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes) Then
                        objWait = New frm_wait
                        objWait.Show()
                        Application.DoEvents()

                        objDp3Bll = New W23ACBLL.Form_DPT3_BLL
                        wse = BrasatiaException.BrasatiaException.getNewObject()
                        ' On success the list is reloaded before the wait dialog closes, so the
                        ' deleted row is already gone when the message appears.
                        If objDp3Bll.DeleteRec(id, GlobalModule.ConnectionString, wse) = True Then
                            Update_DP3_Show()

                            objWait.Close()
                            Application.DoEvents()

                            Dim resu As DialogResult
                            resu = MessageBox.Show("form Delete ", GlobalModule.AppTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Else
                            MessageBox.Show("Fail to delete", GlobalModule.AppTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End If

                    End If

                    objWait.Dispose()
                    Application.DoEvents()
                End If
            End If
        ElseIf (e.KeyCode = CType(Keys.Enter, Integer)) Then
            showupdate()

        End If
    End Sub

End Class
