''' <summary>
''' Holds the last loaded data set and the edit state between event handlers. The list is filled
''' only by SendOption, or again after a successful save or delete.
''' </summary>
Public Class frm_Resolutiontype
    Private OBJ_WordUtility_BLL As W23ACBLL.WordUtility_BLL
    Private OBJ_BrasatiaException As BrasatiaException.BrasatiaException
    ''' <summary>
    ''' The duplicate check in CheckResolutionType searches this cached data set, not the database,
    ''' so it sees rows as of the last LOADLISTVIEW.
    ''' </summary>
    Private DS_ResolutionTypeMas As DataSet
    ''' <summary>
    ''' Zero means a new entry. LoadData sets it to the selected row's ID. It is sent as the record
    ''' ID on save and is left out of the duplicate check, and LOADLISTVIEW and btn_Save_Clear reset
    ''' it to zero.
    ''' </summary>
    Private int_TempID As Integer
    Private FRM_wait As frm_wait
    ''' <summary>
    ''' Set to zero here and passed unchanged as Flag_N1 on every save; nothing else in the class
    ''' changes it.
    ''' </summary>
    Private int_Flag_N1 As Integer
    Public Sub SendOption()

        int_Flag_N1 = 0
        ApplyFormSettings(Me)
        FRM_wait = New frm_wait
        ' Each DoEvents lets the wait form paint or close before the blocking load continues on
        ' the UI thread.
        FRM_wait.Show()
        Application.DoEvents()
        LOADLISTVIEW()
        FRM_wait.Close()
        Application.DoEvents()
        FRM_wait.Dispose()
        Application.DoEvents()

    End Sub
    ''' <summary>
    ''' Fetches the data again and resets the edit state, even when the fetch returns nothing. The
    ''' list is cleared only when the table exists, so a missing data set leaves the old rows on
    ''' screen.
    ''' </summary>
    Private Sub LOADLISTVIEW()
        Dim OBJ_Listitem As ListViewItem
        OBJ_WordUtility_BLL = New W23ACBLL.WordUtility_BLL
        DS_ResolutionTypeMas = OBJ_WordUtility_BLL.GetResolutionTypeMas
        OBJ_WordUtility_BLL = Nothing
        int_TempID = 0
        Me.txt_NodeName.Text = ""
        Me.btn_Save.Text = "&Save"
        If DS_ResolutionTypeMas IsNot Nothing Then
            If DS_ResolutionTypeMas.Tables("ResolutionTypeMas") IsNot Nothing Then
                Me.lvw_templist.Items.Clear()
                For Each DR_ResolutionTypeMas As DataRow In DS_ResolutionTypeMas.Tables("ResolutionTypeMas").Rows
                    ' Only leading spaces are trimmed here; LoadData trims the trailing ones. For
                    ' example, "  Board " shows as "Board " and loads into the text box as
                    ' "Board".
                    OBJ_Listitem = Me.lvw_templist.Items.Add(LTrim(DR_ResolutionTypeMas("ID")))
                    OBJ_Listitem.SubItems.Add(LTrim(DR_ResolutionTypeMas("ResName")))
                Next
            End If
        End If
        Me.lvw_templist.Refresh()
    End Sub

    ''' <summary>
    ''' Validates the name, then fills the record with the current ID, name and flag. It calls
    ''' AddResolutionTypeMas before InsertResolutionTypeMaster and treats a result greater than zero
    ''' as success.
    ''' </summary>
    Private Sub btn_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Save.Click
        If AllfieldsValidation() = True Then
            FRM_wait = New frm_wait
            FRM_wait.Show()
            Application.DoEvents()
            OBJ_BrasatiaException = BrasatiaException.BrasatiaException.getNewObject
            OBJ_WordUtility_BLL = New W23ACBLL.WordUtility_BLL
            OBJ_WordUtility_BLL.Data_ResolutionTypeMas.ID = int_TempID
            OBJ_WordUtility_BLL.Data_ResolutionTypeMas.ResName = Me.txt_NodeName.Text.Trim

            OBJ_WordUtility_BLL.Data_ResolutionTypeMas.Flag_N1 = int_Flag_N1
            OBJ_WordUtility_BLL.AddResolutionTypeMas()
            If OBJ_WordUtility_BLL.InsertResolutionTypeMaster(OBJ_BrasatiaException) > 0 Then
                ' After success the form returns to new-entry mode, and the list is rebuilt so the
                ' duplicate check sees the saved name.
                btn_Save_Clear()
                Call LOADLISTVIEW()
                FRM_wait.Close()
                Application.DoEvents()
                MessageBox.Show("Saved Successfully", STR_MSGBOXTITLE, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                ' On failure the typed text and int_TempID are kept, so the user can correct the
                ' entry and save again in the same mode.
                FRM_wait.Close()
                Application.DoEvents()
                MessageBox.Show(OBJ_BrasatiaException.DatabaseError, STR_MSGBOXTITLE, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            FRM_wait.Dispose()
            Application.DoEvents()
        End If
    End Sub

    Private Function AllfieldsValidation() As Boolean

        AllfieldsValidation = False
        ' The name is trimmed before its length is checked, so a name of only spaces counts as
        ' empty.
        If CStr(Me.txt_NodeName.Text.Trim.Length) = 0 Then
            MessageBox.Show("Enter a Resolution Name.", STR_MSGBOXTITLE, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.txt_NodeName.Focus()
        Else
            If CheckResolutionType() = True Then
                MessageBox.Show("Resolution already available.", STR_MSGBOXTITLE, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.txt_NodeName.Focus()
            Else
                AllfieldsValidation = True
            End If
        End If

    End Function
    Private Function CheckResolutionType() As Boolean
        Dim int_Rowcnt As Integer

        CheckResolutionType = False
        If DS_ResolutionTypeMas IsNot Nothing Then
            If DS_ResolutionTypeMas.Tables("ResolutionTypeMas") IsNot Nothing Then
                ' Single quotes are doubled so the name can sit inside the filter expression. The
                ' ID condition leaves out the row being edited. For example, while editing ID 3
                ' named "Special", typing "Special" matches only row 3, which is excluded, so it
                ' is not a duplicate. A new entry has ID 0, so it is compared against every row.
                Dim DR_ResolutionTypeMasList() As DataRow = DS_ResolutionTypeMas.Tables("ResolutionTypeMas").Select("ResName ='" & Me.txt_NodeName.Text.Trim.Replace("'", "''") & "' AND ID <>" & CStr(int_TempID))
                int_Rowcnt = DR_ResolutionTypeMasList.Length
                If int_Rowcnt > 0 Then
                    CheckResolutionType = True
                End If
            End If
        End If
    End Function

    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub

    Private Sub frm_Resolutiontype_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        DS_ResolutionTypeMas = Nothing
    End Sub

    ''' <summary>
    ''' KeyPreview is on, so Escape closes the form whichever control has focus.
    ''' </summary>
    Private Sub frm_Resolutiontype_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub lvw_templist_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lvw_templist.KeyDown
        If e.KeyCode = Keys.Enter Then
            LoadData()
        End If
    End Sub

    Private Sub lvw_templist_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lvw_templist.MouseDoubleClick
        LoadData()
    End Sub

    Private Sub LoadData()
        If Me.lvw_templist.SelectedItems.Count > 0 Then
            ' The first column holds the ID and the second holds the name, matching the order
            ' LOADLISTVIEW adds them.
            int_TempID = CInt(Me.lvw_templist.SelectedItems.Item(0).SubItems(0).Text)
            Me.txt_NodeName.Text = RTrim(Me.lvw_templist.SelectedItems.Item(0).SubItems(1).Text)
            ' The caption marks update mode; the next save sends this ID instead of zero.
            Me.btn_Save.Text = "&Update"
        End If
    End Sub

    Private Sub txt_NodeName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_NodeName.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter in the text box loads whichever list row is selected, replacing the typed
            ' text.
            LoadData()
        End If
    End Sub

    ''' <summary>
    ''' On every key release, the selection is cleared and the list is searched on column 1, the
    ''' name, for the current text. The Down arrow then moves focus into the list.
    ''' </summary>
    Private Sub txt_NodeName_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_NodeName.KeyUp
        Call DeSelectListView()
        Dim OBJ_SearchListview As SearchListview
        OBJ_SearchListview = New SearchListview
        OBJ_SearchListview.Search(Me.lvw_templist, Me.txt_NodeName.Text, 1)
        If e.KeyCode = Keys.Down Then
            Me.lvw_templist.Focus()
        End If
    End Sub
    Private Sub DeSelectListView()
        For Each LI_item As ListViewItem In Me.lvw_templist.Items
            LI_item.Selected = False
        Next
    End Sub
    ''' <summary>
    ''' Returns to new-entry mode: ID zero, empty name, Save caption.
    ''' </summary>
    Private Sub btn_Save_Clear()
        int_TempID = 0
        Me.txt_NodeName.Text = ""
        Me.btn_Save.Text = "&Save"
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Call btn_Save_Clear()
    End Sub

    Private Sub L_A_RESOLUTIONTYPE_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_NodeName.TextChanged

    End Sub

    Private Sub btn_Delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Delete.Click


        ' The ID to delete comes from the selected row, not from int_TempID, so it can differ from
        ' the row loaded for editing.
        If Me.lvw_templist.SelectedItems.Count > 0 Then

            If MessageBox.Show("Do you want to delete?", STR_MSGBOXTITLE, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                OBJ_BrasatiaException = BrasatiaException.BrasatiaException.getNewObject
                OBJ_WordUtility_BLL = New W23ACBLL.WordUtility_BLL

                If OBJ_WordUtility_BLL.DeleteResolutionType(CInt(Me.lvw_templist.SelectedItems.Item(0).SubItems(0).Text), OBJ_BrasatiaException) = True Then
                    ' After deletion the edit state is reset, so a removed ID is not sent on the
                    ' next save.
                    btn_Save_Clear()
                    LOADLISTVIEW()
                    MessageBox.Show("Deleted Successfully", STR_MSGBOXTITLE, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    MessageBox.Show(OBJ_BrasatiaException.DatabaseError, STR_MSGBOXTITLE, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End If
        Else
            MessageBox.Show("Select a record to delete !", STR_MSGBOXTITLE, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

    End Sub
End Class
