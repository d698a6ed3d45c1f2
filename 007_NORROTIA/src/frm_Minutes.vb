Imports W23ACBLL
Public Class frm_Minutes

    ''' <summary>
    ''' Business-layer helper; each operation creates a fresh instance and most set it back to
    ''' Nothing after the call, so no state carries over between operations.
    ''' </summary>
    Private _WordBll As WordUtility_BLL
    ''' <summary>
    ''' Template master list returned by GetTemplateMasterlist; it fills the type combo and is later
    ''' searched by GetTemplateType to turn a numeric type back into a template name.
    ''' </summary>
    Private dstemp_list As DataSet
    Private _BrasatiaException As BrasatiaException.BrasatiaException
    ''' <summary>
    ''' Wait dialog that is shown around slow calls; a new one is created for each operation.
    ''' </summary>
    Private _frm_Wait As frm_wait
    ''' <summary>
    ''' Id of the minute loaded for editing; 0 means Add mode. btn_Save_Click sends it as the record
    ''' ID and uses it to choose between creating a minute with copied tag nodes and updating an
    ''' existing record.
    ''' </summary>
    Private m_templateIndex As Integer
    ''' <summary>
    ''' Minute rows shown in the list; _IsDuplicateValidate also checks names against it, so it must
    ''' be reloaded after every add, update or delete.
    ''' </summary>
    Private dstemp_minordata As DataSet

#Region "Cosntructor"

    Public Sub New()
        ''This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

#End Region

#Region "Public Method"

    ''' <summary>
    ''' Must be called before the form is used, because it loads the combo and the list that
    ''' validation, duplicate checking and editing depend on. Each DoEvents lets the wait dialog
    ''' paint or close before the blocking loads continue.
    ''' </summary>
    Public Sub SendOption()
        _frm_Wait = New frm_wait
        Me._frm_Wait.Show()
        Application.DoEvents()
        Fill_Comboxtemplate()
        Fill_Listview()
        Me._frm_Wait.Close()
        Application.DoEvents()
        Me._frm_Wait.Dispose()
        Application.DoEvents()

        ' Starts in Add mode.
        m_templateIndex = 0
    End Sub

#End Region

#Region "Private Method"

    ''' <summary>
    ''' Fills Items and ItemData in parallel, so the FlagN1 at ItemData index i belongs to the
    ''' template name at Items index i. Save relies on this when it reads ItemData at SelectedIndex.
    ''' </summary>
    Private Sub Fill_Comboxtemplate()
        Dim data_row As DataRow
        _WordBll = New WordUtility_BLL
        dstemp_list = _WordBll.GetTemplateMasterlist
        _WordBll = Nothing
        Me.cmb_Temptype.Items.Clear()
        Me.cmb_Temptype.ItemData.Clear()
        ' An empty or missing result leaves the combo empty.
        If Not dstemp_list Is Nothing Then
            If Not dstemp_list.Tables(CONST_TABLE) Is Nothing Then
                If dstemp_list.Tables(CONST_TABLE).Rows.Count > 0 Then
                    For Each data_row In dstemp_list.Tables(CONST_TABLE).Rows
                        Me.cmb_Temptype.Items.Add(CODEC1.ConvertNull(data_row(CONST_COLUMN_TEMP_NAME)))
                        Me.cmb_Temptype.ItemData.Add(CODEC1.ConvertNull(data_row(CONST_COLUMN_TEMP_FLAGN1)))
                    Next
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Builds a DataTable.Select filter by appending the number to the column constant and returns
    ''' the name from the first matching row. It returns "" when the list is not loaded or nothing
    ''' matches.
    ''' </summary>
    Private Function GetTemplateType(ByVal p_intOption As Integer) As String
        Dim dr() As DataRow
        Dim strTempName As String = ""
        If Not dstemp_list Is Nothing Then
            If Not dstemp_list.Tables(CONST_TABLE) Is Nothing Then
                dr = dstemp_list.Tables(CONST_TABLE).Select(CONST_COLUMN_TEMP_TYPEOFTEMP & p_intOption)

                If dr.Length > 0 Then
                    strTempName = CODEC1.ConvertNull(dr(0)(CONST_COLUMN_TEMP_NAME))
                End If
            End If
        End If
        Return strTempName
    End Function

    ''' <summary>
    ''' Each row gives the name as item text, then sub-items 1 to 5: description (TempDesc), date,
    ''' record id, template id (TempTypeN) and a resolved type name. Other handlers read sub-item 3
    ''' as the record id, so its position must not change.
    ''' </summary>
    Private Sub Fill_Listview()
        Dim item_text As ListViewItem
        Dim subitem_text As ListViewItem.ListViewSubItem
        Dim dr As DataRow
        _WordBll = New WordUtility_BLL
        dstemp_minordata = _WordBll.GetTemplateMasterdata(EnumTypeOfTemplate.enum_LW1)
        _WordBll = Nothing
        Me.lvw_templist.Items.Clear()
        If Not dstemp_minordata Is Nothing Then
            If Not dstemp_minordata.Tables(CONST_TABLE) Is Nothing Then
                If dstemp_minordata.Tables(CONST_TABLE).Rows.Count > 0 Then

                    For Each dr In dstemp_minordata.Tables(CONST_TABLE).Rows
                        item_text = Me.lvw_templist.Items.Add(CODEC1.ConvertNull(dr(CONST_COLUMN_TEMP_NAME)))

                        subitem_text = item_text.SubItems.Add(CODEC1.ConvertNull(dr(CONST_COLUMN_TEMP_CREATEBY)))
                        ' The date is stored as a number in FlagN2 (Save writes it with
                        ' GetDateToNumber). A null becomes "0" before CLng, so a missing date
                        ' still converts.
                        subitem_text = item_text.SubItems.Add(CODEC1.GetNumberToDate(CLng(CODEC1.ConvertNull(dr(CONST_COLUMN_TEMP_FLAGN2), "0"))))
                        subitem_text = item_text.SubItems.Add(CODEC1.ConvertNull(dr(CONST_COLUMN_TEMP_ID)))
                        item_text.SubItems.Add(CODEC1.ConvertNull(dr(CONST_COLUMN_TEMP_DESC)))
                        ' Val reads the leading number of the description column, so "3 items"
                        ' gives 3 and non-numeric text gives 0. A 0 matches no template, so the
                        ' column shows "".
                        subitem_text = item_text.SubItems.Add(GetTemplateType(CInt(Val(CODEC1.ConvertNull(dr(CONST_COLUMN_TEMP_DESC))))))

                    Next
                End If
            End If
        End If
    End Sub

#End Region

#Region "Control Event"

    Private Sub btn_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Save.Click
        Dim vss As frm_PanelleftMinut, vso As frm_Panelmain
        ' Isvalid shows its own message, so this handler just stops on failure.
        If Isvalid() = False Then Exit Sub
        Dim ds_templatenode As DataSet
        Dim row_templatenode As DataRow
        Dim template_id As Integer
        Me._frm_Wait = New frm_wait
        Me._frm_Wait.Show()
        Application.DoEvents()
        _WordBll = New WordUtility_BLL
        ' The chosen template is fetched before anything is written, because its node table is
        ' copied into a new minute further down.
        ds_templatenode = _WordBll.GetTemplate(CInt(Me.cmb_Temptype.ItemData.Item(Me.cmb_Temptype.SelectedIndex)))

        _BrasatiaException = BrasatiaException.BrasatiaException.getNewObject()
        _WordBll = New WordUtility_BLL
        ' ID 0 inserts a new minute; a loaded id updates that record.
        _WordBll.Data_TemplateMas.ID = m_templateIndex

        _WordBll.Data_TemplateMas.TemplateName = Me.txt_Name.Text.Trim
        _WordBll.Data_TemplateMas.FlagN1 = EnumTypeOfTemplate.enum_LW1
        _WordBll.Data_TemplateMas.TempTypeN = CInt(Me.cmb_Temptype.ItemData.Item(Me.cmb_Temptype.SelectedIndex))
        _WordBll.Data_TemplateMas.TempDesc = Me.txt_Description.Text
        ' Uses only the date part of the picker, so the time of day never reaches the stored
        ' number.
        _WordBll.Data_TemplateMas.FlagN2 = CInt(CODEC1.GetDateToNumber(Me.dtp_minutedate.Value.Date))
        _WordBll.AddTemplateMas()
        ' Tag nodes are copied only for a new minute. Updates keep their existing nodes, which is
        ' why _LoadEntryData disables the type combo.
        If m_templateIndex = 0 Then
            If Not ds_templatenode Is Nothing Then
                If Not ds_templatenode.Tables(CONST_TABLE_MINUTEDATA) Is Nothing Then
                    ' Data_TempNodeData is refilled for each row before AddTempNodeData. Null
                    ' numeric columns default to "0" so that CLng and CInt never see an empty
                    ' value.
                    For Each row_templatenode In ds_templatenode.Tables(CONST_TABLE_MINUTEDATA).Rows
                        _WordBll.Data_TempNodeData.TagName = CODEC1.ConvertNull(row_templatenode.Item(CONST_COLUMN_TEMPNODE_TAGNAME))
                        _WordBll.Data_TempNodeData.TagDesc = CODEC1.ConvertNull(row_templatenode.Item(CONST_COLUMN_TEMPNODE_TAGDESC))
                        _WordBll.Data_TempNodeData.ParentID = CLng(CODEC1.ConvertNull(row_templatenode.Item(CONST_COLUMN_TEMPNODE_PARENTID), "0"))
                        _WordBll.Data_TempNodeData.OrderID = CLng(CODEC1.ConvertNull(row_templatenode.Item(CONST_COLUMN_TEMPNODE_OrderID), "0"))
                        _WordBll.Data_TempNodeData.TagType = CStr(CODEC1.ConvertNull(row_templatenode.Item(CONST_COLUMN_TEMPNODE_TAGTYPE), "0"))
                        _WordBll.Data_TempNodeData.FlagN1 = CInt(CODEC1.ConvertNull(row_templatenode.Item(CONST_COLUMN_TEMP_FLAGN1), "0"))
                        _WordBll.Data_TempNodeData.FlagN2 = CInt(CODEC1.ConvertNull(row_templatenode.Item(CONST_COLUMN_TEMP_FLAGN2), "0"))
                        _WordBll.AddTempNodeData()
                    Next
                End If
            End If

        End If
        ' The exception object is passed in so that a failed insert can report its DatabaseError
        ' text below. A result of zero or less counts as failure.
        template_id = _WordBll.InsertTemplateWithNode(_BrasatiaException)

        If Not template_id <= 0 Then
            ' A new minute is opened straight away in the document editor; an update only
            ' refreshes this form.
            If m_templateIndex = 0 Then  ''ได้ทำการ Add template ให้แล้ว
                Me.Hide()
                Try
                    ' Any exception while switching the main form to docking-window style is
                    ' swallowed, and the panels open anyway.
                    If vsm.GetMainForm.DocumentStyle <> WeifenLuo.WinFormsUI.DocumentStyles.DockingWindow Then
                        vsm.GetMainForm.DocumentStyle = WeifenLuo.WinFormsUI.DocumentStyles.DockingWindow
                    End If
                Catch ex As Exception

                End Try
                ' Layout is suspended while both panels are created and given the new id. It
                ' resumes only after both are shown, so the main form redraws once.
                vsm.GetMainForm.SuspendLayout()
                vss = New frm_PanelleftMinut
                vso = New frm_Panelmain
                vso.AddNewDocument()
                vso.AddNewDocumentPreview()
                vss.SendOption(1, template_id, WORD_INSERTTAG_TABLE)
                vso.SendOption(2, template_id)
                ''send option frm_Panelmain
                vso.GetTag.Select()
                vso.Show(vsm.GetMainForm)
                vss.Show(vsm.GetMainForm)
                vsm.GetMainForm.ResumeLayout(True, True)

                ' The wait dialog is closed before this form closes. It is disposed after DoEvents
                ' so the close is processed first.
                Me._frm_Wait.Close()
                Me.Close()

                Application.DoEvents()
                Me._frm_Wait.Dispose()
                Application.DoEvents()
            Else  ''Insert Template
                ' After an update the fields return to Add mode and the list is reloaded, so the
                ' duplicate check sees the new name.
                _ClearEntryData()
                Fill_Listview()
                Me._frm_Wait.Close()
                Application.DoEvents()
                MessageBox.Show(err_01_SavedCompleted, TITLE_MESSAGE, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Else
            Me._frm_Wait.Close()
            Application.DoEvents()
            MessageBox.Show(_BrasatiaException.DatabaseError, TITLE_MESSAGE, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If


        ' Runs on every path that reaches here, including the new-minute path that already
        ' disposed the dialog above.
        Me._frm_Wait.Dispose()
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Checks run in order and only the first failure is shown, with focus moved to that field. The
    ''' date box must be ticked for the minute to pass.
    ''' </summary>
    Public Function Isvalid() As Boolean
        Dim ReturnValue As Boolean = True


        If Me.txt_Name.Text.Trim.Length = 0 Then
            ReturnValue = False
            MessageBox.Show("Please insert minutes data in [Minute Name].", TITLE_MESSAGE, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.txt_Name.Focus()
        ElseIf _IsDuplicateValidate() = True Then
            ReturnValue = False
            MessageBox.Show("[Minute Name] is duplicate data.", TITLE_MESSAGE, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.txt_Name.Focus()
        ElseIf Me.cmb_Temptype.Text.Trim.Length = 0 Then
            ReturnValue = False
            MessageBox.Show("Please select minute in [Type Of Minute].", TITLE_MESSAGE, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.cmb_Temptype.Focus()
        ElseIf Me.dtp_minutedate.Checked = False Then
            ReturnValue = False
            MessageBox.Show("Please check your minute date if you want insert minute date", TITLE_MESSAGE, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.dtp_minutedate.Focus()
        End If

        Return ReturnValue
    End Function

    ''' <summary>
    ''' Returns False when no list data is loaded, so a duplicate can only be found after
    ''' Fill_Listview has run.
    ''' </summary>
    Private Function _IsDuplicateValidate() As Boolean
        Dim dr() As DataRow
        Dim ReturnValue As Boolean = False
        If Not dstemp_minordata Is Nothing Then
            If dstemp_minordata.Tables(CONST_TABLE) Is Nothing Then
                Exit Function
            End If

            ' Single quotes are doubled to keep the Select expression valid, so O'Neil becomes
            ' 'O''Neil'. The loaded record's own id is excluded, so saving record 12 under its own
            ' name is not a duplicate. In Add mode the id is 0.
            dr = dstemp_minordata.Tables(CONST_TABLE).Select(CONST_COLUMN_TEMP_NAME & "='" & txt_Name.Text.Trim.Replace("'", "''") & "' and " & CONST_COLUMN_TEMP_ID & "<>" & m_templateIndex)
            If dr.Length > 0 Then
                ReturnValue = True
            End If
        End If

        Return ReturnValue
    End Function
    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Double-click, Enter in the list and the Edit Document button all open the selected minute
    ''' the same way.
    ''' </summary>
    Private Sub lvw_templist_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lvw_templist.MouseDoubleClick
        btn_RevisionInster_Click()
    End Sub

    Private Sub lvw_templist_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lvw_templist.KeyDown
        If e.KeyCode = Keys.Enter Then
            btn_RevisionInster_Click()
        End If
    End Sub

    ''' <summary>
    ''' Does nothing when no row is selected. Otherwise it repeats the editor-opening steps of
    ''' btn_Save_Click, using the id in sub-item 3 (a null gives 0).
    ''' </summary>
    Private Sub btn_RevisionInster_Click()
        Dim vss As frm_PanelleftMinut, vso As frm_Panelmain
        If Me.lvw_templist.SelectedItems.Count > 0 Then
            Me._frm_Wait = New frm_wait
            Me._frm_Wait.Show()
            Application.DoEvents()

            Me.Hide()

            Try
                If vsm.GetMainForm.DocumentStyle <> WeifenLuo.WinFormsUI.DocumentStyles.DockingWindow Then
                    vsm.GetMainForm.DocumentStyle = WeifenLuo.WinFormsUI.DocumentStyles.DockingWindow
                End If
            Catch ex As Exception
            End Try
            vsm.GetMainForm.SuspendLayout()
            vss = New frm_PanelleftMinut
            vso = New frm_Panelmain
            vso.AddNewDocument()
            vso.AddNewDocumentPreview()
            vss.SendOption(1, CInt(CODEC1.ConvertNull(Me.lvw_templist.SelectedItems(0).SubItems(3).Text, "0")), WORD_INSERTTAG_TABLE)
            vso.SendOption(2, CInt(CODEC1.ConvertNull(Me.lvw_templist.SelectedItems(0).SubItems(3).Text, "0")))
            ''send option frm_Panelmain
            vso.GetTag.Select()
            vso.Show(vsm.GetMainForm)
            vss.Show(vsm.GetMainForm)
            vsm.GetMainForm.ResumeLayout(True, True)

            Me._frm_Wait.Close()
            Me.Close()

            Application.DoEvents()
            Me._frm_Wait.Dispose()
            Application.DoEvents()
        End If

    End Sub

    ''' <summary>
    ''' KeyPreview is on, so Escape closes the form whichever control has focus.
    ''' </summary>
    Private Sub frm_Minutes_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub


    Private Sub btn_editdoc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_editdoc.Click
        btn_RevisionInster_Click()
    End Sub
    ''' <summary>
    ''' Enter in the name box loads the list row selected by the search, ready for editing.
    ''' </summary>
    Private Sub txt_Name_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_Name.KeyDown
        If e.KeyCode = Keys.Enter Then
            _LoadEntryData()
        End If
    End Sub

    ''' <summary>
    ''' Runs the search against list column 1 after every key. Down moves focus to the list so a
    ''' match can be picked with the keyboard.
    ''' </summary>
    Private Sub txt_Name_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_Name.KeyUp
        Dim _searchListView As SearchListview = New SearchListview
        _searchListView.Search(Me.lvw_templist, Me.txt_Name.Text, 1)
        If e.KeyCode = Keys.Down Then
            Me.lvw_templist.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Reads the fields back from the sub-item positions set by Fill_Listview: 3 becomes the edit
    ''' id, 1 the description, 2 the date text and 5 the type. It then switches the form to Update
    ''' mode.
    ''' </summary>
    Private Sub _LoadEntryData()
        If Me.lvw_templist.SelectedItems.Count > 0 Then
            m_templateIndex = CInt(Val(Me.lvw_templist.SelectedItems(0).SubItems(3).Text))
            Me.txt_Name.Text = Me.lvw_templist.SelectedItems(0).SubItems(0).Text
            Me.txt_Description.Text = Me.lvw_templist.SelectedItems(0).SubItems(1).Text
            Me.dtp_minutedate.Text = Me.lvw_templist.SelectedItems(0).SubItems(2).Text
            Me.cmb_Temptype.Text = Me.lvw_templist.SelectedItems(0).SubItems(5).Text
            Me.btn_Save.Text = "Update"
            ' Locked because an update never re-copies template nodes, so changing the type would
            ' have no effect.
            Me.cmb_Temptype.Enabled = False
        End If
    End Sub

    Private Sub btn_editRecord_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_editRecord.Click
        _LoadEntryData()
    End Sub

    ''' <summary>
    ''' Returns the form to Add mode. Setting SelectedIndex to 0 expects at least one template in
    ''' the combo, and the date is ticked and set to today so the entry passes Isvalid.
    ''' </summary>
    Private Sub _ClearEntryData()
        m_templateIndex = 0
        Me.txt_Name.Text = ""
        Me.txt_Description.Text = ""
        Me.cmb_Temptype.SelectedIndex = 0
        Me.cmb_Temptype.Enabled = True
        Me.dtp_minutedate.Text = CStr(Date.Now.Date)
        Me.dtp_minutedate.Checked = True
        Me.btn_Save.Text = "Add"
    End Sub

    Private Sub btn_Clear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_clear.Click
        _ClearEntryData()
    End Sub


    Private Sub btn_Delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Delete.Click
        If Me.lvw_templist.SelectedItems.Count > 0 Then
            ' The second button (No) is the default, so pressing Enter by accident does not
            ' delete.
            If MessageBox.Show("Do you want to delete minutes?", TITLE_MESSAGE, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                Me._frm_Wait = New frm_wait
                Me._frm_Wait.Show()
                Application.DoEvents()

                _WordBll = New WordUtility_BLL

                ' Deletes by the id in sub-item 3. Val gives 0 when the text is not numeric.
                Dim m_return As Boolean = _WordBll.DeleteTemplate(CInt(Val(Me.lvw_templist.SelectedItems(0).SubItems(3).Text)))
                If m_return = True Then
                    ' Clears the fields before reloading the list, in case the deleted row was the
                    ' one loaded for editing.
                    _ClearEntryData()
                    Fill_Listview()
                    Me._frm_Wait.Close()
                    Application.DoEvents()
                    MessageBox.Show("Deleting minutes completed.", TITLE_MESSAGE, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    Me._frm_Wait.Close()
                    Application.DoEvents()
                    MessageBox.Show("Delete minutes was not success.", TITLE_MESSAGE, MessageBoxButtons.OK, MessageBoxIcon.Error)

                End If
                Me._frm_Wait.Dispose()
                Application.DoEvents()
            End If
        Else
            MessageBox.Show("Please select procedure from list.", TITLE_MESSAGE, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

#End Region

End Class
