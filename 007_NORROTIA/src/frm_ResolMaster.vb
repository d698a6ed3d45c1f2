Option Explicit On
Imports W23ACBLL.WordUtility_BLL
Imports System.Windows.Forms.ListBox
Imports WebControl.CBalloonToolTip
''' <summary>
''' Maintains the resolution master list: it caches resolutions and resolution types in two
''' DataSets, lists them, and edits the name, type and heading of one entry. SendOption must run
''' first, because every list, lookup and duplicate check reads the cached sets instead of querying
''' again. Choosing a type filters the resolution list. Selecting a row loads it into the text
''' boxes, and saving writes the record back through WordUtility_BLL. After a save or an edit
''' request the form hides, opens a bookmark panel and a document panel in Form800's dock panel, and
''' then closes itself. _Editmode is raised around code-driven text changes so the type list does
''' not pop up.
''' </summary>
Public Class frm_ResolMaster
    Private __resno_BLL As W23ACBLL.WordUtility_BLL

    Private __resno_Exception As BrasatiaException.BrasatiaException

    ''' <summary>
    ''' _resolMasterID is 0 for a new entry. While it is 0, the name is mirrored into the heading,
    ''' and NameExist compares against every cached row.
    ''' </summary>
    Private _PointsetDS As DataSet

    Private _resolMasterID As Integer

    ''' <summary>
    ''' _resol_typeId is the type chosen from lvw_restype or read from the selected row. NewReso
    ''' resets it to 0.
    ''' </summary>
    Private _resol_typeId As Integer

    ''' <summary>
    ''' _Editmode is set True only while this form writes to text boxes itself.
    ''' txt_restype_TextChanged ignores changes made in that window.
    ''' </summary>
    Private _Editmode As Boolean

    Private _Editresolution As Boolean

    Private _editdoc As Boolean

    Private _ResMasterSet As DataSet

    Private _RestypeSet As DataSet

    Private _wait As frm_wait

    ''' <summary>
    ''' _docid is reset to 0 in SendOption and saved as Flag_N1.
    ''' </summary>
    Private _docid As Integer

    ''' <summary>
    ''' Resets the edit state and loads both caches behind a wait form. The DoEvents calls let the
    ''' wait form paint before the blocking queries. FillResolutionData must come before
    ''' FillResolution_Mas, because the list is built from _ResMasterSet.
    ''' </summary>
    Sub SendOption()
        _docid = 0
        lvw_restype.Location = New Point(13, 247)
        Call setFormSizeAndLocation(Me)

        _Editmode = False

        _Editresolution = False

        _editdoc = False

        _wait = New frm_wait()
        _wait.Show()
        System.Windows.Forms.Application.DoEvents()
        FillResolutionData()
        FillResType()
        FillResolution_Mas()
        _wait.Close()
        System.Windows.Forms.Application.DoEvents()
        _wait.Dispose()
        System.Windows.Forms.Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Refreshes only the resolution cache; the list view is left untouched. Callers must run
    ''' FillResolution_Mas or FillResolutionMaster afterwards to show the new data.
    ''' </summary>
    Private Sub FillResolutionData()
        __resno_BLL = New W23ACBLL.WordUtility_BLL()
        _ResMasterSet = __resno_BLL.GetResolutionMas()
        __resno_BLL = Nothing
    End Sub

    ''' <summary>
    ''' Rebuilds the type pick list from the database. Each row puts ResName in the item text and
    ''' ID in sub-item 1, which SearchListCondition reads back. If the set or table
    ''' is missing, the old items stay.
    ''' </summary>
    Private Sub FillResType()
        __resno_BLL = New W23ACBLL.WordUtility_BLL()
        _RestypeSet = __resno_BLL.GetResolutionTypeMas()
        __resno_BLL = Nothing
        If _RestypeSet IsNot Nothing Then
            If _RestypeSet.Tables("ResolutionTypeMas") IsNot Nothing Then
                lvw_restype.Items.Clear()
                Dim _Itm As ListViewItem
                Dim _Col As DataRow
                For Each _Col In _RestypeSet.Tables("ResolutionTypeMas").Rows
                    _Itm = lvw_restype.Items.Add(NullToString(_Col("ResName")))
                    _Itm.SubItems.Add(NullToString(_Col("ID")))
                Next

            End If
        End If
        SetListViewStyle(lvw_restype)
    End Sub

    ''' <summary>
    ''' Looks up a type name in the cached types. For ptrID 5 the filter is "ID=5",
    ''' and the first match's ResName is returned. An unknown ID gives "".
    ''' </summary>
    Private Function GetResolutionTypeNameById(ByVal ptrID As Integer) As String
        Dim pResolutionTypeName As String = ""
        If _RestypeSet IsNot Nothing Then
            If _RestypeSet.Tables("ResolutionTypeMas") IsNot Nothing Then
                Dim _resSet() As DataRow = _RestypeSet.Tables("ResolutionTypeMas").Select("ID=" & ptrID)
                If _resSet.Length > 0 Then
                    pResolutionTypeName = NullToString(_resSet(0)("ResName"))
                End If
            End If
        End If
        Return pResolutionTypeName
    End Function

    ''' <summary>
    ''' Lists every cached resolution. Each row gets four cells: sub-item 0 ResName, 1
    ''' ID, 2 heading (Flag_C1), 3 type (TypeMasId). Retitle, EditResolution and btn_Delete_Click read
    ''' cells by these positions.
    ''' </summary>
    Private Sub FillResolution_Mas()
        If _ResMasterSet IsNot Nothing Then
            Dim _Itm As ListViewItem
            Dim _Col As DataRow
            If _ResMasterSet.Tables("ResolutionMas") IsNot Nothing Then
                lvw_ResMaster.Items.Clear()
                For Each _Col In _ResMasterSet.Tables("ResolutionMas").Rows
                    _Itm = lvw_ResMaster.Items.Add(NullToString(_Col("ResName")))
                    _Itm.SubItems.Add(NullToString(_Col("ID")))
                    _Itm.SubItems.Add(NullToString(_Col("Flag_C1")))
                    ' A blank type still adds an empty cell, so sub-item 3 exists on every row.
                    If NullToString(_Col("TypeMasId")).Trim.Length > 0 Then
                        _Itm.SubItems.Add(NullToString(_Col("TypeMasId")))
                    Else
                        _Itm.SubItems.Add("")
                    End If
                Next

            End If
        End If
        SetListViewStyle(lvw_ResMaster)
    End Sub

    ''' <summary>
    ''' Same layout as FillResolution_Mas, but it keeps only one type's rows. For Typ 4 the filter
    ''' is "TypeMasId=4"; a type with no rows leaves the list empty.
    ''' </summary>
    Private Sub FillResolutionMaster(ByVal Typ As Integer)
        If _ResMasterSet IsNot Nothing Then
            If _ResMasterSet.Tables("ResolutionMas") IsNot Nothing Then
                lvw_ResMaster.Items.Clear()
                Dim _Itm As ListViewItem
                Dim _Col As DataRow
                Dim _resSet() As DataRow = _ResMasterSet.Tables("ResolutionMas").Select("TypeMasId=" & Typ)
                Dim n As Integer
                For n = 0 To _resSet.Length - 1
                    _Col = _resSet(n)
                    _Itm = lvw_ResMaster.Items.Add(NullToString(_Col("ResName")))
                    _Itm.SubItems.Add(NullToString(_Col("ID")))
                    _Itm.SubItems.Add(NullToString(_Col("Flag_C1")))
                    If NullToString(_Col("TypeMasId")).Trim.Length > 0 Then
                        _Itm.SubItems.Add(NullToString(_Col("TypeMasId")))
                    Else
                        _Itm.SubItems.Add("")
                    End If
                Next

            End If
        End If
        SetListViewStyle(lvw_ResMaster)
    End Sub

    ''' <summary>
    ''' Filters by type and sorts by ResName. Each row has three cells, and the third holds Typ rather
    ''' than the heading.
    ''' </summary>
    Private Sub FillResolMaster800(ByVal Typ As Integer)
        If _ResMasterSet IsNot Nothing Then
            If _ResMasterSet.Tables("ResolutionMas") IsNot Nothing Then
                lvw_ResMaster.Items.Clear()
                Dim _Itm As ListViewItem
                Dim _Drow As DataRow
                Dim _resSet() As DataRow = _ResMasterSet.Tables("ResolutionMas").Select("TypeMasId=" & Typ, "ResName")
                Dim n As Integer
                For n = 0 To _resSet.Length - 1
                    _Drow = _resSet(n)
                    _Itm = lvw_ResMaster.Items.Add(NullToString(_Drow("ResName")))
                    _Itm.SubItems.Add(NullToString(_Drow("ID")))
                    _Itm.SubItems.Add(Typ)
                Next

            End If
        End If
        SetListViewStyle(lvw_ResMaster)
    End Sub

    ''' <summary>
    ''' Takes the chosen type's ID from sub-item 1, falling back to 0. The name is written under
    ''' _Editmode so the TextChanged handler does not reopen the list. The resolution list is then
    ''' narrowed to that type.
    ''' </summary>
    Private Sub SearchListCondition()
        If lvw_restype.SelectedItems.Count > 0 Then
            _resol_typeId = CInt(NullToValue(lvw_restype.SelectedItems(0).SubItems(1).Text, "0"))
            _Editmode = True
            txt_restype.Text = lvw_restype.SelectedItems(0).SubItems(0).Text
            FillResolutionMaster(_resol_typeId)
            lvw_restype.Visible = False
            _Editmode = False
        End If
    End Sub

    ''' <summary>
    ''' Typing a type name shows the pick list under the box. Clearing the box shows all resolutions
    ''' again and hides the list.
    ''' </summary>
    Private Sub txt_restype_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_restype.TextChanged
        If Not _Editmode Then
            If txt_restype.Text.Trim.Length > 0 Then
                lvw_restype.Visible = True
            Else
                FillResolution_Mas()
                lvw_restype.Visible = False
            End If
        End If
    End Sub

    Private Sub txt_restype_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_restype.KeyDown
        If e.KeyCode = Keys.Enter Then
            SearchListCondition()
        End If
    End Sub

    Private Sub lvw_restype_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lvw_restype.MouseDoubleClick
        SearchListCondition()
    End Sub

    ''' <summary>
    ''' Copies the selected row into the edit boxes and relabels Save. _resolMasterID is set before
    ''' txt_Name changes, so txt_Name_TextChanged skips its mirroring when the ID is non-zero. The
    ''' heading is then set explicitly, so the stored heading wins either way. The ID comes from
    ''' sub-item 1, the type from sub-item 3.
    ''' </summary>
    Private Sub Retitle()
        If lvw_ResMaster.SelectedItems.Count > 0 Then
            _Editmode = True
            _resolMasterID = CInt(NullToValue(lvw_ResMaster.SelectedItems(0).SubItems(1).Text, "0"))
            txt_Name.Text = lvw_ResMaster.SelectedItems(0).SubItems(0).Text
            txt_heading.Text = lvw_ResMaster.SelectedItems(0).SubItems(2).Text
            _resol_typeId = CInt(NullToValue(lvw_ResMaster.SelectedItems(0).SubItems(3).Text, "0"))
            txt_restype.Text = Me.GetResolutionTypeNameById(CInt(NullToValue(lvw_ResMaster.SelectedItems(0).SubItems(3).Text, "0")))
            btn_Save.Text = "Edit Resolution"
            _Editmode = False
        Else
            MessageBox.Show("No Item Selected", BrasatiaMessageTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub

    ''' <summary>
    ''' Same cached lookup as GetResolutionTypeNameById: the Name of the first matching type, or "".
    ''' </summary>
    Private Function GetResolutionTypeName(ByVal ptrID As Integer) As String
        Dim pResolutionTypeName As String = ""
        If _RestypeSet IsNot Nothing Then
            If _RestypeSet.Tables("ResolutionTypeMas") IsNot Nothing Then
                Dim _resSet() As DataRow = _RestypeSet.Tables("ResolutionTypeMas").Select("ID=" & ptrID)
                If _resSet.Length > 0 Then
                    pResolutionTypeName = NullToString(_resSet(0)("ResName"))
                End If
            End If
        End If
        Return pResolutionTypeName
    End Function

    Private Sub lvw_ResMaster_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lvw_ResMaster.MouseDoubleClick
        EditResolution()
    End Sub

    Private Sub lvw_ResMaster_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lvw_ResMaster.KeyDown
        If e.KeyCode = Keys.Enter Then
            EditResolution()
        End If
    End Sub

    ''' <summary>
    ''' Clears the editor for a new entry and lists all resolutions. The heading is cleared
    ''' explicitly because txt_Name changes before _resolMasterID is reset. Once the ID is 0, later
    ''' typing in the name fills the heading.
    ''' </summary>
    Private Sub NewReso()
        _Editmode = True
        txt_Name.Text = ""
        txt_heading.Text = ""
        _resolMasterID = 0

        _resol_typeId = 0

        txt_restype.Text = ""
        btn_Save.Text = "Save"
        FillResolution_Mas()
        _Editmode = False
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        NewReso()
    End Sub

    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    ''' <summary>
    ''' If Form800's resolution form is open, it reloads its data before this form closes, so it
    ''' sees the changes.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If Form800._frmResol IsNot Nothing Then
            Form800._frmResol.LoadResloutioData()
            Form800._frmResol.FillResolutionData1()
        End If

        Me.Close()
    End Sub

    ''' <summary>
    ''' Enter (13) has two paths. In normal mode it loads the selected row. In advanced mode with
    ''' non-blank text it runs the substring search; blank text does nothing.
    ''' </summary>
    Private Sub txt_Name_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_Name.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Not chk_advancesearch.Checked Then
                Retitle()
            ElseIf txt_Name.Text.Trim.Length > 0 Then
                SearchAdvanced()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Finds a case-insensitive substring in the names of the rows currently in lvw_ResMaster, so a
    ''' type filter still applies. For example, "loan" matches "Term Loan Agreement". Clones are
    ''' added because a ListViewItem can belong to only one list.
    ''' </summary>
    Private Sub SearchAdvanced()
        lvw_advcheck.Items.Clear()
        Dim LVI As ListViewItem
        For Each LVI In lvw_ResMaster.Items
            If LVI.SubItems.Item(0).Text.Trim.ToLower.Contains(txt_Name.Text.Trim.ToLower) Then
                lvw_advcheck.Items.Add(LVI.Clone())
            End If
        Next
        lvw_advcheck.Show()
    End Sub

    ''' <summary>
    ''' Saves only after validation passes. The record carries _resolMasterID and the current
    ''' content bytes from getresdata. A positive return from InsertResolutionMas is used as the
    ''' record ID to open in the editor; 0 or less shows the stored database error. The wait form is
    ''' closed on both paths before any message or navigation.
    ''' </summary>
    Private Sub btn_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Save.Click
        If Formvalidation() Then
            _wait = New frm_wait()
            _wait.Show()
            System.Windows.Forms.Application.DoEvents()
            __resno_Exception = BrasatiaException.BrasatiaException.getNewObject()
            __resno_BLL = New W23ACBLL.WordUtility_BLL()
            __resno_BLL.Data_ResolutionMas.ID = _resolMasterID
            __resno_BLL.Data_ResolutionMas.ResName = txt_Name.Text.Trim
            __resno_BLL.Data_ResolutionMas.TypeMasId = _resol_typeId
            __resno_BLL.Data_ResolutionMas.Flag_N1 = _docid
            __resno_BLL.Data_ResolutionMas.Flag_C1 = txt_heading.Text
            __resno_BLL.Data_ResolutionMas.ResData = getresdata()
            __resno_BLL.AddResolutionMas()
            Dim i As Integer = __resno_BLL.InsertResolutionMas(__resno_Exception)
            If i > 0 Then
                _wait.Close()
                System.Windows.Forms.Application.DoEvents()
                EditResolution(i)
            Else
                _wait.Close()
                System.Windows.Forms.Application.DoEvents()
                System.Windows.Forms.MessageBox.Show(__resno_Exception.DatabaseError, BrasatiaMessageTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
            _wait.Dispose()
            System.Windows.Forms.Application.DoEvents()
        End If
    End Sub

    ''' <summary>
    ''' Returns False on the first failed check, a blank name or a duplicate name, and puts focus
    ''' back in the name box.
    ''' </summary>
    Private Function Formvalidation() As Boolean
        Dim Ka As Boolean = True
        If txt_Name.Text.Trim.Length = 0 Then
            Ka = False
            MessageBox.Show("Please Enter the ""Resolution Name"" ", BrasatiaMessageTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            txt_Name.Focus()
        ElseIf NameExist() Then
            MessageBox.Show("Resolution Already Exist", BrasatiaMessageTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            txt_Name.Focus()
            Ka = False
        End If
        Return Ka
    End Function

    ''' <summary>
    ''' Checks the cached set, not the database. Single quotes are doubled so the filter stays
    ''' valid: O'Brien becomes ResName='O''Brien'. "ID&lt;&gt;" leaves out the record being edited, and
    ''' a new entry uses ID&lt;&gt;0.
    ''' </summary>
    Private Function NameExist() As Boolean
        Dim gom As Boolean = False
        If _ResMasterSet IsNot Nothing Then
            If _ResMasterSet.Tables("ResolutionMas") IsNot Nothing Then
                Dim n() As DataRow = _ResMasterSet.Tables("ResolutionMas").Select("ResName='" & txt_Name.Text.Trim.Replace("'", "''") & "' and ID<>" & _resolMasterID)
                If n.Length > 0 Then
                    gom = True
                End If
            End If
        End If
        Return gom
    End Function

    ''' <summary>
    ''' A new entry, with ID 0, gets a zero-length array. An existing one re-reads its
    ''' ResolutionData so saving keeps its content. Because __bl is declared as Object, the call is
    ''' resolved at run time.
    ''' </summary>
    Private Function getresdata() As Byte()
        Dim c(-1) As Byte
        If _resolMasterID > 0 Then
            Dim __bl As Object = New W23ACBLL.WordUtility_BLL
            Dim ds As DataSet = __bl.GetResolutionMasById(_resolMasterID)
            __bl = Nothing
            If ds IsNot Nothing Then
                If ds.Tables("ResolutionMas") IsNot Nothing Then
                    Dim n() As DataRow = ds.Tables("ResolutionMas").Select("ID=" & _resolMasterID)
                    If n.Length > 0 Then
                        c = DirectCast(n(0)("ResData"), Byte())
                    End If
                End If
            End If
            ds = Nothing
        End If
        Return c
    End Function

    ''' <summary>
    ''' Searches the list on column 0 after each key in normal mode. Down arrow (40) moves focus
    ''' into the list so the user can pick a row.
    ''' </summary>
    Private Sub txt_Name_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_Name.KeyUp
        If Not chk_advancesearch.Checked Then
            Dim search As New SearchListview
            search.Search(lvw_ResMaster, txt_Name.Text, 0)
            If e.KeyCode = Keys.Down Then
                lvw_ResMaster.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' KeyPreview is on, so Escape (27) closes the form from any control.
    ''' </summary>
    Private Sub frm_ResolMaster_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub btn_editDoc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_editDoc.Click
        EditResolution()
    End Sub

    ''' <summary>
    ''' Needs a selected row, whose sub-item 1 value is passed to the bookmark form. The dock panel
    ''' is switched to DockingWindow style and its layout suspended while both panels are created
    ''' and shown. This form is hidden first and closed last.
    ''' </summary>
    Private Sub EditResolution()
        If lvw_ResMaster.SelectedItems.Count > 0 Then
            _wait = New frm_wait()
            _wait.Show()
            System.Windows.Forms.Application.DoEvents()
            If Form800._frmDock.pnl_Dock.DocumentStyle <> WeifenLuo.WinFormsUI.DocumentStyles.DockingWindow Then
                Form800._frmDock.pnl_Dock.DocumentStyle = WeifenLuo.WinFormsUI.DocumentStyles.DockingWindow
            End If
            Form800._frmDock.pnl_Dock.SuspendLayout()
            Me.Hide()
            Form800._frmTemp = New frm_TempBookmark()
            Form800._frmmaster = New frm_Panelmain()
            Form800._frmmaster.AddNewDocument()
            Form800._frmmaster.SendOption(3, 38)
            Form800._frmTemp.Show(Form800._frmDock.pnl_Dock)
            Form800._frmmaster.Show(Form800._frmDock.pnl_Dock)
            Form800._frmTemp.SendOption(11, CInt(NullToValue(lvw_ResMaster.SelectedItems(0).SubItems(1).Text, "0")))
            Form800._frmDock.pnl_Dock.ResumeLayout(True, True)
            Me.Close()
            _wait.Close()
            System.Windows.Forms.Application.DoEvents()
            _wait.Dispose()
            System.Windows.Forms.Application.DoEvents()
        Else
            lvw_ResMaster.Focus()
            MessageBox.Show("No Item Selected", BrasatiaMessageTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub

    ''' <summary>
    ''' Same sequence as the parameterless EditResolution, but with an ID from a successful insert
    ''' instead of the list selection.
    ''' </summary>
    Private Sub EditResolution(ByVal id As Integer)
        _wait = New frm_wait()
        _wait.Show()
        System.Windows.Forms.Application.DoEvents()
        If Form800._frmDock.pnl_Dock.DocumentStyle <> WeifenLuo.WinFormsUI.DocumentStyles.DockingWindow Then
            Form800._frmDock.pnl_Dock.DocumentStyle = WeifenLuo.WinFormsUI.DocumentStyles.DockingWindow
        End If
        Form800._frmDock.pnl_Dock.SuspendLayout()
        Me.Hide()
        Form800._frmTemp = New frm_TempBookmark()
        Form800._frmmaster = New frm_Panelmain()
        Form800._frmmaster.AddNewDocument()
        Form800._frmmaster.SendOption(3, 38)
        Form800._frmTemp.Show(Form800._frmDock.pnl_Dock)
        Form800._frmmaster.Show(Form800._frmDock.pnl_Dock)
        Form800._frmTemp.SendOption(11, id)
        Form800._frmDock.pnl_Dock.ResumeLayout(True, True)
        Me.Close()
        _wait.Close()
        System.Windows.Forms.Application.DoEvents()
        _wait.Dispose()
        System.Windows.Forms.Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Loads the selected row into the edit boxes through Retitle.
    ''' </summary>
    Private Sub btn_Update_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Update.Click
        Retitle()
    End Sub

    ''' <summary>
    ''' Opens the type dialog modally, then rebuilds the type list so new types can be picked.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim __Frm As New frm_Resolutiontype
        __Frm.SendOption()
        __Frm.ShowDialog()
        FillResType()
    End Sub

    ''' <summary>
    ''' Deletes by the selected row's sub-item 1 value after a Yes answer. On success, NewReso
    ''' clears the editor. The cache is then fetched again and the list rebuilt, because NewReso had
    ''' listed the old cache.
    ''' </summary>
    Private Sub btn_Delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Delete.Click
        If lvw_ResMaster.SelectedItems.Count > 0 Then
            If MessageBox.Show("Are you sure to delete selected items?", BrasatiaMessageTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                __resno_Exception = BrasatiaException.BrasatiaException.getNewObject()
                __resno_BLL = New W23ACBLL.WordUtility_BLL()
                If __resno_BLL.DeleteResolutionMas(CInt(NullToValue(lvw_ResMaster.SelectedItems(0).SubItems(1).Text, "0")), __resno_Exception) Then
                    NewReso()
                    FillResolutionData()
                    FillResolution_Mas()
                    MessageBox.Show("Deleted Successfully", BrasatiaMessageTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    MessageBox.Show(__resno_Exception.DatabaseError, BrasatiaMessageTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End If
            End If
        Else
            MessageBox.Show("No Item selected", BrasatiaMessageTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub

    ''' <summary>
    ''' Only unchecking acts: it hides and empties the results and clears the name box. Checking
    ''' waits for Enter in txt_Name.
    ''' </summary>
    Private Sub chk_advancesearch_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_advancesearch.CheckedChanged
        If Not chk_advancesearch.Checked Then
            lvw_advcheck.Visible = False
            lvw_advcheck.Items.Clear()
            txt_Name.Text = ""

        End If
    End Sub

    Private Sub lvw_advcheck_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lvw_advcheck.KeyDown
        If e.KeyCode = Keys.Enter Then
            SearchAdvancedlist()
        End If
    End Sub

    ''' <summary>
    ''' Reads the selected match before unchecking the box, because unchecking clears lvw_advcheck
    ''' and txt_Name. It then selects the same name in the main list.
    ''' </summary>
    Private Sub SearchAdvancedlist()
        If lvw_advcheck.SelectedItems.Count > 0 Then
            Dim str As New SearchListview
            str.Search(lvw_ResMaster, lvw_advcheck.SelectedItems(0).SubItems(0).Text, 0)
            lvw_ResMaster.Focus()
            chk_advancesearch.Checked = False
        End If
    End Sub

    Private Sub lvw_advcheck_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lvw_advcheck.MouseDoubleClick
        SearchAdvancedlist()
    End Sub

    ''' <summary>
    ''' Keeps the heading equal to the name only while the entry is new.
    ''' </summary>
    Private Sub txt_Name_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_Name.TextChanged
        If _resolMasterID = 0 Then
            txt_heading.Text = txt_Name.Text
        End If
    End Sub
End Class
