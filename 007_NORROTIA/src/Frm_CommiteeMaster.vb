Imports W23ACBLL
Imports BrasatiaException
Imports System.ComponentModel
''' <summary>
''' Committee editor form. Sendoption must be called before the form loads, because the background
''' load reads FlagN3 and CommEditId. Loading is FillComiteeMaster, then GetDirecotList, then
''' GetEditRecord. Saving is VaildateForm, then AddForm, then Insert through the business layer.
''' </summary>
Public Class Frm_CommiteeMaster

    Private oDirectorMaster As DirectorMaster
    Private oDirector As DataSet
    Private oDesigMaster As DesignationMaster
    Private oComitee As Commitee_BLL
    ''' <summary>
    ''' Taken from FY_ID in Sendoption. It filters the member query and is stamped on every
    ''' committee and member row sent for saving.
    ''' </summary>
    Private FlagN3 As Integer
    Dim fwait As frm_wait
    Dim we As BrasatiaException.BrasatiaException
    ''' <summary>
    ''' Holds the member list loaded in FillComiteeMaster until GetEditRecord replaces it with the
    ''' edited committee's record. IsCommitteeName reads whichever of the two is here at the time.
    ''' </summary>
    Dim oComiteeMem As DataSet
    ''' <summary>
    ''' Zero means a new committee. A positive value is the committee being edited, and it is passed
    ''' as the Id on save.
    ''' </summary>
    Private CommEditId As Integer
    ''' <summary>
    ''' A zero Id shows "SAVE" on the button; any other Id shows EDITBUTTON.
    ''' </summary>
    Public Sub Sendoption(ByVal FrmType As String, ByVal Id As Integer)
        AddFormHandlers(Me)
        FlagN3 = FY_ID
        CommEditId = Id
        If (CommEditId = 0) Then
            Me.btnSave.Text = "SAVE"
        Else
            Me.btnSave.Text = EDITBUTTON
        End If

    End Sub

#Region "Close Button Click"
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
#End Region

    Private Sub Me_keydown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub
    Private Sub FillComiteeMaster()
        oComitee = New Commitee_BLL
        ' Fills oComiteeMem with the member rows for PRO_ID and FlagN3. The designation list is
        ' fetched separately and joined to it in GetDirecotList.
        oComiteeMem = oComitee.GetRecord1(PRO_ID, FlagN3, we)
        oComitee = Nothing
        oDesigMaster = New DesignationMaster
        oDirector = oDesigMaster.GetDesigList()
        oDesigMaster = Nothing

    End Sub

#Region "Form Load"
    Private Sub frm_Comitee_MeetingResolution_1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized
        ' Runs bkw_loaddata, whose DoWork marshals FillForm back onto the UI thread.
        bkw_loaddata.RunWorkerAsync()
    End Sub
#End Region

    ''' <summary>
    ''' Order matters here. GetEditRecord overwrites oComiteeMem and binds onto the list items, so
    ''' the list must be built first.
    ''' </summary>
    Private Sub FillForm()
        FillComiteeMaster()
        GetDirecotList()
        GetEditRecord()
    End Sub

#Region "Get Search Director data"
    Public Sub GetDirecotList()
        lst_director.Items.Clear()

        If oComiteeMem.Tables(COMM_TABLE) Is Nothing = False Then
            If oDirector.Tables("D_I_DESIGNATION") Is Nothing = False Then
                ' This is an inner join on the member "id" and the designation "directerId",
                ' compared as strings with "0" as the default. Members with no designation row are
                ' left out. A member with two designation rows appears twice.
                Dim qCommiteeMem As Object = From c In oComiteeMem.Tables(COMM_TABLE) _
                 Join d In oDirector.Tables("D_I_DESIGNATION") On AssignToStr(c.Item("id"), "0") Equals AssignToStr(d.Item("directerId"), "0") _
                 Select FNAME = AssignToStr(c.Item("FNAME"), "").ToString, MNAME = AssignToStr(c.Item("MNAME"), "").ToString, LNAME = AssignToStr(c.Item("LNAME"), "").ToString, Name = AssignToStr(c.Item("Name"), "").ToString, TXT = AssignToStr(d.Item("TXT"), "").ToString, directerId = AssignToStr(c.Item("id"), "").ToString

                For Each oCommiteeMem As Object In qCommiteeMem
                    Dim meminfo As ListViewItem = lst_director.Items.Add(GetFullName(oCommiteeMem.FNAME, oCommiteeMem.MNAME, oCommiteeMem.LNAME))
                    ' The columns fill in order: the "Name" field goes into the zero-width FuncId
                    ' column, TXT into Designation, and directerId into the FlagC1 column. AddForm
                    ' reads the director id back from that fourth column's Text.
                    meminfo.SubItems.Add(oCommiteeMem.Name)
                    meminfo.SubItems.Add(oCommiteeMem.TXT)
                    meminfo.SubItems.Add(oCommiteeMem.directerId)

                Next
            End If
        End If

        AssignToListView(Me.lst_director)

        oDirectorMaster = Nothing

    End Sub
#End Region

    ''' <summary>
    ''' Nothing is saved unless every check in VaildateForm passes.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        If VaildateForm() = True Then
            SaveForm()

        End If

    End Sub
    Private Sub SaveForm()
        fwait = New frm_wait()
        fwait.Show()
        ' Repaints so the wait window shows before the blocking Insert call.
        Me.Refresh()
        ' A new exception object for each save; its DatabaseError text is shown if Insert fails.
        we = BrasatiaException.BrasatiaException.getNewObject()

        oComitee = New Commitee_BLL
        AddForm()
        oComitee.ADDCommitee_List()
        If oComitee.Insert(we, PRO_ID) Then
            ' After a new committee is saved, all checks and tags are cleared and the text boxes
            ' are emptied, ready for another entry. After an edit, only the tags of unchecked
            ' items are reset.
            If CommEditId = 0 Then
                setlistview(EDITBUTTON)
                txt_commmitee.Text = ""
                txt_percent.Text = ""
            Else
                setlistview(UPDATEBUTTON)
            End If
            ' The wait window is closed and its close is processed before the message box, so it
            ' doesn't stay behind the dialog.
            fwait.Close()
            Application.DoEvents()
            MessageBox.Show(RECORD_UPDATE, PBS_MSGHDR, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            fwait.Close()
            Application.DoEvents()
            MessageBox.Show(we.DatabaseError, PBS_MSGHDR, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
        fwait.Dispose()
        fwait = Nothing

    End Sub
    Private Sub AddForm()
        oComitee.DataCommitee.Id = CommEditId
        oComitee.DataCommitee.FlagN3 = FlagN3
        oComitee.DataCommitee.CommitteeName = txt_commmitee.Text
        oComitee.DataCommitee.FlagC1 = txt_percent.Text
        oComitee.AddDataCommitee()
        ' SubItems(3).Tag, when nonzero, is taken as the id of an existing member row. Checked
        ' items with a zero Tag are sent as new members. Unchecked items with a positive Tag are
        ' sent with DeleteRow = 1. All other items send nothing. For example, Tags 0, 5 and 7
        ' checked yes, no, yes give one insert, one delete of row 5, and nothing for the third.
        For i As Integer = 0 To lst_director.Items.Count - 1
            If lst_director.Items(i).Checked = True Then
                If Val(lst_director.Items(i).SubItems(3).Tag) = 0 Then
                    oComitee.DataCommiteeMem.Id = 0
                    oComitee.DataCommiteeMem.FlagN3 = FlagN3
                    oComitee.DataCommiteeMem.directorId = lst_director.Items(i).SubItems(3).Text
                    oComitee.AddDataMember()
                End If
            Else
                If Val(lst_director.Items(i).SubItems(3).Tag) > 0 Then
                    oComitee.DataCommiteeMem.Id = Val(lst_director.Items(i).SubItems(3).Tag)
                    oComitee.DataCommiteeMem.FlagN3 = FlagN3
                    oComitee.DataCommiteeMem.directorId = lst_director.Items(i).SubItems(3).Text
                    oComitee.DataCommiteeMem.DeleteRow = 1
                    oComitee.AddDataMember()
                End If
            End If
        Next
    End Sub

#Region "Event btnClear"
    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        Me.txt_commmitee.Text = ""
        Me.txt_commmitee.Tag = 0
        Me.btnSave.Text = 1
    End Sub
#End Region

    Private Sub txt_commmitee_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_commmitee.KeyUp
    End Sub

    Private Sub txt_commmitee_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_commmitee.KeyDown
    End Sub


    ''' <summary>
    ''' EDITBUTTON clears every check and tag before the saved committee is bound back onto the
    ''' name, percent and list.
    ''' </summary>
    Private Sub GetEditRecord()
        setlistview(EDITBUTTON)
        If CommEditId > 0 Then
            oComitee = New Commitee_BLL
            we = BrasatiaException.BrasatiaException.getNewObject()
            oComiteeMem = oComitee.GetPCRecord(CommEditId, PRO_ID, we)

            If oComiteeMem Is Nothing = False Then
                If oComiteeMem.Tables.Count > 0 Then
                    oComitee.BindComityUpdate(oComiteeMem.Tables("D_PF_PROMOTERS_COMITTEE"), Me.txt_commmitee, txt_percent)
                    oComitee.BindMemberUpdate(oComiteeMem.Tables(1), lst_director)
                End If
            End If

        End If
    End Sub
    Private Sub setlistview(ByVal tag As String)
        For Each lstitem As ListViewItem In lst_director.Items
            Select Case tag
                Case UPDATEBUTTON
                    ' Unchecked items lose their Tag, so a member removed by this save is not sent
                    ' for deletion again on the next save.
                    If (lstitem.Checked = False) Then
                        lstitem.SubItems(3).Tag = DEFAULT_VAL
                    End If

                Case EDITBUTTON
                    lstitem.Checked = DEFAULT_VAL
                    lstitem.SubItems(3).Tag = DEFAULT_VAL

            End Select

        Next
    End Sub
    ''' <summary>
    ''' The checks run in order and only the first failure is reported, with focus moved to the
    ''' field at fault. The result is True only if the name is filled and unused, the percent is
    ''' filled, and at least one director is ticked.
    ''' </summary>
    Private Function VaildateForm() As Boolean
        Dim id As Integer
        VaildateForm = True
        If txt_commmitee.Text.Trim.Length = 0 Then
            MessageBox.Show("Committee Name Blank. Not Allowed", PBS_MSGHDR, MessageBoxButtons.OK, MessageBoxIcon.Error)
            txt_commmitee.Focus()
            VaildateForm = False
        ElseIf IsCommitteeName() = True Then
            MessageBox.Show("Committee Name already Allocated. Not Allowed", PBS_MSGHDR, MessageBoxButtons.OK, MessageBoxIcon.Error)
            txt_commmitee.Focus()
            VaildateForm = False

        ElseIf txt_percent.Text.Trim.Length = 0 Then
            MessageBox.Show("Percent Blank. Not Allowed", PBS_MSGHDR, MessageBoxButtons.OK, MessageBoxIcon.Error)
            txt_percent.Focus()
            VaildateForm = False
        Else
            id = 0
            For i As Integer = 0 To lst_director.Items.Count - 1
                If lst_director.Items(i).Checked = True Then
                    id = id + 1
                End If
            Next
            If id = 0 Then
                MessageBox.Show("No Member Selected.", PBS_MSGHDR, MessageBoxButtons.OK, MessageBoxIcon.Error)
                VaildateForm = False
                lst_director.Focus()
            End If
        End If
    End Function

    Private Function IsCommitteeName() As Boolean
        IsCommitteeName = False
        If Not oComiteeMem Is Nothing Then
            If Not oComiteeMem.Tables("D_PF_PROMOTERS_COMITTEE") Is Nothing Then

                ' Single quotes are doubled for the DataTable.Select filter, so O'Neil becomes
                ' 'O''Neil'. The row whose ID equals Val(txt_commmitee.Tag) is excluded from the
                ' match.
                Dim CommitteeRow() As DataRow = oComiteeMem.Tables("D_PF_PROMOTERS_COMITTEE").Select("Name='" & txt_commmitee.Text.Trim().Replace("'", "''") & "' AND ID<>" & Val(txt_commmitee.Tag))
                If CommitteeRow.Length > 0 Then
                    IsCommitteeName = True
                End If

            End If

        End If
    End Function
    Private Sub bkw_loaddata_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bkw_loaddata.DoWork
        ' DoWork runs on a worker thread, so InvokeRequired is normally true. Invoke then runs
        ' FillForm on the UI thread and blocks the worker until it finishes.
        If Me.InvokeRequired Then
            Dim do_inv As AssignFormControl = New AssignFormControl(AddressOf FillForm)
            Dim o As Object = Me.Invoke(do_inv)
        Else
            Dim do_bgin As AssignFormControl = New AssignFormControl(AddressOf FillForm)
            Dim ar As IAsyncResult = Me.BeginInvoke(do_bgin)
        End If
    End Sub
    Private Sub btn_next_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_next.Click
        Me.Close()
        Me.Hide()
        ' Opens the board meeting screen once this form is closed.
        FormCol.frm_boardmeetingmaster.OpenBoardMeetingMaster()

    End Sub

    Private Delegate Sub AssignFormControl()
End Class
