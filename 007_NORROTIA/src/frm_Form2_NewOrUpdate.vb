Public Class frm_Form2_NewOrUpdate
    Dim sqlDs As New DataSet
    Dim dsData As New DataSet
    Dim oForm2_Bll As W23ACBLL.Form2_BLL

    Dim fType As String
    Dim lIBO_TAB_ID As Integer
    Dim frm_Form2_obj As New frm_Form2
    Dim WaitFrmObj As frm_wait

    Dim objException As BrasatiaException.BrasatiaException

    Sub New()
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' Must be called before the dialog is shown, because it stores the current company ID that
    ''' refreshdata passes to GetData and then fills the list at once.
    ''' </summary>
    Public Sub Sendoption(ByVal FrmType As String)
        fType = FrmType
        lIBO_TAB_ID = CurrentUser.getCurrentCompany()

        GetAllForms()
    End Sub
    ''' <summary>
    ''' The wait window loads on the UI thread, so DoEvents lets it paint before the blocking query
    ''' runs and lets it vanish after Close; it is disposed here because each call creates a new
    ''' instance.
    ''' </summary>
    Private Sub GetAllForms()
        WaitFrmObj = New frm_wait
        WaitFrmObj.Show()
        Application.DoEvents()
        refreshdata()
        WaitFrmObj.Close()
        Application.DoEvents()
        WaitFrmObj.Dispose()
        Application.DoEvents()
    End Sub
    ''' <summary>
    ''' Rebuilds the list from scratch on every call, so it is used both for the first load and
    ''' after a delete.
    ''' </summary>
    Private Sub refreshdata()
        Dim itm As ListViewItem

        lvw_Form2_Data.Items.Clear()
        oForm2_Bll = New W23ACBLL.Form2_BLL
        sqlDs = oForm2_Bll.GetData(CurrentUser.getCurrentScreen(), lIBO_TAB_ID)
        ' If the result has no table under c_Form2Table, the list stays empty and the final
        ' IBO_Form2 call is skipped.
        If Not sqlDs.Tables(CommanVariable.c_Form2Table) Is Nothing Then
            If sqlDs.Tables(CommanVariable.c_Form2Table).Rows.Count > 0 Then
                For Each dr As DataRow In sqlDs.Tables(CommanVariable.c_Form2Table).Rows
                    itm = lvw_Form2_Data.Items.Add(IBO_Form2.FORMNAME2(dr(CommanVariable.c_FormxbrlName).ToString))
                    itm.SubItems.Add(IBO_Form2.STATUS3(dr(CommanVariable.c_Status).ToString))
                    ' The third column holds the row's c_FormxbrlID value; OpenForm and the delete
                    ' handler both read the ID back through SubItems(2).
                    itm.SubItems.Add(IBO_Form2.FORM2_ID(dr(CommanVariable.c_FormxbrlID).ToString))

                Next

            End If
            IBO_Form2.FORM2_ID(lvw_Form2_Data)
        End If
    End Sub
    Private Sub btn_update_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_update.Click
        Call OpenForm()
    End Sub
    Private Sub btn_New_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_New.Click
        Call OpenNewForm()
    End Sub
    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub
    Private Sub lvw_Form2_Data_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lvw_Form2_Data.MouseDoubleClick
        Call OpenForm()
    End Sub
    ''' <summary>
    ''' KeyPreview is set in the designer, so this handler sees Enter before the list's own KeyDown
    ''' handler does.
    ''' </summary>
    Private Sub frm_Form2_NewOrUpdate_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Enter AndAlso Not lvw_Form2_Data.Focused Then
            Me.Close()
        End If
    End Sub
    ''' <summary>
    ''' This dialog is hidden first so only the wait window is visible while the editing form is
    ''' built. With no selection, the dialog is shown again after the warning so the user can pick a
    ''' row.
    ''' </summary>
    Private Sub OpenForm()
        WaitFrmObj = New frm_wait
        Me.Hide()
        WaitFrmObj.Show()
        Application.DoEvents()
        If lvw_Form2_Data.SelectedItems.Count > 0 Then
            MDIParentForm.FRM_FORM_2 = New frm_Form2
            ' Val turns text that does not start with a number into 0, so the ID passed is never
            ' left unparsed; for example, "17" gives 17.
            MDIParentForm.FRM_FORM_2.Sendoption(CommanVariable.fnew, CInt(Val(lvw_Form2_Data.SelectedItems(0).SubItems(2).Text)))
            MDIParentForm.FRM_FORM_2.MdiParent = MDIParentForm
            ' The editing form is already an MDI child when this dialog closes, so it can be shown
            ' afterwards.
            Me.Close()
            MDIParentForm.FRM_FORM_2.Show()
            WaitFrmObj.Dispose()
            Application.DoEvents()
        Else

            Dim x As DialogResult
            x = MessageBox.Show(CommanVariable.pickFormFromAvailableForms, CommanVariable.MessageboxTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            WaitFrmObj.Dispose()
            Application.DoEvents()
            Me.Show()
        End If
    End Sub

    ''' <summary>
    ''' Same sequence as OpenForm, but no selection is needed and 0 is passed as the ID.
    ''' </summary>
    Private Sub OpenNewForm()
        WaitFrmObj = New frm_wait
        Me.Hide()
        WaitFrmObj.Show()
        Application.DoEvents()
        MDIParentForm.FRM_FORM_2 = New frm_Form2
        MDIParentForm.FRM_FORM_2.Sendoption(CommanVariable.fnew, 0)
        MDIParentForm.FRM_FORM_2.MdiParent = MDIParentForm
        Me.Close()
        MDIParentForm.FRM_FORM_2.Show()
        WaitFrmObj.Dispose()
        Application.DoEvents()

    End Sub

    Private Sub lvw_Form2_Data_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lvw_Form2_Data.KeyDown
        If e.KeyCode = Keys.Escape Then
            If lvw_Form2_Data.SelectedItems.Count > 0 Then
                ' Escape starts a delete of the selected row.
                Dim iFormID As Integer = lvw_Form2_Data.SelectedItems(0).SubItems(2).Text
                ' A row whose ID is 0 or less is never offered for deletion.
                If iFormID > 0 Then
                    Dim x1 As DialogResult
                    x1 = MessageBox.Show(CommanVariable.Msg_ConfirmDeleteForm, CommanVariable.MessageboxTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
                    If x1 = Windows.Forms.DialogResult.Yes Then
                        WaitFrmObj = New frm_wait
                        WaitFrmObj.Show()
                        Application.DoEvents()
                        oForm2_Bll = New W23ACBLL.Form2_BLL
                        objException = BrasatiaException.BrasatiaException.getNewObject()
                        ' Each attempt gets a fresh exception object. On success, the list is
                        ' reloaded and the wait window closed before the confirmation, so the
                        ' deleted row is already gone when the message appears.
                        If oForm2_Bll.DeleteRec(iFormID, CurrentUser.getCurrentScreen(), objException) Then
                            refreshdata()
                            WaitFrmObj.Close()
                            Application.DoEvents()
                            MessageBox.Show(CommanVariable.Msg_FormDeleted, CommanVariable.MessageboxTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Else
                            Dim x As DialogResult
                            x = MessageBox.Show(CommanVariable.Msg_FormNotDeletedWarngint, CommanVariable.MessageboxTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        End If
                    End If
                    ' This runs whether the user answered Yes or No.
                    WaitFrmObj.Dispose()
                    Application.DoEvents()
                End If
            End If
        ElseIf e.KeyCode = Keys.Enter Then
            Call OpenForm()
        End If
    End Sub
End Class
