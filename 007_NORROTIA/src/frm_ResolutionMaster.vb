''' <summary>
''' Docked form with two tabs, both backed by cached DataSets and three pop-up list views. The Input
''' tab files a new resolution, and the ResMaster tab reopens a saved one, edits it and saves it
''' again. Both tabs pass the document through an external Word editor (m_dtResolution.vso) and a
''' temporary file under the Template folder, because the business layer takes the document as a
''' byte array.
''' </summary>
Public Class frm_ResolutionMaster
    ''' <summary>
    ''' Business-layer object, created fresh for each operation and sometimes set to Nothing
    ''' afterwards, so no state is kept in it between calls.
    ''' </summary>
    Private WordBll As W23ACBLL.WordUtility_BLL
    ''' <summary>
    ''' Error holder passed to InsertResolutionMas; its DatabaseError text is shown when the insert
    ''' returns zero.
    ''' </summary>
    Private WebEx As BrasatiaException.BrasatiaException
#Region "INIT"
    Private dtsResolution As DataSet
    ''' <summary>
    ''' Id of the saved resolution picked on the ResMaster tab; set to 0 by
    ''' Clear_Controls_ResolutionMaster, and IsValidmodify treats 0 or less as not chosen.
    ''' </summary>
    Private intResMasterId As Integer
    ''' <summary>
    ''' Type number picked on the Input tab, parsed from the second column of lvw_restype; it goes
    ''' into TypeMasId on save.
    ''' </summary>
    Private intResMastertypeId As Integer
    ''' <summary>
    ''' Type number picked on the ResMaster tab; ReLoadResolution filters the saved list by it, and
    ''' it goes into TypeMasId on modify.
    ''' </summary>
    Private intResMastertypeIdm As Integer
    ''' <summary>
    ''' Each of these three flags is raised while code writes into a text box, so that box's
    ''' TextChanged handler does not pop its list open again: boolfrm guards txt_restype, boolfrmm
    ''' guards txt_Restypem, and boolfrmd guards txt_NameM.
    ''' </summary>
    Private boolfrm As Boolean
    Private boolfrmm As Boolean
    Private boolfrmd As Boolean
    Private dtsResolutionMaster As DataSet
    Private dtsResolutionType As DataSet
#End Region

    ''' <summary>
    ''' Entry point that prepares the form for use. The three pop-up lists are moved to the same
    ''' spot under the Name rows, so lvw_ResMaster leaves its designer position of 289. The order
    ''' matters because LoadResolution reads dtsResolutionMaster, which LoadResolutionMas must fill
    ''' first.
    ''' </summary>
    Public Sub SendOption()
        lvw_restype.Location = New System.Drawing.Point(3, 95)
        lvw_ResTypeM.Location = New System.Drawing.Point(3, 95)
        lvw_ResMaster.Location = New System.Drawing.Point(3, 95)
        Reload_Form(Me)
        boolfrm = False
        boolfrmm = False
        boolfrmd = False
        LoadResolutionMas()
        LoadRestypeMas()
        LoadResolution()
    End Sub

#Region "Restype Interface"
    ''' <summary>
    ''' Only caches the saved resolutions; LoadResolution or ReLoadResolution must run afterwards to
    ''' show them.
    ''' </summary>
    Private Sub LoadResolutionMas()
        WordBll = New W23ACBLL.WordUtility_BLL
        dtsResolutionMaster = WordBll.GetResolutionMas
        WordBll = Nothing
    End Sub

    ''' <summary>
    ''' Fills both type lists from one query, so the Input and ResMaster tabs always offer the same
    ''' types. Column 0 holds Name and column 1 holds ResoType, and the selection code later
    ''' converts column 1 to an integer with CInt.
    ''' </summary>
    Private Sub LoadRestypeMas()
        WordBll = New W23ACBLL.WordUtility_BLL
        dtsResolutionType = WordBll.GetResolutionTypeMas
        WordBll = Nothing
        ' If the query returns no DataSet or no ResolutionTypeMas table, the old items stay in the
        ' lists, because Clear runs only inside this check.
        If Not dtsResolutionType Is Nothing Then
            If Not dtsResolutionType.Tables("ResolutionTypeMas") Is Nothing Then
                lvw_restype.Items.Clear()
                lvw_ResTypeM.Items.Clear()
                Dim item1 As ListViewItem
                For Each dr As DataRow In dtsResolutionType.Tables("ResolutionTypeMas").Rows
                    item1 = lvw_restype.Items.Add(NullToString(dr("Name")))
                    item1.SubItems.Add(NullToString(dr("ResoType")))
                    item1 = lvw_ResTypeM.Items.Add(NullToString(dr("Name")))
                    item1.SubItems.Add(NullToString(dr("ResoType")))
                Next
            End If
        End If
        Reload_ListView_Form(lvw_restype)
        Reload_ListView_Form(lvw_ResTypeM)
    End Sub

    ''' <summary>
    ''' Shows every cached saved resolution, unfiltered, in columns Name, ResoType and the hidden
    ''' zero-width TypeMasId, with the record ID as a fourth sub-item.
    ''' </summary>
    Private Sub LoadResolution()
        If Not dtsResolutionMaster Is Nothing Then
            If Not dtsResolutionMaster.Tables("ResolveMas") Is Nothing Then
                lvw_ResMaster.Items.Clear()
                Dim item1 As ListViewItem
                For Each dr As DataRow In dtsResolutionMaster.Tables("ResolveMas").Rows
                    item1 = lvw_ResMaster.Items.Add(NullToString(dr("Name")))
                    item1.SubItems.Add(NullToString(dr("ResoType")))
                    item1.SubItems.Add(NullToString(dr("TypeMasId")))
                    item1.SubItems.Add(NullToString(dr("ID")))
                Next
            End If
        End If
        Reload_ListView_Form(lvw_ResMaster)
    End Sub

    ''' <summary>
    ''' Shows only the saved resolutions of one type, sorted by Name. For example, inttype 3 builds
    ''' the filter "TypeMasId=3", and the third column is filled with "3" for every row.
    ''' </summary>
    Private Sub ReLoadResolution(ByVal inttype As Integer)
        If Not dtsResolutionMaster Is Nothing Then
            If Not dtsResolutionMaster.Tables("ResolveMas") Is Nothing Then
                lvw_ResMaster.Items.Clear()
                Dim item1 As ListViewItem
                For Each dr As DataRow In dtsResolutionMaster.Tables("ResolveMas").Select("TypeMasId=" & inttype, "Name")
                    item1 = lvw_ResMaster.Items.Add(NullToString(dr("Name")))
                    item1.SubItems.Add(NullToString(dr("ResoType")))
                    item1.SubItems.Add(CStr(inttype))
                    item1.SubItems.Add(NullToString(dr("ID")))
                Next
            End If
        End If
        Reload_ListView_Form(lvw_ResMaster)
    End Sub
    ''' <summary>
    ''' A non-blank entry opens the pop-up list. Whitespace alone counts as empty and hides it.
    ''' </summary>
    Private Sub Txt_restype_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_restype.TextChanged
        If Not boolfrm Then
            If txt_restype.Text.Trim.Length > 0 Then
                lvw_restype.Visible = True
            Else
                lvw_restype.Visible = False
            End If
        End If
    End Sub
    ''' <summary>
    ''' Only if validation passes, the editor's current document is saved to Temp.dot and read back
    ''' as bytes into ResData. With no editor open, any Temp.dot left on disk is read instead. If no
    ''' such file exists, ResData is not set.
    ''' </summary>
    Private Sub btn_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Save.Click
        If Me.IsValid = True Then
            WebEx = BrasatiaException.BrasatiaException.getNewObject
            WordBll = New W23ACBLL.WordUtility_BLL()
            WordBll.Data_ResolutionMas.ResName = txt_Name.Text
            WordBll.Data_ResolutionMas.TypeMasId = intResMastertypeId
            If Not m_dtResolution.vso Is Nothing Then
                m_dtResolution.vso.SaveDocument(Application.StartupPath & "\Template\Temp.dot")
            End If
            If (IO.File.Exists(Application.StartupPath & "\Template\Temp.dot")) Then
                WordBll.Data_ResolutionMas.ResData = IO.File.ReadAllBytes(Application.StartupPath & "\Template\Temp.dot")
            End If
            WordBll.AddResolutionMas()
            ' A nonzero result counts as success. The Input fields and the editor are then reset,
            ' and the saved list is re-queried and redrawn, in that order, so the new record
            ' appears.
            Select Case WordBll.InsertResolutionMas(WebEx)
                Case Is <> 0
                    txt_restype.Text = ""
                    intResMastertypeId = 0
                    boolfrm = True
                    txt_Name.Text = ""
                    lvw_restype.Visible = False
                    boolfrm = False
                    If Not m_dtResolution.vso Is Nothing Then
                        m_dtResolution.vso.ClearWordDocument()
                    End If
                    LoadResolutionMas()
                    LoadResolution()
                    MessageBox.Show("Save Successful.", gc_strMessageboxCaption, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Case Else
                    MessageBox.Show(WebEx.DatabaseError, gc_strMessageboxCaption, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Select
        End If
    End Sub
    ''' <summary>
    ''' Checks run in order and stop at the first failure: a blank or whitespace-only name fails
    ''' first, and the type is checked only when a name is present. The failing field gets focus.
    ''' </summary>
    Public Function IsValid() As Boolean
        IsValid = True
        If txt_Name.Text.Trim.Length = 0 Then
            IsValid = False
            MessageBox.Show(gc_strMandatoryFieldMsg, gc_strMessageboxCaption, MessageBoxButtons.OK, MessageBoxIcon.Information)
            txt_Name.Focus()
        Else
            If intResMastertypeId <= 0 Then
                IsValid = False
                MessageBox.Show("Choose Restype to Continue.", gc_strMessageboxCaption, MessageBoxButtons.OK, MessageBoxIcon.Information)
                txt_restype.Focus()
            End If
        End If
    End Function
    Private Sub Txt_restype_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_restype.KeyDown
        ' The Down arrow in the text box takes whatever row is already highlighted in the pop-up;
        ' it does nothing when no row is selected.
        If e.KeyCode = Keys.Down Then
            SelectResTypeRes()
        End If
    End Sub

    Private Sub Lvw_restype_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lvw_restype.MouseDoubleClick
        SelectResTypeRes()
    End Sub

    ''' <summary>
    ''' boolfrm is raised around the text assignment so that the TextChanged handler does not reopen
    ''' the list just closed here. CInt throws if column 1 holds non-numeric text.
    ''' </summary>
    Private Sub SelectResTypeRes()
        If lvw_restype.SelectedItems.Count > 0 Then
            intResMastertypeId = CInt(NullToValue(lvw_restype.SelectedItems(0).SubItems(1).Text, ""))
            boolfrm = True
            txt_restype.Text = lvw_restype.SelectedItems(0).SubItems(0).Text
            lvw_restype.Visible = False
            boolfrm = False

        End If
    End Sub
#End Region

#Region "Resolution Master"
    ''' <summary>
    ''' Same selection as on the Input tab, and the saved-resolution list is also narrowed to the
    ''' chosen type through ReLoadResolution.
    ''' </summary>
    Private Sub SelectResType()
        If lvw_ResTypeM.SelectedItems.Count > 0 Then
            intResMastertypeIdm = CInt(NullToValue(lvw_ResTypeM.SelectedItems(0).SubItems(1).Text, ""))
            boolfrmm = True

            txt_Restypem.Text = lvw_ResTypeM.SelectedItems(0).SubItems(0).Text
            lvw_ResTypeM.Visible = False
            boolfrmm = False
            ReLoadResolution(intResMastertypeIdm)
        End If
    End Sub

    Private Sub Lvw_ResTypeM_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lvw_ResTypeM.KeyDown
        If e.KeyCode = Keys.Down Then
            SelectResType()
        End If
    End Sub

    Private Sub Lvw_ResTypeM_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lvw_ResTypeM.MouseDoubleClick
        SelectResType()
    End Sub
    Private Sub Txt_Restypem_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_Restypem.KeyDown
        If e.KeyCode = Keys.Down Then
            SelectResType()
        End If
    End Sub

    Private Sub Txt_RestypeClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_Restypem.Leave
    End Sub
    ''' <summary>
    ''' Emptying the type box hides the list and restores the full, unfiltered saved list from the
    ''' cache without querying again.
    ''' </summary>
    Private Sub Txt_Restypem_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_Restypem.TextChanged
        If Not boolfrmm Then
            If txt_Restypem.Text.Trim.Length > 0 Then
                lvw_ResTypeM.Visible = True
            Else
                lvw_ResTypeM.Visible = False
                LoadResolution()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Does nothing without an open editor. The record is fetched by id and filtered again with
    ''' "ID=" plus the id. Its Data bytes replace Temp.dot, which the editor then opens. If the load
    ''' fails, a message is shown and the ResMaster tab and the editor are cleared.
    ''' </summary>
    Private Sub LoadResolutionFile(ByVal intid As Integer)
        If Not m_dtResolution.vso Is Nothing Then
            WordBll = New W23ACBLL.WordUtility_BLL()
            Dim dtsResol As DataSet = WordBll.GetResolutionMasById(intid)
            WordBll = Nothing
            If Not dtsResol Is Nothing Then
                If Not dtsResol.Tables("ResolveMas") Is Nothing Then
                    Dim drdResol() As DataRow = dtsResol.Tables("ResolveMas").Select("ID=" & intid)
                    If drdResol.Length > 0 Then
                        Try
                            If (IO.File.Exists(Application.StartupPath & "\Template\Temp.dot")) Then
                                IO.File.Delete(Application.StartupPath & "\Template\Temp.dot")
                            End If
                            IO.File.WriteAllBytes(Application.StartupPath & "\Template\Temp.dot", CType(drdResol(0)("Data"), Byte()))
                            m_dtResolution.vso.OpenDocument(Application.StartupPath & "\Template\Temp.dot")
                        Catch ex As Exception
                            Clear_Controls_ResolutionMaster()
                            LoadResolution()
                            MessageBox.Show(ex.Message, gc_strMessageboxCaption, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End Try
                    End If
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Follows the same save path as btn_Save_Click, but also sends the record ID and takes the
    ''' name and type from the ResMaster tab. On success, the tab is cleared before the list is
    ''' re-queried.
    ''' </summary>
    Private Sub Btn_Modify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Modify.Click
        If Me.IsValidmodify = True Then
            WebEx = BrasatiaException.BrasatiaException.getNewObject
            WordBll = New W23ACBLL.WordUtility_BLL()
            WordBll.Data_ResolutionMas.ID = intResMasterId
            WordBll.Data_ResolutionMas.ResName = txt_NameM.Text
            WordBll.Data_ResolutionMas.TypeMasId = intResMastertypeIdm
            If Not m_dtResolution.vso Is Nothing Then
                m_dtResolution.vso.SaveDocument(Application.StartupPath & "\Template\Temp.dot")
            End If
            If (IO.File.Exists(Application.StartupPath & "\Template\Temp.dot")) Then
                WordBll.Data_ResolutionMas.ResData = IO.File.ReadAllBytes(Application.StartupPath & "\Template\Temp.dot")
            End If
            WordBll.AddResolutionMas()
            Select Case WordBll.InsertResolutionMas(WebEx)
                Case Is <> 0
                    Clear_Controls_ResolutionMaster()
                    LoadResolutionMas()
                    LoadResolution()
                    MessageBox.Show("Save Successful.", gc_strMessageboxCaption, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Case Else
                    MessageBox.Show(WebEx.DatabaseError, gc_strMessageboxCaption, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Select
        End If
    End Sub
    ''' <summary>
    ''' With Or, both conditions are always evaluated. A blank name or an unset record id both give
    ''' the mandatory-field message, and the type is checked only after both pass.
    ''' </summary>
    Public Function IsValidmodify() As Boolean
        IsValidmodify = True
        If txt_NameM.Text.Trim.Length = 0 Or intResMasterId <= 0 Then
            IsValidmodify = False
            MessageBox.Show(gc_strMandatoryFieldMsg, gc_strMessageboxCaption, MessageBoxButtons.OK, MessageBoxIcon.Information)
            txt_NameM.Focus()
        Else
            If intResMastertypeIdm = -1 Then
                IsValidmodify = False
                MessageBox.Show("Choose Restype to Continue.", gc_strMessageboxCaption, MessageBoxButtons.OK, MessageBoxIcon.Information)
                txt_Restypem.Focus()
            End If
        End If
    End Function
    ''' <summary>
    ''' Because boolfrmm is raised while txt_Restypem is cleared, Txt_Restypem_TextChanged does not
    ''' call LoadResolution here; callers that need the list redrawn must reload it themselves.
    ''' </summary>
    Private Sub Clear_Controls_ResolutionMaster()
        boolfrmm = True
        txt_Restypem.Text = ""
        intResMastertypeIdm = 0
        lvw_ResTypeM.Visible = False
        boolfrmm = False

        boolfrmd = True
        intResMasterId = 0
        txt_NameM.Text = ""
        lvw_ResMaster.Visible = False
        boolfrmd = False
        If Not m_dtResolution.vso Is Nothing Then
            m_dtResolution.vso.ClearWordDocument()
        End If
    End Sub

    ''' <summary>
    ''' Both editor objects are closed before the form, whichever of them exists.
    ''' </summary>
    Private Sub btn_CloseM_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_CloseM.Click
        If Not m_dtResolution.vso Is Nothing Then
            m_dtResolution.vso.Close()
        End If
        If Not m_dtResolution.vsu Is Nothing Then
            m_dtResolution.vsu.Close()
        End If
        Me.Close()
    End Sub
#End Region

#Region "Form Interface"
    ''' <summary>
    ''' Closes the form the same way as btn_CloseM_Click.
    ''' </summary>
    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If Not m_dtResolution.vso Is Nothing Then
            m_dtResolution.vso.Close()
        End If
        If Not m_dtResolution.vsu Is Nothing Then
            m_dtResolution.vsu.Close()
        End If
        Me.Close()
    End Sub

    Private Sub Txt_TypeKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lvw_restype.KeyDown
        If e.KeyCode = Keys.Down Then
            SelectResTypeRes()
        End If
    End Sub

    Private Sub Txt_File_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_NameM.KeyDown
        If e.KeyCode = Keys.Down Then
            SelectResMaster()
        End If
    End Sub


    Private Sub Lvw_FileMouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lvw_ResMaster.MouseDoubleClick
        SelectResMaster()
    End Sub

    ''' <summary>
    ''' Same show-or-hide rule as the type boxes, guarded by boolfrmd.
    ''' </summary>
    Private Sub Txt_File_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_NameM.TextChanged
        If Not boolfrmd Then
            If txt_NameM.Text.Trim.Length > 0 Then
                lvw_ResMaster.Visible = True
            Else
                lvw_ResMaster.Visible = False
            End If
        End If
    End Sub
    Private Sub Lvw_FileKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lvw_ResMaster.KeyDown
        If e.KeyCode = Keys.Down Then
            SelectResMaster()
        End If
    End Sub
    ''' <summary>
    ''' Both boolfrmd and boolfrmm are raised while the name and type boxes are filled, so neither
    ''' list reopens and the saved list is not reset to show every type. The type name comes from
    ''' the cached type table, and only after that is the stored document loaded into the editor.
    ''' </summary>
    Private Sub SelectResMaster()
        If lvw_ResMaster.SelectedItems.Count > 0 Then
            intResMasterId = CInt(NullToValue(lvw_ResMaster.SelectedItems(0).SubItems(3).Text, ""))
            boolfrmd = True
            txt_NameM.Text = lvw_ResMaster.SelectedItems(0).SubItems(0).Text
            lvw_ResMaster.Visible = False
            boolfrmm = True
            intResMastertypeIdm = CInt(NullToValue(lvw_ResMaster.SelectedItems(0).SubItems(2).Text, ""))
            txt_Restypem.Text = GetResTypeById(intResMastertypeIdm)
            lvw_ResTypeM.Visible = False
            boolfrmm = False
            boolfrmd = False
            LoadResolutionFile(intResMasterId)
        End If
    End Sub
    ''' <summary>
    ''' Returns an empty string when the DataSet, the table or a matching row is missing. For
    ''' example, inttype 7 builds the filter "ID=7", and an empty result gives "".
    ''' </summary>
    Private Function GetResTypeById(ByVal inttype As Integer) As String
        Dim strName As String = ""
        If Not dtsResolutionType Is Nothing Then
            If Not dtsResolutionType.Tables("ResolutionTypeMas") Is Nothing Then
                Dim drdType() As DataRow = dtsResolutionType.Tables("ResolutionTypeMas").Select("ID=" & inttype)
                If drdType.Length > 0 Then
                    strName = NullToString(drdType(0)("Name"))
                End If
            End If
        End If
        Return strName
    End Function
    ''' <summary>
    ''' Resets only the ResMaster tab and the editor; the Input tab fields are left as they are.
    ''' </summary>
    Private Sub Btn_Clear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Clear_Controls_ResolutionMaster()
    End Sub


#End Region
End Class
