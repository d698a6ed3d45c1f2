Imports WebControl.WebButton
Imports W23ACBLL
Public Class frm_Form5_NewOrUpdate
    ''' <summary>
    ''' Filled by Showlist from Form5_BLL.GetData; only its "sp_form5_select" table is read.
    ''' </summary>
    Dim m_dataSet As New DataSet
    Private m_form5_DL As Form5_BLL
    Dim currentFYear As String
    Private Delegate Sub EnableDelegate()
    Private mysplash As frm_wait
    ''' <summary>
    ''' Taken from the first row of the capital-structure lookup and written into the second column
    ''' of every listed record. If a reload finds no row, the value from the previous load is kept.
    ''' </summary>
    Dim b_capitalstructure As String = ""
    Dim myerror As BrasatiaException.BrasatiaException

    ''' <summary>
    ''' KeyPreview is set on the form, so Escape closes the dialog whichever control has focus.
    ''' </summary>
    Private Sub frm_Form5_NewOrUpdate_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub
    ''' <summary>
    ''' The DoEvents calls let the wait form paint before Showlist blocks the UI thread, and let it
    ''' vanish after it is closed.
    ''' </summary>
    Private Sub ShowlistWithWait()
        mysplash = New frm_wait
        mysplash.Show()
        Application.DoEvents()
        Showlist()
        mysplash.Close()
        Application.DoEvents()
        mysplash.Dispose()
        Application.DoEvents()
    End Sub
    Private Sub btn_update_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_update.Click
        LoadData()
    End Sub
    Private Sub WebButton2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles WebButton2.Click
        Me.Close()
    End Sub
    Private Sub lvw_Form5_2_Data_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lvw_Form5_2_Data.MouseDoubleClick
        LoadData()
    End Sub
    ''' <summary>
    ''' Invoke marshals ShowlistWithWait onto the UI thread and blocks the worker until the list is
    ''' filled, so the list and its controls are only touched from the UI thread.
    ''' </summary>
    Private Sub bkw_loaddata_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bkw_loaddata.DoWork
        If bkw_loaddata.CancellationPending = False Then
            If Me.InvokeRequired Then
                Dim MyDelegate As New EnableDelegate(AddressOf ShowlistWithWait)
                Me.Invoke(MyDelegate)
            Else
                Me.BeginInvoke(New EnableDelegate(AddressOf ShowlistWithWait))
            End If
        End If
    End Sub
    Private Sub frm_Form5_NewOrUpdate_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Starting the worker here means the list is filled after the form has begun loading.
        bkw_loaddata.RunWorkerAsync()
    End Sub
 
    Private Sub lvw_Form5_2_Data_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lvw_Form5_2_Data.KeyDown
        If (e.KeyCode = System.Windows.Forms.Keys.Delete) Then
            If lvw_Form5_2_Data.SelectedItems.Count > 0 Then
                Dim myvalue As Integer
                ' Index 4 is the record ID, the fifth value Showlist adds to each row.
                myvalue = lvw_Form5_2_Data.SelectedItems.Item(0).SubItems(4).Text
                ' Only a positive ID leads to the confirmation and the delete.
                If myvalue > 0 Then
                    If MessageBox.Show("هل تريد مسح هذه التوزيعات ؟", mymsgheader, MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
                        mysplash = New frm_wait
                        mysplash.Show()
                        Application.DoEvents()
                        m_form5_DL = New Form5_BLL
                        myerror = BrasatiaException.BrasatiaException.getNewObject
                        ' On success the list is rebuilt from the database before the wait form
                        ' closes, so the deleted row disappears. On failure the error box shows
                        ' while the wait form is still open, until the Dispose below.
                        If m_form5_DL.DeleteRec(myvalue, myINFORMATION_ID, myerror) = True Then
                            Showlist()
                            mysplash.Close()
                            Application.DoEvents()
                            MessageBox.Show("تم عملية المسح بنجاح", mymsgheader, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Else
                            MessageBox.Show("خطأ في عملية المسح !", mymsgheader, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End If

                    End If
                    mysplash.Dispose()
                    Application.DoEvents()
                End If
            End If
        ElseIf (e.KeyCode = System.Windows.Forms.Keys.Enter) Then
            ' Enter opens the selected record the same way a double-click or the edit button does.
            mysplash = New frm_wait
            Dim enterWait As frm_wait = mysplash
            mysplash.Show()
            Application.DoEvents()
            LoadData()
            enterWait.Dispose()
            Application.DoEvents()
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the list from scratch. It fetches the records for the current user and information
    ''' ID, then the capital-structure value, then adds one row per record: year, capital structure,
    ''' report type, display setting, ID.
    ''' </summary>
    Private Sub Showlist()
        lvw_Form5_2_Data.Items.Clear()
        m_form5_DL = New Form5_BLL
        m_dataSet = m_form5_DL.GetData(myUserID, myINFORMATION_ID)
        Dim l_dataset As New DataSet
        Dim mylist As ListViewItem
        Dim l_Capital As New CapitalStructure_BLL
        l_dataset = New DataSet
        l_dataset = l_Capital.GetData(myINFORMATION_ID, myUserID, currentFYear)
        If IsNothing(l_dataset) = False Then


            If IsNothing(l_dataset.Tables("sp_form5_LoadCapitalStructureRecord")) = False Then
                If l_dataset.Tables("sp_form5_LoadCapitalStructureRecord").Rows.Count > 0 Then
                    ' Only the first row's value is used, even if several rows come back.
                    b_capitalstructure = toStr(l_dataset.Tables("sp_form5_LoadCapitalStructureRecord").Rows(0)("b_capitalstructure"))
                End If
            End If

        End If

        l_Capital = Nothing

        ' If the records table is missing, the list stays empty and toLVW is not called.
        If IsNothing(m_dataSet.Tables("sp_form5_select")) = False Then
            If (m_dataSet.Tables("sp_form5_select").Rows.Count > 0) Then
                For Each dataRow As DataRow In m_dataSet.Tables("sp_form5_select").Rows
                    mylist = Me.lvw_Form5_2_Data.Items.Add(toStr(dataRow("i_year")))
                    mylist.SubItems.Add(b_capitalstructure)
                    mylist.SubItems.Add(toStr(dataRow("i_reporttype_id")))
                    mylist.SubItems.Add(toStr(dataRow("Reportshowdata")))
                    mylist.SubItems.Add(toStr(dataRow("ID")))
                Next dataRow
            End If

            toLVW(lvw_Form5_2_Data)

        End If
        m_form5_DL = Nothing
    End Sub
    ''' <summary>
    ''' Opens frm_Form5 as an MDI child of frmMain. It passes 0 where LoadData passes the selected
    ''' record's ID, then closes this dialog before showing the new form.
    ''' </summary>
    Private Sub New_rec()
        Dim myForm5_2 As frm_Form5
        mysplash = New frm_wait
        Me.Hide()
        mysplash.Show()
        Application.DoEvents()
        myForm5_2 = New frm_Form5
        myForm5_2.Sendoption("vform5", 0)
        myForm5_2.MdiParent = frmMain

        Me.Close()
        myForm5_2.Show()
        mysplash.Dispose()
        Application.DoEvents()
    End Sub
    ''' <summary>
    ''' Hides the dialog first so it doesn't show behind the wait form. With nothing selected it
    ''' shows an error and brings the dialog back.
    ''' </summary>
    Private Sub LoadData()
        Dim myForm5_2 As frm_Form5
        mysplash = New frm_wait
        Me.Hide()
        mysplash.Show()
        Application.DoEvents()
        If lvw_Form5_2_Data.SelectedItems.Count > 0 Then
            myForm5_2 = New frm_Form5
            ' Val returns 0 for text it can't read as a number, so CInt always gets a number. For
            ' example, "12" gives 12.
            myForm5_2.Sendoption("vform5", CInt(Val(lvw_Form5_2_Data.SelectedItems(0).SubItems(4).Text)))
            myForm5_2.MdiParent = frmMain

            Me.Close()
            myForm5_2.Show()
            mysplash.Dispose()
            Application.DoEvents()
        Else
            MessageBox.Show("من فضلك أختر التوزيعات ؟", mymsgheader, MessageBoxButtons.OK, MessageBoxIcon.Error)
            mysplash.Dispose()
            Application.DoEvents()
            Me.Show()
        End If
    End Sub
    
    Private Sub WebButton1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles WebButton1.Click
        New_rec()
    End Sub

End Class
