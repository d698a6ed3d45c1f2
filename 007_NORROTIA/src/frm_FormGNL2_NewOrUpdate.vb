Imports WebControl
Imports WebControlCS
''' <summary>
''' Lists the saved records for the current company file (vg_Ndos), period (vg_period) and form
''' type, and routes the user either to edit one or to create one in frm_FormGNL2. The form type
''' comes from Sendoption, so that must be called before the form loads, because it feeds the
''' GetData query. On load, a BackgroundWorker marshals loadListView back onto the UI thread, so the
''' query itself runs on the UI thread behind a wait window. Editing and creating both hide this
''' form, open frm_FormGNL2 as a child of mdi_Main, and close this form. The Delete key removes the
''' selected record after confirmation and then reloads the list.
''' </summary>
Public Class frm_FormGNL2_NewOrUpdate
    ''' <summary>
    ''' Holds the DataSet from the last load; it is replaced on every reload.
    ''' </summary>
    Private dt_values As DataSet = New DataSet

    Dim o_mttstd_BLL As W23ACBLL.FormGNL2_BLL
    Dim vg_frmTyp As String
    Dim o_frmFormGNL2 As frm_FormGNL2 = New frm_FormGNL2
    Dim xwait As frm_wait
    Dim myEx As BrasatiaException.BrasatiaException


    ''' <summary>
    ''' The load blocks the UI thread, so DoEvents is called to give the wait window a chance to
    ''' paint before the load starts and to clear it after.
    ''' </summary>
    Private Sub loadListView()

        'Wait window
        xwait = New frm_wait
        xwait.Show()
        Application.DoEvents()

        'Load Data Thread
        LoadListViewData()

        'Hide and Dispose Waiter window
        xwait.Close()
        Application.DoEvents()
        xwait.Dispose()
        Application.DoEvents()
    End Sub
    Private Sub LoadListViewData()

        'Initialize ListView
        lvw_FormGNL2_2_Data.Items.Clear()

        'Initialize BLL object
        o_mttstd_BLL = New W23ACBLL.FormGNL2_BLL
        ' Only the table Tbl_FormGNL2_2 in the returned DataSet is read; if the DataSet or that
        ' table is missing, the list stays empty.
        dt_values = o_mttstd_BLL.GetData(vg_Ndos, vg_period, vg_frmTyp)
        o_mttstd_BLL = Nothing

        If dt_values IsNot Nothing Then
            If dt_values.Tables("Tbl_FormGNL2_2") IsNot Nothing Then
                If dt_values.Tables("Tbl_FormGNL2_2").Rows.Count > 0 Then
                    For Each r As DataRow In dt_values.Tables("Tbl_FormGNL2_2").Rows
                        ' The record ID goes in the first column, which has zero width, and again
                        ' in the third column, which is also hidden. Editing reads SubItems(2) and
                        ' deleting reads SubItems(0).
                        Dim l As ListViewItem = lvw_FormGNL2_2_Data.Items.Add(CStr(CtoO(r.Item("ID"))))
                        ' The date is formatted with StdFr only when CmpDt against 01/01/1753
                        ' returns true; otherwise the cell is blank. Both day and month are 01, so
                        ' the culture's date order does not change the parsed value.
                        l.SubItems.Add(IIf(CmpDt(CtoO(r.Item("DataInput2")), CDate("01/01/1753")), UtilHelper.StdFr(CtoO(r.Item("DataInput2"))), ""))
                        l.SubItems.Add(CtoO(r.Item("ID")))
                    Next

                End If
                ' Runs even when the table has no rows.
                LvWdCleaner(lvw_FormGNL2_2_Data)

            End If

        End If

    End Sub

    ''' <summary>
    ''' Only the exact value "TFR" gives the "calcul" wording. Any other value, including Nothing,
    ''' gives "situation". The label is moved left so the longer text fits.
    ''' </summary>
    Public Sub Sendoption(ByVal FrmType As String)
        vg_frmTyp = FrmType
        If vg_frmTyp = "TFR" Then
            Label2.Text = "Créer un nouveau calcul"
            Label2.Left = 549
        Else
            Label2.Text = "Créer une nouvelle situation"
            Label2.Left = 509
        End If
    End Sub

    Private Sub WebButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WebButton1.Click
        btn_AddNew_Click()
    End Sub

    Private Sub WebButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WebButton2.Click
        Me.Close()
    End Sub


    Private Sub lvw_FormGNL2_2_Data_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lvw_FormGNL2_2_Data.MouseDoubleClick
        btn_update_Click()
    End Sub

    Private Sub frm_FormGNL2_NewOrUpdate_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub btn_update_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_update.Click
        btn_update_Click()
    End Sub

    ''' <summary>
    ''' The form is hidden before the check, so when nothing is selected it must be shown again
    ''' after the message.
    ''' </summary>
    Private Sub btn_update_Click()
        Dim newFormGNL2 As frm_FormGNL2
        'wait window
        xwait = New frm_wait
        Me.Hide()
        xwait.Show()
        Application.DoEvents()

        If lvw_FormGNL2_2_Data.SelectedItems.Count > 0 Then

            newFormGNL2 = New frm_FormGNL2
            ' Val turns the hidden ID text into a number; text that is not numeric gives 0, the
            ' same ID that new-record creation passes.
            newFormGNL2.Sendoption(vg_frmTyp, Val(lvw_FormGNL2_2_Data.SelectedItems(0).SubItems(2).Text))

            newFormGNL2.MdiParent = mdi_Main
            ' This form is closed before the editor is shown, so the editor does not depend on
            ' this form staying open.
            Me.Close()
            newFormGNL2.Show()

            'Hide and dispose waiter
            xwait.Dispose()
            Application.DoEvents()
        Else
            MessageBox.Show("Selectionner une ligne de la liste SVP ! ", vg_MsgBoxTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
            'close wait window
            xwait.Dispose()
            Application.DoEvents()
            Me.Show()

        End If
    End Sub

    ''' <summary>
    ''' Passing 0 as the ID opens the editor for a new record.
    ''' </summary>
    Private Sub btn_AddNew_Click()
        Dim newFormGNL2 As frm_FormGNL2
        'Openning NEW CALCUL FORMULA
        'wait window
        xwait = New frm_wait
        Me.Hide()
        xwait.Show()
        Application.DoEvents()

        newFormGNL2 = New frm_FormGNL2
        newFormGNL2.Sendoption(vg_frmTyp, 0)

        newFormGNL2.MdiParent = mdi_Main
        Me.Close()
        newFormGNL2.Show()

        'Hide and dispose waiter
        xwait.Dispose()
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' DoWork runs on a worker thread, where InvokeRequired is true, so Invoke blocks the worker
    ''' until loadListView has finished on the UI thread.
    ''' </summary>
    Private Sub bkw_loaddata_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bkw_loaddata.DoWork

        If bkw_loaddata.CancellationPending = False Then
            If Me.InvokeRequired Then
                Dim d As New UpdateProcessListView(AddressOf loadListView)
                Me.Invoke(d, New Object() {})
            Else
                BeginInvoke(New UpdateProcessListView(AddressOf loadListView))
            End If
        End If
    End Sub


    Private Sub Me_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The list is filled only after Load returns, once the worker has invoked back.
        bkw_loaddata.RunWorkerAsync()
    End Sub

    Private Delegate Sub UpdateProcessListView()

    Private Sub lvw_FormGNL2_2_Data_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lvw_FormGNL2_2_Data.KeyDown
        If e.KeyCode = Keys.Delete Then
            If lvw_FormGNL2_2_Data.SelectedItems.Count > 0 Then

                ' Any ID of zero or below fails the check that follows, so nothing is deleted.
                Dim selId As Integer = CtoO(lvw_FormGNL2_2_Data.SelectedItems(0).SubItems(0).Text)
           
                If selId > 0 Then
                    Dim rata As DialogResult = MessageBox.Show("Etes-vous sur de supprimer la situation sélectionnée ?", vg_MsgBoxTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)

                    If rata = System.Windows.Forms.DialogResult.Yes Then

                        xwait = New frm_wait
                        xwait.Show()
                        Application.DoEvents()

                        o_mttstd_BLL = New W23ACBLL.FormGNL2_BLL
                        myEx = BrasatiaException.BrasatiaException.getNewObject
                        ' On success, the list is reloaded and the wait window is closed before
                        ' the success message appears. On failure, the wait window stays open
                        ' behind the error box until it is disposed below.
                        If o_mttstd_BLL.DeleteRec(selId, vg_Ndos, myEx) Then
                            LoadListViewData()
                            xwait.Close()
                            Application.DoEvents()

                            MessageBox.Show("Opération effectuée avec succès ! ", vg_MsgBoxTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Else
                            MessageBox.Show("Erreur lors de la validation des données !", vg_MsgBoxTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End If
                    End If
                    xwait.Dispose()
                    Application.DoEvents()
                End If
            End If


        ElseIf e.KeyCode = Keys.Insert Then
            ' Pressing Insert does the same as the new-record button.
            btn_AddNew_Click()

        End If


    End Sub


End Class
