Imports WebControlCS
Imports W23ACEntity
Imports System.Data.Common
Imports BrasatiaException
Imports System.Data.SqlClient
Imports W23ACBLL
Imports System.Data.DataTable

''' <summary>
''' Loads the current company's meeting records for one year from BoardMaster_BLL into
''' m_CMApprovalMaster and lists each with its date and type, keeping its ObjectId in the item's
''' Tag. Sendoption must be called after construction, because it sets the year and does the first
''' load. New and Edit build a Frm_BoaeMeeting, keep it in mdiGlobalVariables.From2 under the MDI
''' parent, and then close this form. Delete asks for confirmation, calls the business layer with
''' the Tag id, and reloads the list in place through FillDataGrid.
''' </summary>
Public Class frm_MGT7_NewOrUpdate


    Dim m_Ds As DataSet = New DataSet
    Dim m_Form18_BLL As Form18_BLL
    Private m_FrmType As String
    Private From18 As frm_Form18
    Private wait As frm_wait
    ''' <summary>
    ''' Holds the DataSet from the last GetRecord1 call; each FillDataGrid replaces it before the
    ''' list is rebuilt from it.
    ''' </summary>
    Dim m_CMApprovalMaster As DataSet
    Private m_BoardMaster_Bll As BoardMaster_BLL
    Private m_Year As Integer
    ''' <summary>
    ''' Gets a new object only in DeleteRecord, so FillDataGrid passes whatever value the field
    ''' holds when it runs.
    ''' </summary>
    Private m_BrasatiaException As BrasatiaException.BrasatiaException

    Public Sub New()

        From18 = New frm_Form18

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub
    Public Sub Sendoption(ByVal FrmType As String)

        m_FrmType = FrmType
        ' The year is read once here, and the reload after a delete reuses it, so a later change
        ' to GlobalVariables.Y1_Year does not affect this form.
        m_Year = GlobalVariables.Y1_Year
        ''fill and refresh the gridview
        FillDataGrid()

    End Sub
    Private Sub FillDataGrid()

        m_BoardMaster_Bll = New BoardMaster_BLL
        ' A new BLL is made for each load and released straight after, so no connection state
        ' carries over between refreshes.
        m_CMApprovalMaster = m_BoardMaster_Bll.GetRecord1(GlobalVariables.G_ROC_ID, m_Year, m_BrasatiaException)
        m_BoardMaster_Bll = Nothing
        FillgridProperty()

    End Sub
    Private Sub FillgridProperty()

        ' Clearing first keeps a reload after a delete from adding the same rows twice.
        listCommiteeMaster.Items.Clear()


        Dim l_row As DataRow

        Dim l_Date As Decimal
        Dim lvt As System.Windows.Forms.ListViewItem
        Dim lvs As System.Windows.Forms.ListViewItem.ListViewSubItem

        If Not m_CMApprovalMaster Is Nothing Then
            ' Rows appear only when the DataSet holds more than one table, even though only the
            ' first table is read; with one table the list stays empty.
            If m_CMApprovalMaster.Tables().Count > 1 Then
                If Not m_CMApprovalMaster.Tables(0) Is Nothing Then
                    For Each l_row In m_CMApprovalMaster.Tables(0).Rows()
                        ' DtMeeting is stored as a numeric string; it is cast to String, turned
                        ' into a Decimal, and formatted by UtilHelper.NumberToDate.
                        l_Date = CDec(DirectCast(l_row("DtMeeting"), String))
                        lvt = listCommiteeMaster.Items.Add(UtilHelper.NumberToDate(l_Date))
                        ' Type "1" shows as Board Meeting and "2" as AGM/EGM; any other value adds
                        ' no sub-item, so the type column stays blank.
                        If (DirectCast(l_row("MeetingType"), String) = "1") Then
                            lvs = lvt.SubItems.Add("Board Meeting")
                        ElseIf (DirectCast(l_row("MeetingType"), String) = "2") Then
                            lvs = lvt.SubItems.Add("AGM/EGM")
                        End If
                        ' The Tag holds the record id as a Decimal; Edit passes it on unchanged
                        ' and DeleteRecord turns it into an Integer with CInt.
                        lvt.Tag = CDec(DirectCast(l_row("ObjectId"), String))
                    Next
                End If
            End If
        End If

    End Sub
    Private Function SelectMemberName(ByVal DirectorId As Integer) As String

        Dim l_result As String = ""
        If Not m_CMApprovalMaster Is Nothing Then
            If Not m_CMApprovalMaster.Tables("BoardMinutePresent") Is Nothing Then
                Dim l_testdr As DataRow() = m_CMApprovalMaster.Tables("BoardMinutePresent").Select("DirectorId=" & DirectorId)
                If l_testdr.Length > 0 Then
                    l_result = DirectCast(l_testdr(0)("Name"), String)
                End If
            End If
        End If
        Return l_result
    End Function

    Private Sub AddRecordCM(ByVal sender As Object, ByVal e As System.EventArgs) Handles WebButton1.Click

        From()

    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WebButton2.Click

        Me.Close()

    End Sub

    Private Sub Frm_h(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown


        ' The form has KeyPreview set, so Escape closes it even while the list has focus.
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If

    End Sub

    Private Sub btn_update_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_update.Click

        Updatebtn()

    End Sub

    Private Sub Updatebtn()

        ' The wait form is shown and painted through DoEvents before the selection check, so it
        ' appears briefly even when nothing is selected.
        wait = New frm_wait
        Me.Hide()
        wait.Show()

        System.Windows.Forms.Application.DoEvents()
        If Me.listCommiteeMaster.SelectedItems.Count > 0 Then
            mdiGlobalVariables.From2 = New Frm_BoaeMeeting
            mdiGlobalVariables.From2.Sendoption("Edit", Me.listCommiteeMaster.SelectedItems(0).Tag)

            mdiGlobalVariables.From2.MdiParent = mdiGlobalVariables.MDIParent
            ' This form can close first because the editor is held in mdiGlobalVariables.From2 and
            ' owned by the MDI parent.
            Me.Close()

            mdiGlobalVariables.From2.Show()
            wait.Dispose()
            System.Windows.Forms.Application.DoEvents()

        Else

            Dim Result As DialogResult
            Result = MessageBox.Show(" Please select one record.", GlobalVariables.G_ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' With no selection the wait form is disposed and this hidden form is shown again, so
            ' the user stays on the list.
            wait.Dispose()
            System.Windows.Forms.Application.DoEvents()
            Me.Show()

        End If

    End Sub

    Private Sub From()
        wait = New frm_wait
        Me.Hide()
        wait.Show()

        System.Windows.Forms.Application.DoEvents()
        mdiGlobalVariables.From2 = New Frm_BoaeMeeting
        ' Mode "New" with id 0 opens the editor for a record that does not exist yet.
        mdiGlobalVariables.From2.Sendoption("New", 0)

        mdiGlobalVariables.From2.MdiParent = mdiGlobalVariables.MDIParent
        Me.Close()

        mdiGlobalVariables.From2.Show()
        wait.Dispose()
        System.Windows.Forms.Application.DoEvents()


    End Sub

    Private Sub Frm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles listCommiteeMaster.KeyDown

        ' Enter opens the selected record for editing and Delete removes it, the same as the Edit
        ' button and the delete path.
        If e.KeyCode = Keys.Enter Then
            Updatebtn()
        ElseIf e.KeyCode = Keys.Delete Then
            DeleteRecord()
        End If

    End Sub

    Private Sub listCommiteeMaster_DoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles listCommiteeMaster.MouseDoubleClick
        Updatebtn()
    End Sub
    Private Sub DeleteRecord()

        If Me.listCommiteeMaster.SelectedItems.Count > 0 Then
            Dim nObjectID As Integer
            nObjectID = CInt(Me.listCommiteeMaster.SelectedItems(0).Tag)
            ' An id of zero or below ends the delete without any message.
            If nObjectID > 0 Then
                ' The default button is No, so pressing Enter at the prompt does not delete.
                If (MessageBox.Show("Are you sure you want to delete ?", GlobalVariables.G_ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes) Then

                    wait = New frm_wait
                    wait.Show()
                    Windows.Forms.Application.DoEvents()
                    m_BoardMaster_Bll = New BoardMaster_BLL
                    m_BrasatiaException = BrasatiaException.BrasatiaException.getNewObject


                    If m_BoardMaster_Bll.DeletePCRecord(nObjectID, GlobalVariables.G_ROC_ID, m_BrasatiaException) Then
                        ' The list is reloaded before the wait form closes, so the success message
                        ' appears over the refreshed list.
                        FillDataGrid()
                        wait.Close()
                        Windows.Forms.Application.DoEvents()
                        MessageBox.Show("Form-23AC MGT-7 has been deleted successfully.", GlobalVariables.G_ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Else
                        wait.Close()
                        Windows.Forms.Application.DoEvents()
                        MessageBox.Show("Error in delete operation.", GlobalVariables.G_ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                    ' Close has already run on both paths; Dispose then frees the wait form before
                    ' the next one is created.
                    wait.Dispose()
                    Windows.Forms.Application.DoEvents()
                End If
            End If
        End If
    End Sub

End Class
