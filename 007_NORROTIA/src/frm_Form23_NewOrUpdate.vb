Imports System.Drawing.Printing
Imports BrasatiaException
Imports WebControlCS
Imports W23ACBLL
Imports WebControl

''' <summary>
''' Lists the filings saved for the current company and user, and opens the chosen one or a blank
''' one in frm_Form23. The caller must call Sendoption after creating the form, because that is the
''' only path that records the user ID and fills the list. Each list row carries the filing's
''' identification in a zero-width third column, which Edit and Delete read back. Edit and New hide
''' this form, show a wait form, open the editor as an MDI child and then close this form. The
''' Delete key removes the selected filing after the user confirms and then refills the list.
''' </summary>
Public Class frm_Form23_NewOrUpdate
    ''' <summary>
    ''' Holds the DataSet returned by GetData, and each refill replaces it.
    ''' </summary>
    Dim dtsource As New DataSet
    Dim dtww As New DataSet
    ''' <summary>
    ''' User ID passed to GetData as the second filter, and it stays zero until Sendoption runs.
    ''' </summary>
    Dim Identification As Integer
    Dim obl As Form23_BLL
    Dim strTest As String

    Dim frm23 As New frm_Form23
    Dim wai As frm_wait
    Dim wte As BrasatiaException.BrasatiaException
    ''' <summary>
    ''' Stores FrmType, captures the current user ID and then loads the list, so the list is empty
    ''' until this is called.
    ''' </summary>
    Public Sub Sendoption(ByVal FrmType As String)
        strTest = FrmType
        Identification = GlobalVar.GetUserID
        frm_Form23_NewOrUpdate_Load()
    End Sub

    ''' <summary>
    ''' The DoEvents calls let the wait form paint, and later disappear, while FillListView keeps
    ''' the UI thread busy.
    ''' </summary>
    Private Sub frm_Form23_NewOrUpdate_Load()
        wai = New frm_wait()
        wai.Show()
        Application.DoEvents()
        FillListView()
        wai.Close()
        Application.DoEvents()
        wai.Dispose()
        Application.DoEvents()
    End Sub


    Private Sub FillListView()
        ' Clearing first keeps a refill after a delete from duplicating rows.
        lvw_Form23_Data.Items.Clear()
        obl = New Form23_BLL
        dtsource = obl.GetData(GlobalVar.BaseCompanyID, Identification)
        Dim lvwitem As ListViewItem
        ' If the table is missing, the list stays empty and the column widths are not refitted.
        If Not dtsource.Tables(NORROTIA.ENM23_H.TBL_FORM_23) Is Nothing Then
            If dtsource.Tables(NORROTIA.ENM23_H.TBL_FORM_23).Rows.Count > 0 Then
                For Each dr As DataRow In dtsource.Tables(NORROTIA.ENM23_H.TBL_FORM_23).Rows
                    lvwitem = lvw_Form23_Data.Items.Add(CheckNull(dr(NORROTIA.Form23.FORM_ID_H), "String"))
                    lvwitem.SubItems.Add(CheckNull(UtilHelper.FormatDate(dr(NORROTIA.Form23.DATE_CREATE_H)), "String"))
                    ' This value lands in the hidden ID column, whose width is 0, and SubItems(2)
                    ' reads it back for editing and deleting.
                    lvwitem.SubItems.Add(CheckNull(dr(NORROTIA.ENM23_FIELDS.FORM_IDENTIFICATION), "Integer"))
                Next
            End If
            AutoFitColumnWidth(lvw_Form23_Data)
        End If
    End Sub

    Private Sub btn_update_Click(sender As Object, e As EventArgs) Handles btn_update.Click
        SendTo_Edit()
    End Sub

    Private Sub btn_New_Click(sender As Object, e As EventArgs) Handles btn_New.Click
        SendTo_New()
    End Sub

    Private Sub btn_Close_Click(sender As Object, e As EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub

    Private Sub lvw_Form23_Data_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles lvw_Form23_Data.MouseDoubleClick
        SendTo_Edit()
    End Sub

    Private Sub frm_Form23_NewOrUpdate_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' This form is hidden before the selection check, and with no selection the error is shown and
    ''' the form comes back.
    ''' </summary>
    Private Sub SendTo_Edit()
        Dim objFrm23 As frm_Form23
        wai = New frm_wait()
        Me.Hide()
        wai.Show()
        Application.DoEvents()
        If Me.lvw_Form23_Data.SelectedItems.Count > 0 Then
            objFrm23 = New frm_Form23()
            ' Val turns the hidden column's text into a number, so the text "42" opens filing 42.
            objFrm23.Sendoption(NORROTIA.ENM23_H.TBL_FORM_23, Val(Me.lvw_Form23_Data.SelectedItems.Item(0).SubItems(2).Text))
            objFrm23.MdiParent = frm_menu23AC_xbrl
            ' This form is closed before the editor appears, so the list is not left open behind
            ' it.
            Me.Close()
            objFrm23.Show()
            wai.Dispose()
            Application.DoEvents()
        Else
            Dim result As DialogResult = MessageBox.Show(ENMR.Resource_Err_Info.Form23_03, GlobalVar.ApplicationName,
                                         MessageBoxButtons.OK, MessageBoxIcon.Error)
            wai.Dispose()
            Application.DoEvents()
            Me.Show()
        End If
    End Sub

    Private Sub SendTo_New()
        Dim objFrm23 As frm_Form23
        wai = New frm_wait()
        Me.Hide()
        wai.Show()
        Application.DoEvents()

        objFrm23 = New frm_Form23()
        ' Passes 0 where SendTo_Edit passes a saved filing's identification.
        objFrm23.Sendoption(NORROTIA.ENM23_H.TBL_FORM_23, 0)
        objFrm23.MdiParent = frm_menu23AC_xbrl
        Me.Close()
        objFrm23.Show()
        wai.Dispose()
        Application.DoEvents()
    End Sub

    Private Sub lvw_Form23_Data_KeyDown(sender As Object, e As KeyEventArgs) Handles lvw_Form23_Data.KeyDown
        If e.KeyCode = Keys.Delete Then
            If Me.lvw_Form23_Data.SelectedItems.Count > 0 Then
                ' A blank or non-positive identification fails the check below, so nothing is
                ' deleted and no message appears.
                Dim FormID As Integer = CheckNull(Me.lvw_Form23_Data.SelectedItems.Item(0).SubItems(2).Text, "Integer")
                If FormID > 0 Then
                    ' Button2 (No) is the default button, so pressing Enter does not delete.
                    If MessageBox.Show(ENMR.Resource_Err_Info.Form23_04, GlobalVar.ApplicationName, MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.Yes Then
                        obl = New Form23_BLL
                        wte = BrasatiaException.BrasatiaException.getNewObject()
                        ' The Boolean result decides whether the list is refilled and success is
                        ' reported, or the error message is shown.
                        If obl.DeleteRec(FormID, GlobalVar.BaseCompanyID, wte) Then

                            FillListView()
                            wai.Close()
                            Application.DoEvents()
                            MessageBox.Show(ENMR.Resource_Err_Info.Form23_05, GlobalVar.ApplicationName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Else
                            MessageBox.Show(ENMR.Resource_Err_Info.Form23_06, GlobalVar.ApplicationName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End If
                    End If
                End If
            End If
        ElseIf e.KeyCode = Keys.Insert Then
            Dim insertWait As New frm_wait()
            insertWait.Show()
            Application.DoEvents()
            SendTo_Edit()
            insertWait.Dispose()
            Application.DoEvents()
        End If
    End Sub

End Class
