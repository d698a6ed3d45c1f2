Imports WebControlCS
Imports WebControlCS.UtilHelper
''' <summary>
''' Shows the current user's records of one type in a details list, with each row's record id kept
''' in a hidden fourth column. Sendoption must be called first, because it sets the type that both
''' loading and deleting pass to Form1A_BLL. Enter, F2, double-click and the edit button all read
''' the selected row's id and open a fresh frm_Form1A as a child of MDI_FormList. The new-record
''' button opens that form with id 0 instead. The Delete key confirms with the user, calls
''' DeleteRec, and then reloads the list from the business layer.
''' </summary>
Public Class frm_Form1A_NewOrUpdate
    Dim m_Data As New DataSet
    Dim m_classForm1AData As W23ACBLL.Form1A_BLL
    ''' <summary>
    ''' Set only by Sendoption and passed unchanged to GetData and DeleteRec.
    ''' </summary>
    Dim m_frmType As String

    Dim m_frmform1A As New frm_Form1A
    ''' <summary>
    ''' Replaced with a new wait window each time one is shown, and disposed when that action ends.
    ''' </summary>
    Dim frmWait As frm_wait
    Dim m_exception As BrasatiaException.BrasatiaException


    Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub
    ''' <summary>
    ''' Stores the type before loading, so the list always reflects the type given in the latest
    ''' call.
    ''' </summary>
    Sub Sendoption(ByVal FrmType As String)
        m_frmType = FrmType
        Load_Data_to_Listbox()
    End Sub

    ''' <summary>
    ''' Rebuilds the list from a fresh GetData call, so it also serves to refresh the list after a
    ''' delete; if the result has no Form1A table, the list stays empty.
    ''' </summary>
    Private Sub Load_Data_to_Listbox()
        lvw_Form1A_2_Data.Items.Clear()
        m_classForm1AData = New W23ACBLL.Form1A_BLL
        m_Data = m_classForm1AData.GetData(CurrentUserName, m_frmType)
        If m_Data.Tables("tblForm1A") IsNot Nothing Then
            If m_Data.Tables("tblForm1A").Rows.Count > 0 Then
                Dim i As System.Data.DataRow
                Dim newItem As ListViewItem
                For Each i In m_Data.Tables("tblForm1A").Rows
                    ' Val keeps only a leading number, so "12abc" shows as 12 and non-numeric text
                    ' shows as 0.
                    newItem = lvw_Form1A_2_Data.Items.Add(CStr(Val(i("DataInput3"))))
                    newItem.SubItems.Add(CStr(Val(i("DataInput2"))))
                    ' The date is shown only when CheckStatu returns a positive value, otherwise
                    ' the cell is blank; IIf evaluates both branches, so the date conversion runs
                    ' for every row.
                    newItem.SubItems.Add(IIf(CheckStatu(i("FlagN4")) > 0, UtilHelper.DateToString(UtilHelper.CheckDate(i("DataInput3"))), ""))
                    ' This is the id column, with width 0 in the designer; the edit and delete
                    ' paths read the id back from it by index 3.
                    newItem.SubItems.Add(CStr(Val(i("ID"))))

                Next

            End If
            lvw_Form1A_2_Data.EndUpdate()
        End If
    End Sub

    Private Sub WebButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WebButton1.Click
        Create_New_Data()
    End Sub

    Private Sub WebButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WebButton2.Click
        Me.Close()
    End Sub

    Private Sub lvw_Form1A_2_Data_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lvw_Form1A_2_Data.KeyDown
        If e.KeyCode = Keys.Enter Then  'Enter key
            Open_Data_In_New()
        End If
        If e.KeyCode = Keys.Delete Then 'Delete key
            If e.KeyCode = Keys.Delete Then 'Delete key
                If Me.lvw_Form1A_2_Data.SelectedItems.Count > 0 Then
                    ' Non-numeric text gives an id of 0, which skips the deletion below even after
                    ' the user answers Yes.
                    Dim id_del As Integer = UtilHelper.Val(lvw_Form1A_2_Data.SelectedItems(0).SubItems(3).Text)
                    If MessageBox.Show(".حذف هذا المحضر سوف يؤدى الى مسحكل الاجراءات المرتبطة بهذا المحضر", message_titel, MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                        If id_del > 0 Then
                            frmWait = New frm_wait
                            frmWait.Show()
                            Application.DoEvents()

                            m_classForm1AData = New W23ACBLL.Form1A_BLL
                            m_exception = BrasatiaException.BrasatiaException.getNewObject()
                            If m_classForm1AData.DeleteRec(id_del, m_frmType, m_exception) Then
                                Load_Data_to_Listbox()
                                MessageBox.Show("تم حذف المحضر", message_titel, MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Else
                                MessageBox.Show("لم يتم حذف المحضر", message_titel, MessageBoxButtons.OK, MessageBoxIcon.Error)

                            End If

                        End If
                        frmWait.Dispose()
                        Application.DoEvents()
                    End If
                End If
            End If
        End If
        If e.KeyCode = Keys.F2 Then 'F2 key
            frmWait = New frm_wait
            frmWait.Show()
            Application.DoEvents()
            Open_Data_In_New()
            frmWait.Dispose()
            Application.DoEvents()

        End If
    End Sub

    Private Sub lvw_Form1A_2_Data_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lvw_Form1A_2_Data.MouseDoubleClick
        Open_Data_In_New()
    End Sub

    Private Sub frm_Form1A_NewOrUpdate_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' This works even while the list has focus because KeyPreview is set, so the form receives
        ' key presses first.
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If

    End Sub

    Private Sub btn_update_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_update.Click
        Open_Data_In_New()
    End Sub

    ''' <summary>
    ''' The dialog is hidden before anything else; it is shown again only when no row is selected,
    ''' and closed once the record form has been created.
    ''' </summary>
    Private Sub Open_Data_In_New()
        frmWait = New frm_wait
        Me.Hide()
        frmWait.Show()
        Application.DoEvents()
        If lvw_Form1A_2_Data.SelectedItems.Count > 0 Then


            MDI_FormList.frmForms1A = New frm_Form1A
            ' Passes the selected row's id from the hidden column; Create_New_Data passes 0 at
            ' this point.
            MDI_FormList.frmForms1A.Sendoption("Test", CInt(Val(lvw_Form1A_2_Data.SelectedItems(0).SubItems(3).Text)))
            MDI_FormList.frmForms1A.MdiParent = MDI_FormList
            Me.Close()
            MDI_FormList.frmForms1A.Show()
            frmWait.Dispose()
            Application.DoEvents()
        Else
            MessageBox.Show("يجب اختيار المحضر ", message_titel, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            frmWait.Dispose()
            Application.DoEvents()
            Me.Show()
        End If
    End Sub

    ''' <summary>
    ''' Follows the same steps as the edit path but needs no selection, so it always closes this
    ''' dialog.
    ''' </summary>
    Private Sub Create_New_Data()
        frmWait = New frm_wait
        Me.Hide()
        frmWait.Show()
        Application.DoEvents()

        MDI_FormList.frmForms1A = New frm_Form1A
        MDI_FormList.frmForms1A.Sendoption("Test", 0)
        MDI_FormList.frmForms1A.MdiParent = MDI_FormList
        Me.Close()
        MDI_FormList.frmForms1A.Show()
        frmWait.Dispose()
        Application.DoEvents()
    End Sub
End Class
