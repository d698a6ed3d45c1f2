Imports System.Windows.Forms
Imports W23ACEntity
Imports W23ACBLL
Imports System.Data

''' <summary>
''' Lists the statutory filing records for the current company. Sendoption loads the list, Update or
''' a double-click opens the selected record in frm_Form8, Add New opens an empty one, and the
''' Delete key removes one; opening always closes this list.
''' </summary>
Public Class frm_Form8_NewOrUpdate
    Dim dsGetData As DataSet = New DataSet
    Dim objForm_8BLL As Form8_BLL

    Dim strFrmtyp As String ''optiontype
    ''' <summary>
    ''' Set in Sendoption and passed with G_INT_COMPID to GetData, so it must be set before loadgrid
    ''' runs.
    ''' </summary>
    Dim intFrm2PY As Integer ''Inv/Fund PY: for Selected form 8
    Dim wfrmWait As frm_wait
    Private objWebExp As BrasatiaException.BrasatiaException

    ''' <summary>
    ''' Entry point: the list is filled only through this call and after a successful delete.
    ''' </summary>
    Public Sub Sendoption(ByVal FrmType As String)
        strFrmtyp = FrmType
        intFrm2PY = UtilMod.G_INT_NOFPRIORYRS
        refresh_Form8NUpdate()
    End Sub

    ''' <summary>
    ''' The wait window gets a DoEvents pass so it paints before loadgrid blocks the UI thread; it
    ''' is then closed and disposed.
    ''' </summary>
    Private Sub refresh_Form8NUpdate()
        wfrmWait = New frm_wait
        wfrmWait.Show()
        System.Windows.Forms.Application.DoEvents()
        loadgrid()
        wfrmWait.Close()
        System.Windows.Forms.Application.DoEvents()
        wfrmWait.Dispose()
        System.Windows.Forms.Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Rebuilds the list from scratch each time. Rows come from the table named by
    ''' Form8EntityA.Form, one item per row, with the record's primary id placed in the zero-width
    ''' ID column so it travels with the row without being shown.
    ''' </summary>
    Private Sub loadgrid()
        lvw_Form8_2_Data.Items.Clear()
        objForm_8BLL = New W23ACBLL.Form8_BLL()
        dsGetData = objForm_8BLL.GetData(G_INT_COMPID, intFrm2PY)

        ' If the table is missing, the list is left empty and the selection is not touched.
        If Not dsGetData.Tables(W23ACEntity.Form8EntityA.Form.ToString) Is Nothing Then
            If dsGetData.Tables(W23ACEntity.Form8EntityA.Form.ToString).Rows.Count > 0 Then

                For Each drt As DataRow In dsGetData.Tables(W23ACEntity.Form8EntityA.Form.ToString).Rows
                    Dim lst As ListViewItem
                    lst = lvw_Form8_2_Data.Items.Add(CStr(drt.Item(Form8EntityA_F.Form8FinalID)))
                    lst.SubItems.Add(CStr(drt.Item(Form8EntityA_F.Form8PeriodStartDate)))
                    lst.SubItems.Add(CStr(drt.Item(Form8EntityA_F.Form8Status)))
                    lst.SubItems.Add(CStr(drt.Item(Form8EntityA_F.Form8UpdatedOn)))
                    lst.SubItems.Add(CStr(drt.Item(Form8EntityA_F.Form8PrimaryID)))
                Next

            End If
            ' No row starts selected, so Update asks the user to pick one first.
            lvw_Form8_2_Data.SelectedIndices.Clear()
        End If
    End Sub

#Region "Event Hanlders"
    Private Sub btn_update_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_update.Click
        OpenData()
    End Sub

    Private Sub btn_New_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_New.Click
        OpenNew()
    End Sub

    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub

    Private Sub lvw_Form8_2_Data_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lvw_Form8_2_Data.MouseDoubleClick
        OpenData()
    End Sub

    ''' <summary>
    ''' KeyPreview is on for this form, so Escape closes it even when the list has focus.
    ''' </summary>
    Private Sub frm_Form8_NewOrUpdate_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Hides the list behind a wait window. With a selection, a new frm_Form8 is kept in
    ''' UtilMod.frm_form8_edit and shown as an MDI child of UtilMod.gForm after this list closes.
    ''' Without one, a message is shown and the list comes back.
    ''' </summary>
    Private Sub OpenData()
        wfrmWait = New frm_wait
        Me.Hide()
        wfrmWait.Show()
        System.Windows.Forms.Application.DoEvents()
        If lvw_Form8_2_Data.SelectedItems.Count > 0 Then
            UtilMod.frm_form8_edit = New frm_Form8
            ' The id is read from the subitem at G_INT_Form8_SubItemId; Val turns non-numeric text
            ' into 0, so "15" gives 15 and "" gives 0.
            UtilMod.frm_form8_edit.Sendoption(W23ACDataType.form8_Update_from_List_Click, CInt(Val(lvw_Form8_2_Data.SelectedItems(0).SubItems(G_INT_Form8_SubItemId).Text)))
            UtilMod.frm_form8_edit.MdiParent = UtilMod.gForm
            Me.Close()
            UtilMod.frm_form8_edit.Show()
            wfrmWait.Dispose()
            System.Windows.Forms.Application.DoEvents()
        Else
            MessageBox.Show(UtilMod.NOT_SELECTED_ITEM, UtilMod.G_str_AppName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            wfrmWait.Dispose()
            System.Windows.Forms.Application.DoEvents()
            Me.Show()
        End If
    End Sub

    ''' <summary>
    ''' Same flow as OpenData, but it passes id 0 and needs no selection.
    ''' </summary>
    Private Sub OpenNew()
        wfrmWait = New frm_wait
        Me.Hide()

        wfrmWait.Show()
        System.Windows.Forms.Application.DoEvents()

        UtilMod.frm_form8_edit = New frm_Form8
        UtilMod.frm_form8_edit.Sendoption(W23ACDataType.form8_Update_from_List_Click, 0)
        UtilMod.frm_form8_edit.MdiParent = UtilMod.gForm
        Me.Close()
        UtilMod.frm_form8_edit.Show()
        wfrmWait.Dispose()
        System.Windows.Forms.Application.DoEvents()

    End Sub

    ''' <summary>
    ''' Delete removes the selected record after confirmation, and Enter opens it. Unlike OpenData,
    ''' this path reads the id with CInt rather than Val.
    ''' </summary>
    Private Sub lvw_Form8_2_Data_KeyDown1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lvw_Form8_2_Data.KeyDown
        If e.KeyCode = Keys.Delete Then
            ''Key del
            If lvw_Form8_2_Data.SelectedItems.Count > 0 Then
                Dim SelectedID As Integer
                SelectedID = CInt(lvw_Form8_2_Data.SelectedItems(0).SubItems(G_INT_Form8_SubItemId).Text)
                ' Only a positive id is deleted; with id 0 nothing is asked.
                If SelectedID > 0 Then 'Means you have selected one item
                    Dim DlgResult As Integer
                    ' Button2, No, is the default, so pressing Enter on the prompt does not
                    ' delete.
                    DlgResult = MessageBox.Show(UtilMod.DELETE_SELECTED_ITEM, UtilMod.G_str_AppName, MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2)
                    If DlgResult = DialogResult.Yes Then
                        wfrmWait = New frm_wait
                        wfrmWait.Show()
                        System.Windows.Forms.Application.DoEvents()
                        objForm_8BLL = New Form8_BLL()
                        objWebExp = BrasatiaException.BrasatiaException.getNewObject
                        ' A True result reloads the list before the wait window closes and the
                        ' success message is shown; otherwise the failure message is shown.
                        If objForm_8BLL.DeleteRec(SelectedID, G_INT_COMPID, objWebExp) = True Then
                            loadgrid()
                            wfrmWait.Close()
                            System.Windows.Forms.Application.DoEvents()
                            MessageBox.Show(UtilMod.DELETE_ITEM_SUCCESS, UtilMod.G_str_AppName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Else
                            MessageBox.Show(UtilMod.DELETE_ITEM_FAILED, UtilMod.G_str_AppName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End If
                    End If
                    ' Reached after either answer to the prompt, so the wait window is disposed on
                    ' every path where it was created.
                    wfrmWait.Dispose()
                    System.Windows.Forms.Application.DoEvents()
                End If
            End If
        ElseIf e.KeyCode = Keys.Enter Then
            ' OpenData then shows its own wait window on top of this one.
            Dim enterWait As frm_wait = New frm_wait
            enterWait.Show()
            System.Windows.Forms.Application.DoEvents()

            OpenData()
            enterWait.Dispose()
            System.Windows.Forms.Application.DoEvents()

        End If
    End Sub
     
End Class
