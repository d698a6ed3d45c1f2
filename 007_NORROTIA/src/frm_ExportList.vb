Imports WebControlCS
''' <summary>
''' Lists the current company's documents and routes the selected row's MeetId to delete or open
''' actions. Sendoption must run before the form is shown, because the Load handler builds the list
''' from vMeet.
''' </summary>
Public Class frm_ExportList

    ''' <summary>
    ''' Company code copied from Login.Meet by Sendoption and joined into the list query; if
    ''' Sendoption is never called it stays 0.
    ''' </summary>
    Private vMeet As Integer
    Dim vDS_BM As DataSet
    Dim vBLL_BoardMeeting_Word As W23ACBLL.BoardMeeting_Word_BLL
    Dim vError As BrasatiaException.BrasatiaException

    ''' <summary>
    ''' MeetId text of the row last clicked in the list, or of the focused row when Delete is pressed;
    ''' the delete menu item, button and Delete key all read it.
    ''' </summary>
    Dim vBoard As String
    Dim vfrm_wait As frm_wait

    Sub Sendoption()
        PublicProcedure.CenterScreen(Me)
        vMeet = Login.Meet
        vDS_BM = New DataSet
    End Sub

    Private Sub frm_ExportList_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Show_BListOf_Minuts()

    End Sub

    Private Sub frm_ExportList_Activated(ByVal sender As Object, ByVal e As System.EventArgs)
        Show_BListOf_Minuts()
    End Sub

    ''' <summary>
    ''' Rebuilds the list from scratch, newest idDoc first, with columns for row number, date, time,
    ''' place and a zero-width MeetId column at subitem index 4. Delete is disabled until a row is
    ''' clicked again.
    ''' </summary>
    Private Sub Show_BListOf_Minuts()
        vDS_BM = New DataSet

        vBoard = ""
        btn_Delete.Enabled = False
        Dim vSql As String
        Dim no As Integer = 0
        Me.lvw_BoardMasterList.Items.Clear()

        vBLL_BoardMeeting_Word = New W23ACBLL.BoardMeeting_Word_BLL
        vError = BrasatiaException.BrasatiaException.getNewObject

        vSql = "SELECT * FROM BOARD_MEETING_WORD WHERE CompanyCode = " & vMeet

        vDS_BM = vBLL_BoardMeeting_Word.GetDb_Data_ForSearch(vSql & "  order by idDoc desc ", vError, Login.Server)


        If Not vDS_BM Is Nothing Then
            If Not vDS_BM.Tables(wsConst.CDT_Table) Is Nothing Then

                For Each rDOM As DataRow In vDS_BM.Tables(wsConst.CDT_Table).Rows

                    no = no + 1
                    ' The first column is a 1-based position in the sorted result, not a stored
                    ' key; the third row shown gets "3".
                    Dim lvi As ListViewItem = Me.lvw_BoardMasterList.Items.Add(CType(no, String))

                    ' A date value that is not above zero gets an empty cell, so later subitems
                    ' still line up under their headers.
                    If PublicProcedure.Nz(rDOM.Item(wsConst.CDT_Date), "0") > 0 Then
                        lvi.SubItems.Add(UtilHelper.NumberToDate(PublicProcedure.NullToString(rDOM.Item(wsConst.CDT_Date))))
                    Else
                        lvi.SubItems.Add("")
                    End If

                    If PublicProcedure.Nz(rDOM.Item(wsConst.CDT_Time), "0") > 0 Then
                        Dim lDate As Date
                        Try
                            ' The converted time text is prefixed with today's date so it parses
                            ' as a DateTime, then reformatted as hours and minutes; for example,
                            ' 14:30:00 shows as 14:30.
                            lDate = CType(DateTime.Now.Date().ToString("yyyy-MM-dd") & " " & UtilHelper.NumberToTime(PublicProcedure.NullToString(rDOM.Item(wsConst.CDT_Time))), DateTime)
                            lvi.SubItems.Add(lDate.ToString("HH:mm"))
                        Catch ex As Exception
                            ' A value that fails to parse gets a blank cell instead of stopping
                            ' the rest of the list.
                            lvi.SubItems.Add(" ")
                        End Try
                    Else
                        lvi.SubItems.Add(" ")
                    End If

                    lvi.SubItems.Add(PublicProcedure.NullToString(rDOM.Item(wsConst.CDT_Place)))
                    ' The record key used for delete and open is kept here, hidden by the column's
                    ' zero width.
                    lvi.SubItems.Add(PublicProcedure.NullToString(rDOM.Item(wsConst.CDT_Meet_ID)))

                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens the editor for the focused row's MeetId as a child of the main window, then closes
    ''' this list.
    ''' </summary>
    Private Sub lvw_BoardMasterList_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvw_BoardMasterList.DoubleClick
        PublicVariable.frmExtractMinutBM = New frm_ExtractMinutBM
        PublicVariable.frmExtractMinutBM.MdiParent = PublicVariable.frmMain
        PublicVariable.frmExtractMinutBM.Sendoption(CInt(Me.lvw_BoardMasterList.FocusedItem.SubItems(4).Text))
        PublicVariable.frmExtractMinutBM.Show()
        Me.Close()
    End Sub

    Private Sub btnNew_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNew.Click
        PublicVariable.frmExtractMinutBM = New frm_ExtractMinutBM
        PublicVariable.frmExtractMinutBM.MdiParent = PublicVariable.frmMain
        ' Calling Sendoption with no id makes the editor start a new document.
        PublicVariable.frmExtractMinutBM.Sendoption()
        PublicVariable.frmExtractMinutBM.Show()
        Me.Close()
    End Sub

    Private Sub lvw_BoardMasterList_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lvw_BoardMasterList.MouseClick
        If e.Button = MouseButtons.Right Then
            ' The menu is placed at the click point relative to the list.
            ContextMenuStrip1.Show(Me.lvw_BoardMasterList, e.Location)
        End If
    End Sub

    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
    End Sub

    Private Sub DeleteRowToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DeleteRowToolStripMenuItem.Click
        DeleteRecord(CInt(PublicProcedure.Nz(vBoard, "0")))
    End Sub

    ''' <summary>
    ''' Ids not above zero are ignored silently. After confirmation, a successful delete reloads the
    ''' list before the success message, so the row is already gone. A failure shows the database
    ''' error and leaves the list as it was.
    ''' </summary>
    Private Sub DeleteRecord(ByVal vId As Integer)
        If vId > 0 Then
            If MessageBox.Show("¿Desea eliminar el registro seleccionado?", Login.AppName & " - Registro (" & Convert.ToString(vId) & ")", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                vBLL_BoardMeeting_Word = New W23ACBLL.BoardMeeting_Word_BLL
                vError = BrasatiaException.BrasatiaException.getNewObject
                If vBLL_BoardMeeting_Word.DeleteDb_Data(vId, vError, Login.Server) Then
                    Show_BListOf_Minuts()
                    MessageBox.Show("Registro eliminado correctamente.", Login.AppName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    MessageBox.Show(vError.DatabaseError, Login.AppName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End If
        End If
    End Sub

    Private Sub btn_Delete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_Delete.Click
        DeleteRecord(CInt(PublicProcedure.Nz(vBoard, "0")))
    End Sub

    Private Sub lvw_BoardMasterList_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvw_BoardMasterList.Click
        Try
            btn_Delete.Enabled = False
            vBoard = ""
            ' vBoard and the delete button are reset first, so if no item has focus the exception
            ' is swallowed and both stay cleared.
            vBoard = Me.lvw_BoardMasterList.FocusedItem.SubItems(4).Text
            btn_Delete.Enabled = True
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btn_Close_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub

    Private Sub lvw_BoardMasterList_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lvw_BoardMasterList.KeyDown
        If e.KeyCode = Keys.Delete Then
            ' Goes through the same confirmation as the button and the context menu.
            If Me.lvw_BoardMasterList.FocusedItem IsNot Nothing Then vBoard = Me.lvw_BoardMasterList.FocusedItem.SubItems(4).Text
            DeleteRecord(CInt(PublicProcedure.Nz(vBoard, "0")))
        End If
    End Sub

End Class
