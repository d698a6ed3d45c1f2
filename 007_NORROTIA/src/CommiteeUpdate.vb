Imports W23ACBLL
Imports Brasatia.Web.WebUtil23AC

Public Class CommiteeUpdate
    ''' <summary>
    ''' Holds the data set from the most recent list load; each load replaces it.
    ''' </summary>
    Dim ds As New DataSet
    Dim FMBO As Form18_BLL
    Dim frmoption As String
    Dim frm As New frm_Form18
    ''' <summary>
    ''' Must be called after construction and before the list is used: it records the chamber ID
    ''' that both the list load and deletion pass to the business layer, then fills the list.
    ''' </summary>
    Public Sub Sendoption(ByVal FrmType As String)
        frmoption = FrmType
        chamberID = RegistrationCommn.GetChamberID()
        LoadCommiteeList()
    End Sub

    Dim frm1 As frm_wait
    Dim ds1 As DataSet
    Dim comb As Commitee_BLL
    Dim chamberID As Integer
    Dim loginException As BrasatiaException.BrasatiaException
    ''' <summary>
    ''' Fetches the committees for the current financial year and chamber, and rebuilds the list
    ''' from scratch; if the result is Nothing, has no tables, or lacks the committee table, the
    ''' list is left empty.
    ''' </summary>
    Private Sub LoadCommiteeList()
        comb = New Commitee_BLL
        ds = comb.GetRecord1(chamberID, PublicVariables.CurrentFY, loginException)
        comb = Nothing
        listCommiteeMaster.Items.Clear()
        If ds IsNot Nothing Then
            If ds.Tables.Count > 0 Then
                If ds.Tables(CommiteeTable.NAME) IsNot Nothing Then
                    Dim lst As ListViewItem
                    Dim dr As DataRow
                    For Each dr In ds.Tables(CommiteeTable.NAME).Rows
                        ' Each row shows the committee name, and its master ID is kept in the
                        ' item's Tag, which the update and delete paths read back; the zero-width
                        ' ID column stays blank.
                        lst = listCommiteeMaster.Items.Add(CStr(dr(CommiteeTable.COMMITEE)))
                        lst.Tag = CInt(dr(CommiteeTable.COMMITEEMASTER_ID))
                    Next
                End If
            End If
        End If
    End Sub

    Private Sub WebButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WebButton2.Click
        Me.Close()
    End Sub
    Private Sub btn_add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_update.Click
        update_Function()
    End Sub
    Private Sub update_Function()
        ' The wait dialog is shown and DoEvents pumps messages so it paints before the editor form
        ' is built.
        frm1 = New frm_wait
        Me.Hide()
        frm1.Show()
        Application.DoEvents()
        ' The form has already been hidden by this point, so the else branch shows it again after
        ' the message.
        If listCommiteeMaster.SelectedItems.Count > 0 Then
            frmMDI.pCtrlNodeName = CommiteesTreeNodeName
            pCommiteeMasterUp = New Frm_CommiteeMaster
            ' The selected item's Tag supplies the committee ID that the editor opens.
            pCommiteeMasterUp.Sendoption(CommiteeUpdateNodeName, CInt(listCommiteeMaster.SelectedItems(0).Tag))
            pCommiteeMasterUp.MdiParent = MDIparent1
            ' This form is closed before the editor is shown, so the editor runs on its own as an
            ' MDI child.
            Me.Close()
            pCommiteeMasterUp.Show()
            frm1.Dispose()
            Application.DoEvents()
        Else
            Dim result As DialogResult = MessageBox.Show(MessageSelection, sCommiteeMaster, MessageBoxButtons.OK, MessageBoxIcon.Information)
            frm1.Dispose()
            Application.DoEvents()
            Me.Show()
        End If
    End Sub

    Private Sub WebButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WebButton1.Click
        new_Function()
    End Sub
    Private Sub new_Function()
        frm1 = New frm_wait
        Me.Hide()
        frm1.Show()
        Application.DoEvents()
        pCommiteeMasterUp = New Frm_CommiteeMaster
        ' An ID of 0 is how this form asks the editor for a new committee rather than an existing
        ' one.
        pCommiteeMasterUp.Sendoption(CommiteeUpdateNodeName, 0)
        pCommiteeMasterUp.MdiParent = MDIparent1
        Me.Close()
        pCommiteeMasterUp.Show()
        frm1.Dispose()
        Application.DoEvents()
    End Sub

    Private Sub listofCOMM_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles listCommiteeMaster.MouseDoubleClick
        update_Function()
    End Sub

    Private Sub listofCOMM_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles listCommiteeMaster.KeyDown
        If e.KeyCode = Keys.Enter Then
            update_Function()
        ElseIf e.KeyCode = Keys.Delete Then
            Delete_Commitee()
        End If
    End Sub

    Private Sub Delete_Commitee()
        If listCommiteeMaster.SelectedItems.Count > 0 Then
            Dim itag As Integer
            itag = CInt(listCommiteeMaster.SelectedItems(0).Tag)
            ' Only positive IDs are deleted; an item whose Tag is empty converts to 0 and is
            ' skipped.
            If itag > 0 Then

                ' No is the default button, so pressing Enter at the prompt cancels the deletion.
                If MessageBox.Show(DeleteCommitee, sCommiteeMaster, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                    frm1 = New frm_wait
                    frm1.Show()
                    Application.DoEvents()
                    comb = New Commitee_BLL
                    ' A fresh exception holder is created for each delete.
                    loginException = BrasatiaException.BrasatiaException.getNewObject
                    If (comb.DeletePCRecord(itag, chamberID, loginException)) Then
                        ' On success the list is reloaded so the deleted committee drops out, and
                        ' the wait dialog is closed before the message box so it does not sit over
                        ' it.
                        LoadCommiteeList()
                        frm1.Close()
                        Application.DoEvents()
                        Dim result As DialogResult = MessageBox.Show(DeleteCommiteeSuccess, sCommiteeMaster, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Else
                        frm1.Close()
                        Application.DoEvents()
                        Dim result As DialogResult = MessageBox.Show(DeleteFailMessage, sCommiteeMaster, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                    ' Dispose runs after the Close in either branch and releases the wait dialog.
                    frm1.Dispose()
                    Application.DoEvents()

                End If


            End If
        End If
    End Sub
End Class
