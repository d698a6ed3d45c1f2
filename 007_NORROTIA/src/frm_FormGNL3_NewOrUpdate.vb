Imports BrasatiaException
Imports RegistrationCommn.LanguageConstant
Imports RegistrationCommn.LanguageFunctions
Public Class frm_FormGNL3_NewOrUpdate

#Region "Attributes"
    ''' <summary>
    ''' Replaced by each load with the data set the business layer returns; only its ZFORMGNL3 table
    ''' is read.
    ''' </summary>
    Private m_ds_FormGNL3 As New DataSet
    ''' <summary>
    ''' A new business object is created for each load or delete and dropped after the call, so no
    ''' connection state is kept between calls.
    ''' </summary>
    Private m_FormGNL3_BLL As W23ACBLL.FormGNL3_BLL

    Private m_option As String
    Private m_FormGNL3 As New frm_FormGNL3

    ''' <summary>
    ''' Shared by the load, edit, create and delete paths; each path creates its own instance before
    ''' showing it.
    ''' </summary>
    Private m_frm_wait As frm_wait
    ''' <summary>
    ''' Passed to DeleteRec, which takes it as the object for reporting an error.
    ''' </summary>
    Private globalExceptionObj As BrasatiaException.BrasatiaException

#End Region

#Region "Events & methods"

    ''' <summary>
    ''' Lets the worker thread run LoadData on the UI thread, where the list view may be touched.
    ''' </summary>
    Private Delegate Sub AddDataDelegate()

    ''' <summary>
    ''' DoEvents after Show gives the wait window time to paint before the blocking load, and the
    ''' calls after Close and Dispose let it vanish before the list shows.
    ''' </summary>
    Private Sub LoadData()
        m_frm_wait = New frm_wait()
        m_frm_wait.Show()
        System.Windows.Forms.Application.DoEvents()
        Aue_LoadData_2()
        m_frm_wait.Close()
        System.Windows.Forms.Application.DoEvents()
        m_frm_wait.Dispose()
        System.Windows.Forms.Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Clears the list first, so a reload after a delete never duplicates rows; if the table is
    ''' missing the list stays empty.
    ''' </summary>
    Private Sub Aue_LoadData_2()

        Me.lvw_FormGNL3_2_Data.Items.Clear()

        m_FormGNL3_BLL = New W23ACBLL.FormGNL3_BLL()

        m_ds_FormGNL3 = m_FormGNL3_BLL.GetData(rangeChoisi, Registrant.getBussinessPartnerCode())
        m_FormGNL3_BLL = Nothing

        If Not m_ds_FormGNL3.Tables(TableName.TABLE_NAME_ZFORMGNL3) Is Nothing Then
            If m_ds_FormGNL3.Tables(TableName.TABLE_NAME_ZFORMGNL3).Rows.Count > NUM_ZERO Then

                For Each sRow As DataRow In m_ds_FormGNL3.Tables(TableName.TABLE_NAME_ZFORMGNL3).Rows
                    ' Each row fills its cells in this order: the label as item text (an empty
                    ' string when its checked length is not above zero), the ID, the code, then
                    ' the ID again as an integer in the zero-width hidden column.
                    Dim lvw As ListViewItem = Me.lvw_FormGNL3_2_Data.Items.Add(IIf(CUtilHelper.CheckDBNull(sRow("ZFRMGNL3_LABEL_FORMGNL"), "Length") > NUM_ZERO, CUtilHelper.CheckDBNull(WebControlCS.UtilHelper.CheckDBNull(sRow("ZFRMGNL3_LABEL_FORMGNL"))), ""))

                    lvw.SubItems.Add(CUtilHelper.CheckDBNull(sRow("ZFRMGNL3_ID")))
                    lvw.SubItems.Add(IIf(CUtilHelper.CheckDBNull(sRow("ZFRMGNL3_CODE_FORGNL"), "Length") > NUM_ZERO, CUtilHelper.CheckDBNull(WebControlCS.UtilHelper.CheckDBNull(sRow("ZFRMGNL3_CODE_FORGNL"))), ""))
                    lvw.SubItems.Add(CUtilHelper.CheckDBNull(sRow("ZFRMGNL3_ID"), "Integer"))
                Next
            End If
            ' Runs whenever the table exists, even with zero rows.
            CUtilHelper.AutoResizeColumns(Me.lvw_FormGNL3_2_Data)
        End If

    End Sub

    ''' <summary>
    ''' Opens the editor for a new template.
    ''' </summary>
    Private Sub Aue_LoadData(ByVal sender As Object, ByVal e As System.EventArgs) Handles WebButton1.Click
        Call CreateNew()
    End Sub

    Private Sub Aue_SelectData(ByVal sender As Object, ByVal e As System.EventArgs) Handles WebButton2.Click
        Close()
    End Sub

    Private Sub Aue_SelectData(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lvw_FormGNL3_2_Data.MouseDoubleClick
        Call MyUpdate()
    End Sub
    ''' <summary>
    ''' KeyPreview is set on the form, so Escape closes it from any focused control, the list
    ''' included.
    ''' </summary>
    Private Sub Aue_SelectData(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Close()
        End If

    End Sub

    Private Sub Aue_Update(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_update.Click
        Call MyUpdate()
    End Sub

    ''' <summary>
    ''' Hides this form first, so only the wait window is visible while the editor is built.
    ''' </summary>
    Private Sub MyUpdate()
        m_frm_wait = New frm_wait()
        Me.Hide()
        m_frm_wait.Show()
        System.Windows.Forms.Application.DoEvents()

        If Me.lvw_FormGNL3_2_Data.SelectedItems.Count > NUM_ZERO Then
            GlobalVariableCs.frm_formGNL3 = New frm_FormGNL3()
            ' Val returns zero for text that does not start with a number, so CInt never fails
            ' here.
            GlobalVariableCs.frm_formGNL3.Sendoption(FIELD_ID, CInt(Val(Me.lvw_FormGNL3_2_Data.SelectedItems(NUM_ZERO).SubItems(3).Text)))
            GlobalVariableCs.frm_formGNL3.MdiParent = GlobalVariableCs.WinForm
            ' This list form is closed before the editor is shown; the editor lives on in
            ' GlobalVariableCs under the MDI parent.
            Me.Close()
            GlobalVariableCs.frm_formGNL3.Show()
            m_frm_wait.Dispose()
            System.Windows.Forms.Application.DoEvents()
        Else
            MessageBox.Show(STR_SELECT_AT_LEAST_ONE_ROW_FISCAL_YEAR, registrationMessageTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            m_frm_wait.Dispose()
            System.Windows.Forms.Application.DoEvents()
            ' With no selection, the form comes back after the warning so the user can pick a row.
            Me.Show()
        End If
    End Sub

#End Region

    Private Sub CreateNew()
        m_frm_wait = New frm_wait()
        Me.Hide()
        m_frm_wait.Show()
        System.Windows.Forms.Application.DoEvents()

        GlobalVariableCs.frm_formGNL3 = New frm_FormGNL3()
        ' Passes zero as the id rather than a value from the list.
        GlobalVariableCs.frm_formGNL3.Sendoption(FIELD_ID, NUM_ZERO)
        GlobalVariableCs.frm_formGNL3.MdiParent = GlobalVariableCs.WinForm
        Me.Close()
        GlobalVariableCs.frm_formGNL3.Show()
        m_frm_wait.Dispose()
        System.Windows.Forms.Application.DoEvents()

    End Sub

    Private Sub bkw_loaddata_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bkw_loaddata.DoWork
        If Not bkw_loaddata.CancellationPending Then
            ' On the worker thread InvokeRequired is true, so Invoke blocks the worker until
            ' LoadData finishes on the UI thread.
            If Me.InvokeRequired Then
                Me.Invoke(New AddDataDelegate(AddressOf LoadData))
            Else
                Me.BeginInvoke(New AddDataDelegate(AddressOf LoadData))
            End If
        End If
    End Sub

    Private Sub frm_FormGNL3_ModifOUPrest_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Starting the worker from Load lets the form appear before the data arrives.
        Me.bkw_loaddata.RunWorkerAsync()
    End Sub

    Private Sub lvw_FormGNL3_ShowHelper_Prest_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lvw_FormGNL3_2_Data.KeyDown
        If e.KeyCode = Keys.Delete Then
            If Me.lvw_FormGNL3_2_Data.SelectedItems.Count > NUM_ZERO Then
                Dim cellValue As Integer = CInt(CUtilHelper.CheckDBNull(Me.lvw_FormGNL3_2_Data.SelectedItems(NUM_ZERO).SubItems(3).Text, "Integer"))
                ' A value of zero or below, for example from an empty cell, skips the prompt and
                ' deletes nothing.
                If cellValue > NUM_ZERO Then
                    ' The default button is No, so pressing Enter at the prompt keeps the
                    ' template.
                    If MessageBox.Show(STR_CONFIRM_DELETE_FISCAL_YEAR, registrationMessageTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                        m_frm_wait = New frm_wait()
                        m_frm_wait.Show()
                        System.Windows.Forms.Application.DoEvents()
                        m_FormGNL3_BLL = New W23ACBLL.FormGNL3_BLL()
                        globalExceptionObj = BrasatiaException.BrasatiaException.getNewObject()
                        Dim IsDeleted As Boolean = m_FormGNL3_BLL.DeleteRec(cellValue, rangeChoisi, globalExceptionObj)

                        If IsDeleted Then
                            ' After a successful delete the list is reloaded from the data store,
                            ' not edited in place.
                            Aue_LoadData_2()
                            m_frm_wait.Close()
                            System.Windows.Forms.Application.DoEvents()
                            MessageBox.Show(STR_FISCALYEAR_DELETE_SUCCESSFULLY, registrationMessageTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Else
                            MessageBox.Show(STR_FISCALYEAR_CAN_NOT_DELETE, registrationMessageTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End If
                    End If
                    m_frm_wait.Dispose()
                    System.Windows.Forms.Application.DoEvents()
                End If
            End If
        ElseIf e.KeyCode = Keys.Enter Then
            ' Enter in the list opens the selected template, like a double-click.
            MyUpdate()
        End If
    End Sub
End Class
