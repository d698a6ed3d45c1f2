Imports W23ACBLL
Imports WebControlCS.UtilHelper
Imports BrasatiaException.BrasatiaException
Imports NORROTIA.GlobalVariable.GlobalVariableClass
Imports NORROTIA.DownGlobal.DownGlobalClass

''' <summary>
''' Lists the saved periods of the related-party disclosure form and hands the chosen one to the
''' FormADT_1 editor. Sendoption stores the form type and fills the list through LoadData and
''' UpdateGrid. UpdateGrid asks FormADT1_BLL for the master rows and keeps each row's master ID in
''' the zero-width ID column, as sub-item 1. The edit, new and delete paths all read that sub-item.
''' Edit and new open the editor as an MDI child and close this window, while Delete removes a
''' record and then rebuilds the list.
''' </summary>
Public Class Form_Update_ADT1

    ''' <summary>
    ''' Holds the latest result of GetMaster_Form_ADT1, and each UpdateGrid call replaces it.
    ''' </summary>
    Dim stDataSet As DataSet
    Dim frm_ADT1 As FormADT1_BLL
    Dim strFrmType As String
    Dim xSet_iDaterange As Integer
    Dim arrRange As ArrayList
    ''' <summary>
    ''' LoadData and the delete handler each create a fresh wait window here before using it.
    ''' </summary>
    Dim frm_Progress As frm_wait
    Dim stwe As BrasatiaException.BrasatiaException
    ''' <summary>
    ''' The list stays empty until a caller runs this, because no load handler in the class fills
    ''' it.
    ''' </summary>
    Public Sub Sendoption(ByVal FrmType As String)
        strFrmType = FrmType
        LoadData()
    End Sub

    ''' <summary>
    ''' The first DoEvents lets the wait window paint before UpdateGrid blocks the UI thread, since
    ''' the query runs synchronously here.
    ''' </summary>
    Private Sub LoadData()
        frm_Progress = New frm_wait
        frm_Progress.Show()
        System.Windows.Forms.Application.DoEvents()
        UpdateGrid()
        frm_Progress.Close()
        System.Windows.Forms.Application.DoEvents()
        frm_Progress.Dispose()
        System.Windows.Forms.Application.DoEvents()
    End Sub

    Private Sub btn_update_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_update.Click
        UpdateFormADT1()
    End Sub
    ''' <summary>
    ''' Clears the list and then adds one item per filing of the year. The visible text is the day it
    ''' was saved (DataInput1) passed through NumberToDate, and the sub-item holds its Id. If there is
    ''' no MasterFormADT_1 result, the list is left cleared.
    ''' </summary>
    Private Sub UpdateGrid()
        xSet_iDaterange = GetIndex()
        Me.lvw_Form2_Data.Items.Clear()
        frm_ADT1 = New FormADT1_BLL
        stDataSet = frm_ADT1.GetMaster_Form_ADT1(Connection_Setting, xSet_iDaterange)
        If Not stDataSet.Tables("MasterFormADT_1") Is Nothing Then

            If stDataSet.Tables("MasterFormADT_1").Rows.Count > 0 Then
                Dim int64_Running As Decimal
                Dim Add_Lst_vw As ListViewItem
                For Each adt As DataRow In stDataSet.Tables("MasterFormADT_1").Rows
                    int64_Running = ValNumber(adt.Item("DataInput1"), "Constant")
                    Add_Lst_vw = Me.lvw_Form2_Data.Items.Add(NumberToDate(int64_Running))
                    Add_Lst_vw.SubItems.Add(ValNumber(adt.Item("Id"), "Constant"))
                Next
            End If
            Call ValNumber(Me.lvw_Form2_Data)
        End If
    End Sub
    ''' <summary>
    ''' MultiSelect is off, so SelectedItems(0) is the only possible selection.
    ''' </summary>
    Private Sub UpdateFormADT1()
        '** ตรวจสอบการเลือกงวดบัญชีผ่านการเลือกใน listview
        If Me.lvw_Form2_Data.SelectedItems.Count > 0 Then
            '*เอา Title Form 1 มาเขียนใหม่โดยให้  active บน Title.
            Me.Hide()
            System.Windows.Forms.Application.DoEvents()
            frmADT1 = New FormADT_1()
            ' If the hidden text is empty or not numeric, Val gives 0, so the editor receives ID
            ' 0.
            frmADT1.SendOption("Update", CInt(Val(lvw_Form2_Data.SelectedItems(0).SubItems(1).Text)))
            frmADT1.MdiParent = frmFinancialStatement
            Me.Close()
            ' This form is closed before the editor is shown, so only the editor stays open in the
            ' MDI parent.
            frmADT1.Show()

        Else
            Dim xType As DialogResult
            xType = MessageBox.Show("กรุณาเลือก งวดบัญชี ที่ต้องการแก้ไข", sMessageTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' Runs the same open sequence as UpdateFormADT1 but passes ID 0 instead of a selected master
    ''' ID.
    ''' </summary>
    Private Sub UpdateFormNew()
        '*เอา Title Form 1 มาเขียนใหม่โดยให้  active บน Title.
        Me.Hide()
        System.Windows.Forms.Application.DoEvents()
        frmADT1 = New FormADT_1()
        frmADT1.SendOption("Update", 0)
        frmADT1.MdiParent = frmFinancialStatement

        Me.Close()
        frmADT1.Show()

    End Sub

    Private Sub lvw_Form2_Data_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lvw_Form2_Data.MouseDoubleClick
        UpdateFormADT1()
    End Sub

    Private Sub btn_New_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_New.Click
        UpdateFormNew()
    End Sub

    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub



    ''' <summary>
    ''' This handler is attached to the list view's KeyDown, not the form's. Delete removes the
    ''' selected period and Enter opens it for editing.
    ''' </summary>
    Private Sub Form_Update_ADT1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lvw_Form2_Data.KeyDown
        If e.KeyCode = Keys.Delete Then
            If Me.lvw_Form2_Data.SelectedItems.Count > 0 Then
                Dim del_Month As Integer
                del_Month = ValNumber(Me.lvw_Form2_Data.SelectedItems(0).SubItems(1).Text, "Constant")
                ' A row whose ID reads as 0 or less is skipped without a prompt.
                If del_Month > 0 Then

                    ' The default button is No, so pressing Enter on the prompt does not delete.
                    If MessageBox.Show("ต้องการลบข้อมูลดังกล่าว ใช่ หรือไม่...?", sMessageTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then

                        frm_Progress = New frm_wait
                        frm_Progress.Show()
                        System.Windows.Forms.Application.DoEvents()
                        frm_ADT1 = New FormADT1_BLL
                        stwe = BrasatiaException.BrasatiaException.getNewObject()
                        ' Each delete gets a new exception object. On success the list is reloaded
                        ' before the wait window closes, so the removed period disappears before
                        ' the success message.
                        If frm_ADT1.DeleteRec(del_Month, Connection_Setting, stwe) = True Then
                            UpdateGrid()
                            frm_Progress.Close()
                            System.Windows.Forms.Application.DoEvents()
                            Dim xType As DialogResult
                            xType = MessageBox.Show("ลบข้อมูลสำเร็จ", sMessageTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Else
                            Dim xType As DialogResult
                            xType = MessageBox.Show("ลบไม่สำเร็จ", sMessageTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End If
                    End If
                    frm_Progress.Dispose()
                    System.Windows.Forms.Application.DoEvents()
                End If
            End If
        ElseIf e.KeyCode = Keys.Enter Then
            Call UpdateFormADT1()
        End If
    End Sub
End Class
