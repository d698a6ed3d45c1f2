Imports BrasatiaException
Imports System.Windows.Forms
Imports WeifenLuo.WinFormsUI
''' <summary>
''' Dialog for keeping the template master list. SendOption must be called before use, because only
''' it sets the mode and fills the list and the type combo. IDselect decides whether btn_add inserts
''' a new template (0) or saves an existing one (its ID). Opening a template builds the docked
''' panels on frm_menu.DockPanel1.
''' </summary>
Public Class frm_TempMaslist
    ''' <summary>
    ''' Created fresh before each data call and set to Nothing after loading the list.
    ''' </summary>
    Dim txtBll As W23ACBLL.WordUtility_BLL
    ''' <summary>
    ''' Last loaded template master list. CheckNameEdit looks for duplicate names here, so it is
    ''' only as current as the last lvw_tempSHOW.
    ''' </summary>
    Dim DS_MTemplate As DataSet
    Private Export_Err As BrasatiaException.BrasatiaException
    ''' <summary>
    ''' Set to True here and never read in this class.
    ''' </summary>
    Private flgAdd As Boolean = True
    ''' <summary>
    ''' ID returned by InsertTemplate; a value above zero means the save succeeded.
    ''' </summary>
    Private IDTemplate As Integer = 0
    ''' <summary>
    ''' Either "New" or "Import". Option_Edit and btn_add open a template only for these two values;
    ''' any other value leaves the dialog as it is.
    ''' </summary>
    Private fmtype As String
    ''' <summary>
    ''' 0 means add mode. A nonzero value is the ID of the row being edited, taken from column 0 of
    ''' the list.
    ''' </summary>
    Private IDselect As Integer
    ''' <summary>
    ''' Wait form shown around slow work. It is replaced on each use and disposed after it is
    ''' closed.
    ''' </summary>
    Private m_frm_wait As frm_wait
    Public Sub New()
        InitializeComponent()
    End Sub
    Public Sub SendOption(ByVal frmType As String)
        fmtype = frmType
        ' The wait form is shown and DoEvents is called so it paints before the blocking database
        ' load.
        m_frm_wait = New frm_wait
        m_frm_wait.Show()
        Application.DoEvents()
        ' The list is loaded before the combo is filled.
        lvw_tempSHOW()
        cmbShow()
        m_frm_wait.Close()
        Application.DoEvents()
        m_frm_wait.Dispose()
        Application.DoEvents()
    End Sub

    Private Sub lvw_tempSHOW()
        txtBll = New W23ACBLL.WordUtility_BLL
        DS_MTemplate = txtBll.GetTemplateMasterlist()
        txtBll = Nothing


        ' Each row fills four columns: 0 is the ID, 1 the name, 2 the type label from cmb, and 3
        ' the raw FlagN3 value. Option_Edit reads columns 0 and 3, and the search uses column 1.
        lvw_templist.Items.Clear()
        Dim item As ListViewItem
        If Not DS_MTemplate Is Nothing Then
            If Not DS_MTemplate.Tables(TABLE_W23AC_WORD_TEMPLATE_MASTER) Is Nothing Then
                If DS_MTemplate.Tables(TABLE_W23AC_WORD_TEMPLATE_MASTER).Rows.Count > 0 Then
                    For Each row As DataRow In DS_MTemplate.Tables(TABLE_W23AC_WORD_TEMPLATE_MASTER).Rows
                        item = lvw_templist.Items.Add(DDUW(row(COLUMN_ID)))
                        Dim st As ListViewItem.ListViewSubItem = item.SubItems.Add(DDUW(row(COLUMN_TemplateName)))
                        Dim type1 As ListViewItem.ListViewSubItem = item.SubItems.Add(cmb(CInt(DDUW(row(COLUMN_FlagN3)))))
                        Dim type2 As ListViewItem.ListViewSubItem = item.SubItems.Add(DDUW(row(COLUMN_FlagN3)))
                    Next
                End If
            End If
        End If
        VUDL(lvw_templist)
    End Sub

    ''' <summary>
    ''' Turns a FlagN3 value into its display label: 0 gives the asset-schedule label and 1 gives
    ''' "Note". Any other value gives an empty string.
    ''' </summary>
    Private Function cmb(ByVal idtype As Integer) As String
        Dim namech As String = ""
        Select Case idtype
            Case 0
                namech = "รายการทรัพย์สินฯ"
            Case 1
                namech = "Note"
        End Select
        Return namech
    End Function
    Private Sub cmbShow()
        ' Items and ItemData are kept in parallel, so index 0 maps to flag 0 and index 1 to flag
        ' 1. btn_add reads the flag through ItemData at SelectedIndex.
        cmb_type.Items.Clear()
        cmb_type.ItemData.Clear()
        cmb_type.Items.Add("รายการทรัพย์สินฯ")
        Dim id As System.Int32 = cmb_type.ItemData.Add(0)
        Dim idname As System.Int32 = cmb_type.Items.Add("Note")
        cmb_type.ItemData.Add(1)
        cmb_type.SelectedIndex = 0
    End Sub
    Private Sub lvw_templist_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lvw_templist.MouseDoubleClick
        Option_Edit()
    End Sub
    Private Sub btn_edit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_edit.Click
        Option_Edit()
    End Sub
    ''' <summary>
    ''' Opens the selected template. Double-click, the Edit button and Enter in the list all lead
    ''' here.
    ''' </summary>
    Private Sub Option_Edit()
        If lvw_templist.SelectedItems.Count > 0 Then
            ' "New" mode opens the template for editing. The bookmark, main and left panels all
            ' get the template ID, and the left panel also gets the type from column 3.
            If fmtype = "New" Then
                m_frm_wait = New frm_wait
                m_frm_wait.Show()
                Application.DoEvents()
                ' The dialog is hidden before the slow panel setup, so it does not stay visible
                ' behind the wait form.
                Me.Hide()
                Try
                    ' Switching to DockingWindow style is wrapped in a Try that ignores any
                    ' failure, so the panels are still built.
                    If frm_menu.DockPanel1.DocumentStyle <> DocumentStyles.DockingWindow Then
                        frm_menu.DockPanel1.DocumentStyle = DocumentStyles.DockingWindow
                    End If
                Catch ex As Exception
                End Try
                frm_left = New frm_Panelleft
                from_toob = New frm_TempBookmark
                frm_right = New frm_Panelmain
                ' Layout is suspended while every panel gets its options, and resumed only after
                ' all three are shown.
                frm_menu.DockPanel1.SuspendLayout()
                from_toob.SendOption(OptionMode.All, 4)
                frm_right.AddNewDocument()
                frm_left.SendOption(OptionMode.Edit, CInt(lvw_templist.SelectedItems.Item(0).SubItems(0).Text), CInt(lvw_templist.SelectedItems.Item(0).SubItems(3).Text))
                frm_right.SendOption(OptionMode.Edit, CInt(lvw_templist.SelectedItems.Item(0).SubItems(0).Text))

                from_toob.Show(frm_menu.DockPanel1)
                frm_right.Show(frm_menu.DockPanel1)
                frm_left.Show(frm_menu.DockPanel1)
                frm_menu.DockPanel1.ResumeLayout()
                m_frm_wait.Close()
                Me.Close()
                Application.DoEvents()
                m_frm_wait.Dispose()
                Application.DoEvents()
            ElseIf fmtype = "Import" Then
                frm_leftMinut = New frm_PanelleftMinut
                frm_Rright = New frm_RightPanel
                frm_right = New frm_Panelmain
                Try
                    If frm_menu.DockPanel1.DocumentStyle <> DocumentStyles.DockingWindow Then
                        frm_menu.DockPanel1.DocumentStyle = DocumentStyles.DockingWindow
                    End If
                Catch ex As Exception
                End Try
                frm_Rright.SendOption()
                frm_Rright.Show(frm_menu.DockPanel1)
                frm_right.Show(frm_menu.DockPanel1)
                frm_leftMinut.Show(frm_menu.DockPanel1)
                frm_right.AddNewDocument()
                frm_leftMinut.SendOption(OptionMode.ImportMas, CInt(lvw_templist.SelectedItems.Item(0).SubItems(0).Text), 0)
                frm_right.SendOption(OptionMode.ImportMas, CInt(lvw_templist.SelectedItems.Item(0).SubItems(0).Text))
                Me.Close()
            End If
        Else
            MessageBox.Show("กรุณาเลือก Template ที่ต้องการ", M.ShowMessage, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub
    ''' <summary>
    ''' Runs a search on column 1 with the current text after every key. Enter then moves focus to
    ''' the list, so the user can pick a match with the keyboard.
    ''' </summary>
    Private Sub txt_Name_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_Name.KeyUp
        Dim lSearch As New SearchListview
        lSearch.Search(lvw_templist, txt_Name.Text, CInt(1))
        If e.KeyCode = Keys.Enter Then
            lvw_templist.Focus()
        End If
    End Sub
    Private Sub btn_close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_close.Click
        Close()
    End Sub
    ''' <summary>
    ''' Saves the name and type. With IDselect 0 it adds a template and then opens it in the editor
    ''' for the current mode. With a nonzero IDselect it saves that template and only shows a
    ''' success message.
    ''' </summary>
    Private Sub btn_add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_add.Click
        If CheckF() = True Then
            m_frm_wait = New frm_wait
            m_frm_wait.Show()
            Application.DoEvents()
            Export_Err = BrasatiaException.BrasatiaException.getNewObject
            txtBll = New W23ACBLL.WordUtility_BLL

            txtBll.Data_TemplateMas.ID = IDselect
            txtBll.Data_TemplateMas.TemplateName = txt_Name.Text
            txtBll.Data_TemplateMas.FlagN3 = cmb_type.ItemData.Item(cmb_type.SelectedIndex)
            Dim type As Integer = cmb_type.ItemData.Item(cmb_type.SelectedIndex)
            txtBll.AddTemplateMas()
            ' A result of zero or less counts as failure, and the message comes from
            ' Export_Err.DatabaseError.
            IDTemplate = txtBll.InsertTemplate(Export_Err)
            If IDTemplate > 0 Then
                ' IDselect is copied first because ClearData sets it back to 0. The copy keeps add
                ' versus edit known after the reset.
                Dim IDS As Integer = IDselect
                ' The form is cleared and the list reloaded before anything opens, so a later
                ' duplicate check sees the new name.
                ClearData()
                lvw_tempSHOW()
                m_frm_wait.Close()
                Application.DoEvents()
                If IDS = 0 Then
                    If fmtype = "New" Then
                        m_frm_wait = New frm_wait
                        m_frm_wait.Show()
                        Application.DoEvents()

                        Me.Hide()
                        Try
                            If frm_menu.DockPanel1.DocumentStyle <> DocumentStyles.DockingWindow Then
                                frm_menu.DockPanel1.DocumentStyle = DocumentStyles.DockingWindow
                            End If
                        Catch ex As Exception
                        End Try
                        frm_left = New frm_Panelleft
                        from_toob = New frm_TempBookmark
                        frm_right = New frm_Panelmain
                        frm_menu.DockPanel1.SuspendLayout()
                        from_toob.SendOption(OptionMode.All, 4)
                        frm_right.AddNewDocument()
                        frm_left.SendOption(OptionMode.[New], IDTemplate, type)
                        frm_right.SendOption(OptionMode.[New], IDTemplate)

                        from_toob.Show(frm_menu.DockPanel1)
                        frm_right.Show(frm_menu.DockPanel1)
                        frm_left.Show(frm_menu.DockPanel1)
                        frm_menu.DockPanel1.ResumeLayout()
                        m_frm_wait.Close()
                        Me.Close()
                        Application.DoEvents()
                        m_frm_wait.Dispose()
                        Application.DoEvents()


                    ElseIf fmtype = "Import" Then
                        Try
                            If frm_menu.DockPanel1.DocumentStyle <> DocumentStyles.DockingWindow Then
                                frm_menu.DockPanel1.DocumentStyle = DocumentStyles.DockingWindow
                            End If
                        Catch ex As Exception
                        End Try
                        frm_leftMinut = New frm_PanelleftMinut
                        frm_Rright = New frm_RightPanel
                        frm_right = New frm_Panelmain
                        frm_Rright.SendOption()
                        frm_Rright.Show(frm_menu.DockPanel1)
                        frm_right.Show(frm_menu.DockPanel1)
                        frm_leftMinut.Show(frm_menu.DockPanel1)
                        frm_right.AddNewDocument()
                        frm_leftMinut.SendOption(OptionMode.ImportMas, IDTemplate, 0)
                        frm_right.SendOption(OptionMode.ImportMas, IDTemplate)
                        Me.Close()
                    End If
                Else
                    MessageBox.Show("บันทึกแก้ไขสำเร็จ", M.ShowMessage, MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            Else
                m_frm_wait.Close()
                Application.DoEvents()
                MessageBox.Show(Export_Err.DatabaseError, M.ShowMessage, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            m_frm_wait.Dispose()
            Application.DoEvents()
        End If
    End Sub

    ''' <summary>
    ''' Checks run in this order and stop at the first failure: empty name, duplicate name, then no
    ''' type selected.
    ''' </summary>
    Private Function CheckF() As Boolean
        Dim ch As Boolean = True
        If txt_Name.Text.Trim.Length = 0 Then
            MessageBox.Show("กรุณาเพิ่มCode Template", M.ShowMessage, MessageBoxButtons.OK, MessageBoxIcon.Information)
            txt_Name.Focus()
            ch = False
        ElseIf CheckNameEdit() Then
            MessageBox.Show("Template ซ้ำ", M.ShowMessage, MessageBoxButtons.OK, MessageBoxIcon.Error)
            txt_Name.Focus()
            ch = False
        ElseIf cmb_type.SelectedIndex < 0 Then
            MessageBox.Show("กรุณาเลือกประเภท", M.ShowMessage, MessageBoxButtons.OK, MessageBoxIcon.Information)
            cmb_type.Focus()
            ch = False
        End If
        Return ch
    End Function
    ''' <summary>
    ''' Returns True when another row already has this trimmed name. Example: if ID 5 is named "Note
    ''' A", editing ID 5 excludes its own row and passes, but adding "Note A" with IDselect 0 finds
    ''' ID 5 and fails. Single quotes are doubled to keep the filter valid, so O'Hara becomes
    ''' 'O''Hara'. The DataTable default is not case sensitive, so "note a" also matches.
    ''' </summary>
    Private Function CheckNameEdit() As Boolean
        Dim ch As Boolean = False
        If Not DS_MTemplate Is Nothing Then
            If Not DS_MTemplate.Tables(TABLE_W23AC_WORD_TEMPLATE_MASTER) Is Nothing Then

                Dim dt_Acc() As DataRow = DS_MTemplate.Tables(TABLE_W23AC_WORD_TEMPLATE_MASTER).Select(COLUMN_TemplateName & " ='" & txt_Name.Text.Trim.Replace("'", "''") & "' and " & COLUMN_ID & "<>" & IDselect)

                If dt_Acc.Length > 0 Then
                    ch = True
                End If
            End If
        End If
        Return ch
    End Function
    ''' <summary>
    ''' Puts the form back in add mode. It is used after a successful save or delete, and by the
    ''' Clear button.
    ''' </summary>
    Private Sub ClearData()
        IDselect = 0
        btn_add.Text = "Add"
        txt_Name.Text = ""
        cmb_type.SelectedIndex = 0
    End Sub

    Private Sub btn_clear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_clear.Click
        ClearData()
    End Sub

    Private Sub lvw_templist_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lvw_templist.KeyDown
        If e.KeyCode = Keys.Enter Then
            Option_Edit()
        End If
    End Sub

    ''' <summary>
    ''' Enter copies the selected row's name and ID into the form and switches to edit mode. KeyDown
    ''' fires before KeyUp, so the KeyUp search then runs on the copied name and moves focus to the
    ''' list.
    ''' </summary>
    Private Sub txt_Name_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_Name.KeyDown
        If e.KeyCode = Keys.Enter Then
            If lvw_templist.SelectedItems.Count > 0 Then
                txt_Name.Text = lvw_templist.SelectedItems.Item(0).SubItems(1).Text
                cmb_type.Text = lvw_templist.SelectedItems.Item(0).SubItems(2).Text.Trim
                IDselect = Val(lvw_templist.SelectedItems.Item(0).SubItems(0).Text)
                btn_add.Text = "Edit"
            End If
        End If
    End Sub

    Private Sub btn_update_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_update.Click
        Option_update()
    End Sub


    ''' <summary>
    ''' Only loads the selected row into the fields; nothing is saved until btn_add is pressed. The
    ''' type is chosen by setting the combo's text to the label cmb produced for that row.
    ''' </summary>
    Private Sub Option_update()
        If lvw_templist.SelectedItems.Count > 0 Then
            IDselect = Val(lvw_templist.SelectedItems.Item(0).SubItems(0).Text)
            txt_Name.Text = lvw_templist.SelectedItems.Item(0).SubItems(1).Text.Trim
            cmb_type.Text = lvw_templist.SelectedItems.Item(0).SubItems(2).Text.Trim
            btn_add.Text = "Edit"
        Else
            MessageBox.Show("กรุณาเลือกต้องการแก้ไข", M.ShowMessage, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    Private Sub btn_Delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Delete.Click
        If lvw_templist.SelectedItems.Count > 0 Then
            If MessageBox.Show(M.msg_del, M.ShowMessage, MessageBoxButtons.OKCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.OK Then
                m_frm_wait = New frm_wait
                m_frm_wait.Show()
                Application.DoEvents()
                txtBll = New W23ACBLL.WordUtility_BLL
                ' False is reported as the template still being in use elsewhere; on success the
                ' form is cleared and the list reloaded.
                Dim resul As Boolean = txtBll.DeleteTemplate((Val(lvw_templist.SelectedItems.Item(0).SubItems(0).Text)))
                If resul Then
                    ClearData()
                    lvw_tempSHOW()
                    m_frm_wait.Close()
                    Application.DoEvents()
                    MessageBox.Show("ลบข้อมูลสำเร็จ", M.ShowMessage, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    m_frm_wait.Close()
                    Application.DoEvents()
                    MessageBox.Show("เนื่องจากมีการใช้งานข้อมูลนี้ อยู่ในระบบ", M.ShowMessage, MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
                m_frm_wait.Dispose()
                Application.DoEvents()

            End If
        Else
            MessageBox.Show("กรุณาเลือกต้องการลบข้อมูล", M.ShowMessage, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

End Class
