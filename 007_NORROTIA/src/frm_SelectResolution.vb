Imports WebControl
''' <summary>
''' Shows a pop-up that loads resolutions and resolution types through WordUtility_BLL, then lets
''' the user type to reveal hidden list views and pick a row with Enter or a double-click.
''' SendOption must be called first: it resets the state flags, caches both datasets and fills the
''' lists. Picking a type reloads the resolution list with only that type's rows, and clearing the
''' type box restores the full list. Picking a resolution sets pm_Change, pm_RP_ID and pm_RP_Name
''' and closes the form, so the caller reads those fields once it closes.
''' </summary>
Public Class frm_SelectResolution

    Dim _Bll As W23ACBLL.WordUtility_BLL
    Dim oWeb_ExceptionMgt As BrasatiaException.BrasatiaException
    Dim _ds As DataSet
    Dim _pr_resolution_id As Integer
    Dim _po_option_id As Integer
    Dim _po_option_id_RP As Integer
    Dim _LoadCodeLine As Boolean
    Dim _LoadCodeName As Boolean
    Dim _FROM_OPT_CLICK As Boolean
    ''' <summary>
    ''' Cached by Load_Name_ComboBox and reused by every type filter, so changing the type runs no
    ''' new query.
    ''' </summary>
    Dim dsResolution As DataSet
    Dim dsRestypeM As DataSet
    ''' <summary>
    ''' Set True only by Check_Account when a row is picked, and reset by SendOption; callers should
    ''' check it before trusting pm_RP_ID and pm_RP_Name.
    ''' </summary>
    Friend pm_Change As Boolean
    Friend pm_RP_ID As Integer
    Friend pm_RP_Name As String

#Region "Database "

    ''' <summary>
    ''' Load_Name_ComboBox must run before Load_ResolutionList, because it is what fills
    ''' dsResolution.
    ''' </summary>
    Public Sub SendOption()
        Me.lvw_ResTypeM.Location = New System.Drawing.Point(1684, 1116)
        Me.lvw_ResMaster.Location = New System.Drawing.Point(244, 452)
        Me.TopMost = True
        pm_Change = False
        Me._LoadCodeLine = False
        Me._LoadCodeName = False
        Me._FROM_OPT_CLICK = False
        Load_Name_ComboBox()
        Load_RestypeName_ComboBox()
        Call Load_ResolutionList()
    End Sub
    ''' <summary>
    ''' Fills no control; it only caches the resolutions dataset that both resolution-list loaders
    ''' read.
    ''' </summary>
    Private Sub Load_Name_ComboBox()
        _Bll = New W23ACBLL.WordUtility_BLL
        dsResolution = _Bll.GetResolutionMas()
        _Bll = Nothing

    End Sub

    ''' <summary>
    ''' Column one holds the type Code and column two its Name; Check_Resolution later reads both
    ''' back by position.
    ''' </summary>
    Private Sub Load_RestypeName_ComboBox()
        _Bll = New W23ACBLL.WordUtility_BLL
        dsRestypeM = _Bll.GetResolutionTypeMas()
        _Bll = Nothing
        If (Not dsRestypeM Is Nothing) Then
            If (Not dsRestypeM.Tables("ListA") Is Nothing) Then
                Dim _dr As DataRow
                Dim _item As ListViewItem
                Me.lvw_ResTypeM.Items.Clear()

                For Each _dr In dsRestypeM.Tables("ListA").Rows

                    _item = Me.lvw_ResTypeM.Items.Add(_dr("Code"))
                    _item.SubItems.Add(_dr("Name"))
                Next
            End If
        End If

        Me.lvw_ResTypeM = Me.lvw_ResTypeM

    End Sub
    ''' <summary>
    ''' If the dataset or table ListB is missing, the list is not cleared and any earlier items
    ''' stay.
    ''' </summary>
    Private Sub Load_ResolutionList()
        If (Not dsResolution Is Nothing) Then
            If (Not dsResolution.Tables("ListB") Is Nothing) Then
                Dim _dr As DataRow
                Dim _item As ListViewItem
                Dim _ItemValue As ListViewItem.ListViewSubItem
                Me.lvw_ResMaster.Items.Clear()

                For Each _dr In dsResolution.Tables("ListB").Rows

                    _item = Me.lvw_ResMaster.Items.Add(_dr("Code"))
                    _ItemValue = _item.SubItems.Add(_dr("Name"))
                    _item.SubItems.Add(_dr("ResolutionId"))
                Next
            End If
        End If

        Me.lvw_ResMaster = Me.lvw_ResMaster

    End Sub
    ''' <summary>
    ''' Rebuilds the resolution list from the cached dataset, keeping only rows whose
    ''' ResolutionTypeId matches.
    ''' </summary>
    Private Sub LoadResolutionList(ByVal ResTypeId As Integer)
        If (Not dsResolution Is Nothing) Then
            If (Not dsResolution.Tables("ListB") Is Nothing) Then
                Dim _dr As DataRow
                Dim _ItemValue As ListViewItem.ListViewSubItem
                Dim _item As ListViewItem
                Me.lvw_ResMaster.Items.Clear()

                ' For ResTypeId 3 the filter is "ResolutionTypeId =3", and the matching rows come
                ' back sorted by Code.
                Dim result() As DataRow = dsResolution.Tables("ListB").Select("ResolutionTypeId =" & ResTypeId, "Code")
                Dim i As Integer = 0

                While i < result.Length

                    _dr = result(i)
                    _item = Me.lvw_ResMaster.Items.Add(_dr("Code"))
                    _ItemValue = _item.SubItems.Add(_dr("Name"))
                    ' The third column gets the row's resolution id.
                    _item.SubItems.Add(_dr("ResolutionId"))
                    i += 1
                End While
            End If
        End If

        Me.lvw_ResMaster = Me.lvw_ResMaster

    End Sub

    Private Sub txt_Restypem_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_Restypem.TextChanged
        ' Check_Resolution sets this flag while it writes the chosen name into the box, so that
        ' write does not reopen the type list.
        If Me._FROM_OPT_CLICK Then Exit Sub
        If Me.txt_Restypem.Text.Trim.Length > 0 Then
            Me.lvw_ResTypeM.Visible = True
        Else
            ' An emptied type box drops the filter and shows every resolution again.
            Me.lvw_ResTypeM.Visible = False
            Call Load_ResolutionList()
        End If
    End Sub

    Private Sub txt_Restypem_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_Restypem.KeyDown
        If e.KeyCode = Keys.Return Then
            Call Check_Resolution()
        End If
    End Sub

    Private Sub txt_NameM_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_NameM.TextChanged
        ' While _LoadCodeName is set, text changes leave the list's visibility alone; SendOption
        ' clears it.
        If Me._LoadCodeName Then Exit Sub
        If Me.txt_NameM.Text.Trim.Length > 0 Then
            Me.lvw_ResMaster.Visible = True
        Else
            Me.lvw_ResMaster.Visible = False
        End If
    End Sub
    Private Sub txt_NameM_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_NameM.KeyDown
        If e.KeyCode = Keys.Return Then
            Call Check_Account()
        End If
    End Sub
    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub

    Private Sub btn_add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_add.Click

    End Sub
#End Region

#Region "ListView"
    Private Sub lvw_ResTypeM_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lvw_ResTypeM.KeyDown
        If e.KeyCode = Keys.Return Then
            Call Check_Resolution()
        End If
    End Sub

    Private Sub lvw_ResTypeM_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lvw_ResTypeM.MouseDoubleClick
        Call Check_Resolution()
    End Sub

    Private Sub lvw_ResMaster_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lvw_ResMaster.SelectedIndexChanged

    End Sub

    Private Sub lvw_ResMaster_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lvw_ResMaster.KeyDown
        If e.KeyCode = Keys.Return Then
            Call Check_Account()
        End If
    End Sub

    Private Sub lvw_ResMaster_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lvw_ResMaster.MouseDoubleClick
        Call Check_Account()
    End Sub
#End Region

#Region "SubRutine"
    Private Sub Check_Resolution()
        If Me.lvw_ResTypeM.SelectedItems.Count > 0 Then
            ' CInt raises an exception if the Code text in the first column is not numeric.
            Me._po_option_id_RP = CInt(Me.lvw_ResTypeM.SelectedItems(0).SubItems(0).Text)
            Me._FROM_OPT_CLICK = True
            ' This assignment raises TextChanged, which the flag set just above makes return
            ' early.
            Me.txt_Restypem.Text = Me.lvw_ResTypeM.SelectedItems(0).SubItems(1).Text
            Me.lvw_ResTypeM.Visible = False
            Me._FROM_OPT_CLICK = False
            ' Filtering runs only after a type row is selected; with nothing selected, Enter or a
            ' double-click does nothing.
            Call LoadResolutionList(Me._po_option_id_RP)
        End If
    End Sub
    ''' <summary>
    ''' Does nothing unless a resolution row is selected, so closing through this path always leaves
    ''' pm_Change True.
    ''' </summary>
    Private Sub Check_Account()
        If Me.lvw_ResMaster.SelectedItems.Count > 0 Then
            Me.pm_Change = True
            ' The id comes from the third column, and the name from the second.
            Me.pm_RP_ID = CInt(Me.lvw_ResMaster.SelectedItems(0).SubItems(2).Text)
            Me.pm_RP_Name = Me.lvw_ResMaster.SelectedItems(0).SubItems(1).Text
            Me.Close()
        End If
    End Sub
#End Region

End Class
