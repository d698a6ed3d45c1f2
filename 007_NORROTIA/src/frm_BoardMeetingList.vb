#Region "Project references"
Imports W23ACBLL
Imports WebControlCS
Imports WebControlCS.Error
Imports WebControlCS.WebControlCS
Imports BrasatiaException
#End Region

''' <summary>
''' Lists the board meetings of the company whose id Sendoption stores, and hands a chosen meeting's
''' id on to frm_BoardMeeting for editing or to DeleteRow for deletion.
''' </summary>
Public Class frm_BoardMeetingList
    ''' <summary>
    ''' Company id copied from p_frmmain.cn_Status in Sendoption; FillData_Table builds its search
    ''' filter from it.
    ''' </summary>
    Private p_Id As Integer
    ''' <summary>
    ''' Meeting id text of the last clicked row, read from hidden sub-item 4; the Delete button, the
    ''' context menu and the Enter key all delete through this value.
    ''' </summary>
    Dim strdelete_Id As String
    Private Ds As DataSet
    ''' <summary>
    ''' Recreated together with _wtelException before each load or delete, so every call gets a
    ''' fresh exception object to read error text from.
    ''' </summary>
    Dim objBankMaster As BoardMeeting_Word_BLL
    Dim _wtelException As BrasatiaException.BrasatiaException
    Private frmWaitObj As frm_wait
#Region "Method"
    ''' <summary>
    ''' Must be called before Show, because the Load handler runs FillData_Table, which reads p_Id.
    ''' </summary>
    Public Sub Sendoption()
        WindowState = FormWindowState.Maximized
        p_Id = p_frmmain.cn_Status
        Ds = New DataSet()
    End Sub
#End Region
#Region "Event"

    Private Sub frm_BoardMeetingList_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Call FillData_Table()
    End Sub
#End Region

#Region "Fill data into Table"

    Private Sub GroupBox1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Call FillData_Table()
    End Sub

    ''' <summary>
    ''' Rebuilds the list from scratch and disables Delete until a row is clicked again; each row
    ''' gets five cells in fixed order: counter, date, time, place, meeting id.
    ''' </summary>
    Private Sub FillData_Table()

        Ds = New DataSet
        strdelete_Id = Nothing
        Me.btn_Delete.Enabled = False
        Me.lvw_BoardMasterList.Items.Clear()

        objBankMaster = New BoardMeeting_Word_BLL()
        _wtelException = BrasatiaException.BrasatiaException.getNewObject()
        Dim ValueSearch As String
        Dim StartLetter As String
        Dim count As Integer

        count = 0
        ' For p_Id = 5 the filter becomes "Company_Info.company_id LIKE  '5'", a whole match on
        ' the id text.
        StartLetter = "Company_Info.company_id LIKE  '"
        ValueSearch = StartLetter & CStr(p_Id)
        ValueSearch = ValueSearch & "'"
        Ds = objBankMaster.GetDb_Data_ForSearch(ValueSearch, _wtelException, p_Userlogin)
        Dim UserItem As ListViewItem
        ' A null result or a missing BoardMeeting_Word_TB table leaves the list empty with Delete
        ' disabled.
        If Ds Is Nothing Then Exit Sub
        If Ds.Tables("BoardMeeting_Word_TB") Is Nothing Then Exit Sub

        For Each R As DataRow In Ds.Tables("BoardMeeting_Word_TB").Rows
            UserItem = lvw_BoardMasterList.Items.Add(CStr(count))

            ' A non-positive date still adds an empty cell so later cells keep their positions;
            ' Click and DoubleClick rely on the id being at index 4.
            If CF.IfNull(R("BoardMeeting_Date"), "0") > 0 Then
                UserItem.SubItems.Add(WebControlCS.UtilHelper.NumberToDate(CF.getDb(R("BoardMeeting_Date"))))
            Else
                UserItem.SubItems.Add("")
            End If

            If CF.IfNull(R("BoardMeeting_Time"), "0") > 0 Then
                Try
                    ' Joins today's long date with the time text so the implicit conversion yields
                    ' a DateTime; if that text parses as 14:30 the cell shows "02:30 PM", and a
                    ' parse failure leaves an empty cell.
                    Dim datetimeis As DateTime = DateTime.Now.Date.ToString("D") & " " & WebControlCS.UtilHelper.NumberToTime(CF.getDb(R("BoardMeeting_Time")))
                    Dim strdatetime As String = datetimeis.ToString("hh:mm tt")
                    UserItem.SubItems.Add(strdatetime)

                Catch ex As Exception
                    UserItem.SubItems.Add("")

                End Try

            Else
                UserItem.SubItems.Add("")
            End If
            UserItem.SubItems.Add(CF.getDb(R("BoardMeeting_Place")))
            UserItem.SubItems.Add(CF.getDb(R("BoardMeeting_ID")))

            count = count + 1

        Next

    End Sub
#End Region


#Region "Add New button"

    ''' <summary>
    ''' Opens a blank editor as an MDI child of p_frmmain, then closes this list.
    ''' </summary>
    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        Dim p_frmBoardMeeting As frm_BoardMeeting
        p_frmBoardMeeting = New frm_BoardMeeting()
        p_frmBoardMeeting.MdiParent = p_frmmain
        p_frmBoardMeeting.Sendoption()
        p_frmBoardMeeting.Show()
        Me.Close()
    End Sub
#End Region

    Private Sub lvw_BoardMasterList_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lvw_BoardMasterList.MouseClick
        If e.Button = MouseButtons.Right Then
            Me.ContextMenuStrip1.Show(Me.lvw_BoardMasterList, e.Location)
        End If
    End Sub

    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork

    End Sub

    ''' <summary>
    ''' Shares one delete path with the Delete button and the Enter key.
    ''' </summary>
    Private Sub DeleteRowToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteRowToolStripMenuItem.Click
        DeleteRow(CInt(CF.IfNull(strdelete_Id, "-1")))
    End Sub

#Region "Delete button"


    ''' <summary>
    ''' Ids of zero or less only raise a warning; otherwise the user confirms, the record is
    ''' deleted, and on success the list is reloaded, which also disables Delete again.
    ''' </summary>
    Private Sub DeleteRow(ByVal nID As Integer)

        Dim iButton As DialogResult
        If nID > 0 Then

            iButton = MessageBox.Show("ต้องการลบข้อมูล Board Meeting ID: " & Convert.ToString(nID) & "  ใช่ หรือไม่ ", p_MsgTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Question)

            If iButton = DialogResult.No Then Exit Sub

            objBankMaster = New BoardMeeting_Word_BLL()
            _wtelException = BrasatiaException.BrasatiaException.getNewObject()
            Dim delFlag As Boolean = objBankMaster.DeleteDb_Data(nID, _wtelException, p_Userlogin)

            If delFlag = True Then
                Call FillData_Table()
                MessageBox.Show("ลบข้อมูลสำเร็จ", p_MsgTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                ' On failure the message is the DatabaseError text of the exception object that
                ' was passed to DeleteDb_Data.
                MessageBox.Show(_wtelException.DatabaseError, p_MsgTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            MessageBox.Show("กรุณาเลือกรายการที่ต้องการลบ", p_MsgTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If

    End Sub
#End Region

    Private Sub btn_Delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Delete.Click
        DeleteRow(CInt(CF.IfNull(strdelete_Id, "-1")))

    End Sub


#Region "Double click"
    ''' <summary>
    ''' Any failure, such as having no focused item, is swallowed, leaving strdelete_Id empty so a
    ''' later delete only warns.
    ''' </summary>
    Private Sub lvw_BoardMasterList_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvw_BoardMasterList.Click
        Try
            btn_Delete.Enabled = True
            strdelete_Id = ""
            strdelete_Id = Me.lvw_BoardMasterList.FocusedItem.SubItems(4).Text
            btn_Delete.Enabled = True
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub


#End Region

    ''' <summary>
    ''' Passes the focused row's hidden meeting id to the editor's Sendoption overload, then closes
    ''' this list.
    ''' </summary>
    Private Sub lvw_BoardMasterList_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvw_BoardMasterList.DoubleClick
        Dim p_frmBoardMeeting As frm_BoardMeeting
        p_frmBoardMeeting = New frm_BoardMeeting()
        p_frmBoardMeeting.MdiParent = p_frmmain
        p_frmBoardMeeting.Sendoption(CInt(Me.lvw_BoardMasterList.FocusedItem.SubItems(4).Text))
        p_frmBoardMeeting.Show()
        Me.Close()
    End Sub

    Private Sub lvw_BoardMasterList_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lvw_BoardMasterList.KeyDown
        Dim Keycode = e.KeyCode
        ' Key code 13 is Enter, which deletes the last clicked row through DeleteRow.
        If Keycode = 13 Then
            DeleteRow(CInt(CF.IfNull(strdelete_Id, "-1")))
        End If
    End Sub
End Class
