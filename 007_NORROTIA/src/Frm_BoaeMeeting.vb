#Region " Imports "
Imports System.Windows.Forms
Imports System.Data

Imports BrasatiaException.BrasatiaException
Imports WebControlCS.UtilHelper

#End Region
''' <summary>
''' The screen fills its datasets once on load, then rebuilds the grid from them in memory whenever
''' the meeting type or committee changes. Grid columns are used by index: 0 member name, 1
''' designation, 2 Attend tick, 3 Is Attend tick, 4 hidden director Id. ObjInsert, Add1, valid and
''' the cell handlers all rely on that layout.
''' </summary>
Public Class Frm_BoaeMeeting

#Region " Declarations "

    Dim obj_DirectorBll As W23ACBLL.DirectorMaster
    Dim Dataset_Director As DataSet

    Dim obj_DesignationBll As W23ACBLL.DesignationMaster

    Dim obj_CompBll As W23ACBLL.XMLdata_BLL
    Dim ds_CompDs As DataSet

    Dim obj_Commit As W23ACBLL.Commitee_BLL
    ''' <summary>
    ''' Holds the Commitee, CommiteeMember and DirectorMaster tables read by loadCmb, Add,
    ''' AddDirector, LoadDirect and getComName.
    ''' </summary>
    Dim Ds_Commit As DataSet

    Dim Ds_Desig As DataSet

    ''' <summary>
    ''' Holds the BoardMaster and BoardMember tables for saved meetings; setRadioSet and Add1 read
    ''' them to show a saved record, and ObjInsert reads BoardMember to mark old member rows for
    ''' deletion.
    ''' </summary>
    Dim Ds_Board As DataSet

    Dim obj_Meet As W23ACBLL.BoardMaster_BLL
    Dim Exc As BrasatiaException.BrasatiaException

    ''' <summary>
    ''' Company id taken in Sendoption; passed to every data call and stored as FlagN3 on the saved
    ''' header and member rows.
    ''' </summary>
    Dim mintMode As Integer
    Dim mIntLocId As Integer

    Dim FR_wait As frm_wait

    Dim mIntFormId As Integer = 0
    ''' <summary>
    ''' Id of the meeting being edited, or 0 for a new one; it decides whether ObjSave clears the
    ''' form after saving and whether ObjInsert adds delete markers.
    ''' </summary>
    Dim mIntBoardid As Integer

    Dim ObjFYear As W23ACBLL.GeneralInfo_BLL
    Dim mPNoFYearFrom As Long
    Dim mPNoFYearEnd As Long

    Private Delegate Sub LoadFormDataDelegate()

#End Region
    ''' <summary>
    ''' Must run before the form is shown, because the load path started from the Load handler reads
    ''' mintMode and mIntBoardid.
    ''' </summary>
    Public Sub Sendoption(ByVal FrmType As String, ByVal Id As Integer)
        mintMode = GlobVar.gintCompId

        mIntBoardid = Id
        If mIntBoardid = 0 Then
            btnSave.Text = "Clear"
        Else
            btnSave.Text = "New"
        End If
        ModGlobal.changeSkin_form(Me)

    End Sub

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

#Region " Step 1 : Form Load "
    Private Sub Frm_BoaeMeeting_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized

        ' The worker only hands LoadFormData back to the UI thread, so the form is maximised
        ' before the datasets are filled.
        BackgroundWorker1.RunWorkerAsync()
    End Sub

    Private Sub LoadFinancialYear()
        ObjFYear = New W23ACBLL.GeneralInfo_BLL
        ObjFYear.GetDataFyearDate(mPNoFYearFrom, mPNoFYearEnd, GlobVar.giUserid, mintMode)
        ObjFYear = Nothing
    End Sub

#Region "For Escape "

    ''' <summary>
    ''' KeyPreview is on in the designer, so Escape closes the form even while a grid cell or text
    ''' box has focus.
    ''' </summary>
    Private Sub Frm_BoaeMeeting_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = System.Windows.Forms.Keys.Escape Then
            Me.Close()
        End If
    End Sub

#End Region

#End Region

#Region " Step 2 Procedures For Load"

#Region " Call Required Data Fetch "

    Private Sub loadData()

        obj_Commit = New W23ACBLL.Commitee_BLL
        ' Each data object is created for one call and released; obj_Meet is created again in
        ' ObjSave before saving.
        Ds_Commit = obj_Commit.GetRecord1(GlobVar.giUserid, mintMode, Exc)
        obj_Commit = Nothing
        ' The company's directors, listed in the attendance grid (DirectorMast).
        If Ds_Commit IsNot Nothing Then Ds_Commit.Merge(New W23ACBLL.DirectorMaster().GetDirectorList(GlobVar.giUserid))

        obj_DesignationBll = New W23ACBLL.DesignationMaster
        Ds_Desig = obj_DesignationBll.GetDesigList
        obj_DesignationBll = Nothing

        obj_Meet = New W23ACBLL.BoardMaster_BLL
        Ds_Board = obj_Meet.GetRecord1(GlobVar.giUserid, mintMode, Exc)
        obj_Meet = Nothing

    End Sub

#End Region

#Region " Call Wait form to show processbar "
    Private Sub backgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try
            ' DoWork runs on a pool thread, so InvokeRequired is true here and Invoke runs
            ' LoadFormData on the UI thread, blocking the worker until it returns; all loading
            ' therefore happens on the UI thread.
            If Me.InvokeRequired Then
                Me.Invoke(New LoadFormDataDelegate(AddressOf LoadFormData))
                Return
            End If
            Dim ar As IAsyncResult = Me.BeginInvoke(New LoadFormDataDelegate(AddressOf LoadFormData))
        Catch ex As Exception
        End Try
    End Sub

    Private Sub LoadFormData()

        ' Refresh forces the wait form and this form to paint before the blocking loads start.
        FR_wait = New frm_wait()
        FR_wait.Show()
        Me.Refresh()

        ' Order matters: loadData fills Ds_Commit, Ds_Desig and Ds_Board; loadCmb needs Ds_Commit;
        ' ClearData ticks the Meeting option, which fires RadioButton1_CheckChanged to fill the
        ' grid; setRadioSet shows a saved record; Add1 then ticks its saved attendance.
        Try
            LoadFinancialYear()
            loadData()
            loadCmb()
            ClearData()
            setRadioSet(mIntBoardid)
            Add1(mIntBoardid)
        Catch ex As Exception
            FR_wait.Hide()
            MessageBox.Show(ex.Message, GlobVar.gCompanyName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        FR_wait.Close()
        ' DoEvents lets the closed wait form disappear from the screen before it is disposed.
        System.Windows.Forms.Application.DoEvents()
        FR_wait.Dispose()
        System.Windows.Forms.Application.DoEvents()
    End Sub
#End Region

#End Region

#Region " Step 3 Actual Working "

#Region "Add directors in grid"

    Private Sub LoadDirect()
        ' Clearing first keeps mIntI equal to the index of the row just added, since Rows.Add
        ' appends at the end.
        gdv_BalSheet.Rows.Clear()
        Dim mIntI As Integer = 0
        Dim drdir As DataRow

        If Ds_Commit IsNot Nothing Then
            If Ds_Commit.Tables("DirectorMast") IsNot Nothing Then
                If Ds_Commit.Tables("DirectorMast").Rows.Count > 0 Then

                    'Add Data in The grid

                    For Each drdir In Ds_Commit.Tables("DirectorMast").Rows
                        gdv_BalSheet.Rows.Add()
                        gdv_BalSheet.Rows(mIntI).Cells(0).Value = ModGlobal.GetFullName(CType(ModGlobal.CheckNull(drdir("FName"), "String"), String), CType(ModGlobal.CheckNull(drdir("MName"), "String"), String), CType(ModGlobal.CheckNull(drdir("LName"), "String"), String))
                        ' An unknown designation id leaves the designation cell empty.
                        gdv_BalSheet.Rows(mIntI).Cells(1).Value = GetDesig(CType(ModGlobal.CheckNull(drdir("DesignationID"), "Integer"), Integer))
                        gdv_BalSheet.Rows(mIntI).Cells(4).Value = ModGlobal.CheckNull(drdir("Id"), "Integer")
                        mIntI = mIntI + 1
                    Next

                End If
            End If
        End If
    End Sub

#Region "Get designation name"
    ''' <summary>
    ''' Looks up one designation by id with DataTable.Select. Returns an empty string when the
    ''' dataset, the table or the row is missing; for example, id 9 with no row of Id 9 gives "".
    ''' </summary>
    Private Function GetDesig(ByVal intType As Integer) As String
        Dim dr As DataRow()
        Dim strtitle As String
        strtitle = ""

        If Ds_Desig IsNot Nothing Then
            If Ds_Desig.Tables("DesignationMas") IsNot Nothing Then
                dr = Ds_Desig.Tables("DesignationMas").Select("Id = " & intType)
                If dr.Length > 0 Then
                    strtitle = CType(ModGlobal.CheckNull(dr(0)("Designation"), "String"), String)
                End If
            End If
        End If

        Return strtitle
    End Function
#End Region

#End Region

#Region " Committee selection "
    Private Sub cmb_ComName_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_ComName.SelectedIndexChanged
        ' SelectedIndex is -1 when the selection is cleared, for example by setRadioSet when a
        ' saved committee name is not in the list; the grid is then left as it is.
        If cmb_ComName.SelectedIndex >= 0 Then
            gdv_BalSheet.Rows.Clear()
            ' ItemData runs parallel to Items, so the same index gives the committee Id added in
            ' loadCmb.
            Add(cmb_ComName.ItemData(cmb_ComName.SelectedIndex))
            ' The new rows have unticked boxes, so Add1 can restore the saved ticks for the edited
            ' meeting.
            Add1(mIntBoardid)
        End If
    End Sub

#Region "Add committee members in grid"

    ''' <summary>
    ''' Adds one grid row per director of the committee with this id. It relies on the grid having
    ''' just been cleared, so that row indices start at 0.
    ''' </summary>
    Private Sub Add(ByVal id As Integer)
        Dim mIntI As Integer = 0
        If Ds_Commit IsNot Nothing Then
            If Ds_Commit.Tables("CommiteeMember") IsNot Nothing Then
                If Ds_Commit.Tables("CommiteeMember").Rows.Count > 0 Then
                    Dim Datarow() As DataRow
                    Dim dr As System.Data.DataRow

                    ' For example, committee 3 with members for directors 10 and 14 gives two
                    ' rows; a director Id missing from DirectorMaster adds no row.
                    Datarow = Ds_Commit.Tables("CommiteeMember").Select("CommiteeId =" & id)

                    'Add Data in The grid
                    For Each dr In Datarow
                        ' mIntI is passed by reference, so each call continues at the row after
                        ' the last one written.
                        AddDirector(CType(ModGlobal.CheckNull(dr("DirectorMasterId"), "Integer"), Integer), mIntI)
                    Next
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' intRow must equal the grid's row count on entry, because Rows.Add appends and the values are
    ''' then written to Rows(intRow).
    ''' </summary>
    Private Sub AddDirector(ByVal intDirId As Integer, ByRef intRow As Short)
        If Ds_Commit IsNot Nothing Then
            If Ds_Commit.Tables("DirectorMast") IsNot Nothing Then
                If Ds_Commit.Tables("DirectorMast").Rows.Count > 0 Then
                    Dim dr As DataRow

                    For Each dr In Ds_Commit.Tables("DirectorMast").Select("Id =" & intDirId)
                        gdv_BalSheet.Rows.Add()
                        gdv_BalSheet.Rows(intRow).Cells(0).Value = ModGlobal.GetFullName(CType(ModGlobal.CheckNull(dr("FName"), "String"), String), CType(ModGlobal.CheckNull(dr("MName"), "String"), String), CType(ModGlobal.CheckNull(dr("LName"), "String"), String))
                        gdv_BalSheet.Rows(intRow).Cells(1).Value = GetDesig(CType(ModGlobal.CheckNull(dr("DesignationID"), "Integer"), Integer))
                        gdv_BalSheet.Rows(intRow).Cells(4).Value = ModGlobal.CheckNull(dr("Id"), "Integer")
                        intRow += 1
                    Next
                End If
            End If
        End If
    End Sub

#End Region
#End Region

#Region " Meeting type "

    Private Sub RadioButton1_CheckChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb_subYes.CheckedChanged
        ' Meeting mode lists every director; committee mode empties the grid until a committee
        ' selection change refills it.
        If rb_subYes.Checked = True Then
            Label3.Text = "Start Meeting On Time"
            txt_no.Text = ""
            cmb_ComName.Enabled = False
            ' If index 0 differs from the current selection, this fires
            ' cmb_ComName_SelectedIndexChanged, whose rows LoadDirect then replaces with the full
            ' director list.
            cmb_ComName.SelectedIndex = 0
            LoadDirect()

            ' Restores saved ticks only when the edited meeting was saved as type 1.
            Add1(mIntBoardid)
        Else
            Label3.Text = "End Meeting On Time"
            gdv_BalSheet.Rows.Clear()
        End If

    End Sub
#End Region


#Region " Using Methods "

    Private Sub gdv_BalSheet_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles gdv_BalSheet.DataError
        ' Handling DataError keeps the grid from showing its default error dialog for a bad cell
        ' value.
        e.Cancel = False
    End Sub

    Private Sub gdv_BalSheet_CurrentCellDirtyStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles gdv_BalSheet.CurrentCellDirtyStateChanged
        ' A check box cell stays dirty until the cell is left. Committing here makes the tick
        ' reach the cell value at once, so CellValueChanged runs the locking logic on the click
        ' itself.
        If gdv_BalSheet.IsCurrentCellDirty = True Then
            gdv_BalSheet.CommitEdit(DataGridViewDataErrorContexts.Commit)
        End If
    End Sub

    Private Sub gdv_BalSheet_DefaultCellStyleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles gdv_BalSheet.DefaultCellStyleChanged
    End Sub

#End Region

#Region " Load Committees In Combo"

    Private Sub loadCmb()

        Dim drCom As DataRow
        cmb_ComName.Items.Clear()
        cmb_ComName.ItemData.Clear()

        If Ds_Commit IsNot Nothing Then
            If Ds_Commit.Tables("Commitee") IsNot Nothing Then

                ' Items and ItemData are filled together, so an index in one matches the other.
                For Each drCom In Ds_Commit.Tables("Commitee").Rows
                    cmb_ComName.Items.Add(ModGlobal.CheckNull(drCom("CommiteeName"), "String"))

                    cmb_ComName.ItemData.Add(ModGlobal.CheckNull(drCom("Id"), "Integer"))
                Next
                ' Selecting the first committee fires SelectedIndexChanged, which fills the grid
                ' with that committee's members.
                cmb_ComName.SelectedIndex = 0

            End If
        End If
    End Sub

#End Region
#Region "for SAVING "
    ''' <summary>
    ''' Fills obj_Meet, which ObjSave must have created first. The header goes in through
    ''' AddDataCommitee, then AddDataMember is called once per grid row.
    ''' </summary>
    Private Sub ObjInsert()
        obj_Meet.DataBoard.Id = mIntBoardid
        obj_Meet.DataBoard.FlagN3 = mintMode
        obj_Meet.DataBoard.BoardName = txt_Board.Text
        ' Stored as a number through DateToNumber; setRadioSet turns it back into a date with
        ' NumberToDate.
        obj_Meet.DataBoard.MeetingDate = CType(DateToNumber(dt_Appointment.Value), Long)

        If rb_subYes.Checked = True Then
            ' Type 1 marks a meeting and type 2 a committee meeting. Add1 and setRadioSet use the
            ' same codes, and only type 2 stores a committee id.
            obj_Meet.DataBoard.TypeofMeeting = 1
        ElseIf rb_subNo.Checked = True Then
            obj_Meet.DataBoard.TypeofMeeting = 2
            obj_Meet.DataBoard.CommitteeMasterId = cmb_ComName.ItemData(cmb_ComName.SelectedIndex)
        End If

        ' Val returns 0 for text that does not start with a number, but valid has already rejected
        ' counts of 0 or less.
        obj_Meet.DataBoard.FlagN1 = Val(txt_no.Text)
        obj_Meet.AddDataCommitee()

        ' The same DataBoardMem object is filled on each pass. A field not set here, such as
        ' MasterCommitteeId in meeting mode, keeps whatever value it last had on that object.
        For I As Integer = 0 To gdv_BalSheet.Rows.Count - 1
            obj_Meet.DataBoardMem.FlagN3 = mintMode
            obj_Meet.DataBoardMem.DirectorMasterid = CType(ModGlobal.CheckNull(gdv_BalSheet.Rows(I).Cells(4).Value, "Integer"), Long)
            If rb_subNo.Checked = True Then
                obj_Meet.DataBoardMem.MasterCommitteeId = cmb_ComName.ItemData(cmb_ComName.SelectedIndex)
            End If
            If gdv_BalSheet.Rows(I).Cells(2).Value = True Then
                ' A ticked box is stored as 25 and an unticked one as 0; Add1 ticks a box only
                ' when it reads 25 back.
                obj_Meet.DataBoardMem.Attend = 25
            Else
                obj_Meet.DataBoardMem.Attend = 0
            End If
            If gdv_BalSheet.Rows(I).Cells(3).Value = True Then
                obj_Meet.DataBoardMem.IsMeetingAttend = 25
            Else
                obj_Meet.DataBoardMem.IsMeetingAttend = 0
            End If
            obj_Meet.AddDataMember()
        Next
        ' For an edited meeting, every member row already saved under this board is also passed
        ' with DeleteRow 25, after the new member entries, so the saved member set is replaced by
        ' the grid's rows.
        If mIntBoardid > 0 Then
            If Ds_Board IsNot Nothing Then
                If Ds_Board.Tables.Count > 1 Then
                    If Ds_Board.Tables("BoardMaster") IsNot Nothing Then
                        For Each drCom As DataRow In Ds_Board.Tables("BoardMember").Select("BoardMasterid =" & mIntBoardid)
                            ' Only Id and DeleteRow are set here; the other DataBoardMem fields
                            ' keep the values from the last grid row.
                            obj_Meet.DataBoardMem.Id = CType(ModGlobal.CheckNull(drCom("Id"), "Integer"), Long)
                            obj_Meet.DataBoardMem.DeleteRow = 25
                            obj_Meet.AddDataMember()
                        Next

                    End If
                End If
            End If
        End If
    End Sub
#End Region

#End Region

#Region " Save Button Click Event : Step 4 "

#Region " Save Button "
    Private Sub btnSave_Click1(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' valid shows its own message and sets focus, so nothing more is needed when it fails.
        If valid() = False Then Exit Sub
        ObjSave()

    End Sub


    Private Sub ObjSave()
        FR_wait = New frm_wait()
        FR_wait.Show()
        Me.Refresh()

        ' A fresh exception object is made for each save, so the DatabaseError shown on failure
        ' belongs to this Insert call.
        Exc = BrasatiaException.BrasatiaException.getNewObject

        obj_Meet = New W23ACBLL.BoardMaster_BLL

        ObjInsert()
        ' ObjInsert must run before AddBoardList and Insert, since they work with what it placed
        ' on obj_Meet.
        obj_Meet.AddBoardList()
        If obj_Meet.Insert(Exc, GlobVar.giUserid) = True Then

            ' mIntBoardid is not changed here. After a new meeting is saved the form is cleared,
            ' and the next save again inserts a new meeting; an edited meeting keeps its values on
            ' screen.
            If (mIntBoardid = 0) Then

                ClearData()
                ' The wait form is closed on each branch before the message box, so it does not
                ' stay over the message.
                FR_wait.Close()
                System.Windows.Forms.Application.DoEvents()

                btnSave.Text = "Clear"

                MessageBox.Show("Data Updated Successfully", GlobVar.gCompanyName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                FR_wait.Close()
                System.Windows.Forms.Application.DoEvents()

                Ds_Board = obj_Meet.GetRecord1(GlobVar.giUserid, mintMode, Exc)
                MessageBox.Show("Data updated successfully for the selected records.", GlobVar.gCompanyName, MessageBoxButtons.OK, MessageBoxIcon.Information)

            End If

        Else
            FR_wait.Close()
            System.Windows.Forms.Application.DoEvents()

            MessageBox.Show(Exc.DatabaseError, GlobVar.gCompanyName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

        ' Disposed after every branch, so a later save creates a new one.
        FR_wait.Dispose()
        System.Windows.Forms.Application.DoEvents()

    End Sub
#End Region


#Region " Clear Controls "

    Private Sub rb_subNo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb_subNo.CheckedChanged
        ' Entering committee mode also fires RadioButton1_CheckChanged for the other option, which
        ' clears the grid.
        If rb_subNo.Checked = True Then
            txt_no.Text = ""
            cmb_ComName.Enabled = True
        End If
    End Sub
#Region "Setvalue in textbox"
    ''' <summary>
    ''' Shows the saved meeting with this id on screen. For a new meeting with id 0 no BoardMaster
    ''' row matches, and the controls stay as ClearData left them.
    ''' </summary>
    Private Sub setRadioSet(ByVal id As Integer)

        If Ds_Board IsNot Nothing Then
            If Ds_Board.Tables.Count > 0 Then
                If Ds_Board.Tables("BoardMaster") IsNot Nothing Then
                    Dim drarr() As DataRow = Ds_Board.Tables("BoardMaster").Select("Id =" & id)
                    If drarr IsNot Nothing AndAlso drarr.Length > 0 Then
                        txt_Board.Text = CType(ModGlobal.CheckNull(drarr(0)("BoardName"), "String"), String)
                        ' The member count is the value ObjInsert saved in FlagN1.
                        txt_no.Text = CType(ModGlobal.CheckNull(drarr(0)("FlagN1"), "Integer"), String)

                        Dim nm As Decimal = CType(ModGlobal.CheckNull(drarr(0)("MeetingDate"), "Decimal"), Decimal)

                        dt_Appointment.Value = NumberToDate(nm)
                        dt_Appointment.Checked = True
                        ' Changing the option fires its CheckedChanged handlers, which rebuild or
                        ' clear the grid.
                        If ModGlobal.CheckNull(drarr(0)("TypeofMeeting"), "Integer") = 1 Then
                            rb_subYes.Checked = True
                        ElseIf ModGlobal.CheckNull(drarr(0)("TypeofMeeting"), "Integer") = 2 Then
                            rb_subNo.Checked = True
                            Dim x As String = getComName(CType(ModGlobal.CheckNull(drarr(0)("CommitteeMasterId"), "Integer"), Integer))
                            ' The committee is found by name. With two committees of the same name
                            ' the first is chosen, and a name not in the list gives -1 and no
                            ' selection.
                            cmb_ComName.SelectedIndex = -1
                            cmb_ComName.SelectedIndex = cmb_ComName.Items.IndexOf(x)
                        End If
                    End If
                End If
            End If
        End If
    End Sub

#End Region


    ''' <summary>
    ''' Ticks saved attendance on the rows already in the grid. It only sets boxes to True and never
    ''' clears them, so it relies on freshly added rows or ClearData for the unticked state.
    ''' </summary>
    Private Sub Add1(ByVal intBoard As Integer)
        Dim Datarow() As DataRow

        If Ds_Board IsNot Nothing Then
            If Ds_Board.Tables.Count > 0 Then
                If Ds_Board.Tables("BoardMaster") IsNot Nothing Then

                    Datarow = Ds_Board.Tables("BoardMaster").Select("Id =" & intBoard)

                    If Datarow IsNot Nothing AndAlso Datarow.Length > 0 Then
                        ' Saved ticks apply only when the saved meeting type matches the current
                        ' option; for example, a type 2 record while Meeting is chosen leaves the
                        ' grid unticked.
                        If ModGlobal.CheckNull(Datarow(0)("TypeofMeeting"), "Integer") = IIf(rb_subYes.Checked, 1, 2) Then

                            If Ds_Board.Tables("BoardMember") IsNot Nothing Then
                                'Add Data in The grid
                                For Each dr As DataGridViewRow In gdv_BalSheet.Rows
                                    ' Matches each grid row to its saved member row by board id
                                    ' and the hidden director Id in column 4.
                                    Datarow = Ds_Board.Tables("BoardMember").Select("BoardMasterid =" & intBoard & " AND DirectorMasterId = '" & ModGlobal.CheckNull(dr.Cells(4).Value, "String") & "'")
                                    If Datarow IsNot Nothing AndAlso Datarow.Length > 0 Then
                                        ' The saved member row Id is kept in the grid row's Tag.
                                        dr.Tag = ModGlobal.CheckNull(Datarow(0)("Id"), "Integer")
                                        If ModGlobal.CheckNull(Datarow(0)("Attend"), "Integer") = 25 Then
                                            dr.Cells(2).Value = True
                                        End If
                                        If ModGlobal.CheckNull(Datarow(0)("IsMeetingAttend"), "Integer") = 25 Then
                                            dr.Cells(3).Value = True
                                        End If

                                    End If
                                Next
                            End If

                        End If
                    End If
                End If
            End If

        End If
    End Sub
    ''' <summary>
    ''' Returns the committee name for an id, or an empty string when no Commitee row matches.
    ''' </summary>
    Private Function getComName(ByVal intComid As Integer) As String
        Dim dr As DataRow()

        getComName = ""
        If Ds_Commit IsNot Nothing Then
            If Ds_Commit.Tables("Commitee") IsNot Nothing Then
                dr = Ds_Commit.Tables("Commitee").Select("Id = " & intComid)
                If dr.Length > 0 Then
                    getComName = CType(ModGlobal.CheckNull(dr(0)("CommiteeName"), "String"), String)
                End If
            End If
        End If
    End Function
#End Region
#Region " validation "

    ''' <summary>
    ''' Resets the inputs for a new entry. Ticking Meeting fires RadioButton1_CheckChanged only when
    ''' it was not already on, which reloads the full director list.
    ''' </summary>
    Private Sub ClearData()

        txt_Board.Text = ""
        txt_no.Text = ""
        cmb_ComName.SelectedIndex = 0
        rb_subYes.Checked = True
        dt_Appointment.Checked = False
        For Each dr As DataGridViewRow In gdv_BalSheet.Rows
            dr.Cells(2).Value = False
            dr.Cells(3).Value = False

        Next

    End Sub

    ''' <summary>
    ''' Checks in order and stops at the first failure: a ticked date, a count above 0, no more Is
    ''' Attend ticks than the count, then at least two Attend ticks.
    ''' </summary>
    Private Function valid() As Boolean
        Dim intI As Integer
        valid = True

        ' The date picker shows a check box and starts unticked, so a date counts only once the
        ' user ticks it.
        If Not dt_Appointment.Checked Then
            MessageBox.Show("Please Enter a valid Date", GlobVar.gCompanyName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            dt_Appointment.Focus()
            valid = False
        ElseIf Val(txt_no.Text) <= 0 Then
            Dim dd As Boolean = txt_no.Focus()
            If rb_subYes.Checked Then
                MessageBox.Show("Please Enter a valid number of Board Members", GlobVar.gCompanyName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show("Please Enter a valid number of Committee Members", GlobVar.gCompanyName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
            valid = False
        Else
            Dim intC As Integer = 0
            For I As Integer = 0 To gdv_BalSheet.Rows.Count - 1
                If gdv_BalSheet.Rows(I).Cells(3).Value = True Then
                    intC = intC + 1
                End If
            Next

            ' For example, a count of 5 with 6 Is Attend rows ticked fails; 5 or fewer ticked rows
            ' pass.
            If intC > Val(txt_no.Text) Then
                Dim dd As Boolean = txt_no.Focus()
                MessageBox.Show("Please Enter a valid number of Board Members Committees", GlobVar.gCompanyName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                valid = False
            Else
                intI = 0
                For I As Integer = 0 To gdv_BalSheet.Rows.Count - 1
                    If gdv_BalSheet.Rows(I).Cells(2).Value = True Then
                        intI = intI + 1
                    End If
                Next
                ' Zero or one ticked Attend rows fail with separate messages; two or more pass.
                If intI = 0 Then
                    MessageBox.Show("Please Choose minimum 1 Director ", GlobVar.gCompanyName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    valid = False
                    Dim ds As Boolean = gdv_BalSheet.Focus()
                ElseIf intI = 1 Then
                    MessageBox.Show("Please Choose minimum 2 Director ", GlobVar.gCompanyName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    valid = False
                    Dim ds As Boolean = gdv_BalSheet.Focus()
                End If
            End If
        End If

    End Function
#End Region

    Private Sub btn_new_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click

        ClearData()
    End Sub

#Region "Cell End Edit "
    ''' <summary>
    ''' Runs over every row on any cell change. Is Attend can be ticked only when Attend is ticked,
    ''' and once Is Attend is ticked Attend is locked, so a row cannot be marked attended without
    ''' also taking part.
    ''' </summary>
    Private Sub gdv_BalSheet_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles gdv_BalSheet.CellValueChanged

        For I As Integer = 0 To gdv_BalSheet.Rows.Count - 1
            If gdv_BalSheet.Rows(I).Cells(2).Value = True Then
                gdv_BalSheet.Rows(I).Cells(3).ReadOnly = False
            Else
                gdv_BalSheet.Rows(I).Cells(3).ReadOnly = True
            End If
            If gdv_BalSheet.Rows(I).Cells(3).Value = True Then
                gdv_BalSheet.Rows(I).Cells(2).ReadOnly = True
            Else
                gdv_BalSheet.Rows(I).Cells(2).ReadOnly = False
            End If
        Next

    End Sub
#End Region

#End Region

    ''' <summary>
    ''' Closes this screen and opens the next one in the sequence.
    ''' </summary>
    Private Sub btn_next_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_next.Click
        Me.Close()
        Me.Hide()
        HP_Menu.OpenSecurityofcompany()
    End Sub

    ''' <summary>
    ''' Closes this screen and opens the previous one in the sequence.
    ''' </summary>
    Private Sub btn_Previous_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Previous.Click
        Me.Close()
        Me.Hide()
        HP_Menu.OpenCommiteemas()
    End Sub
End Class
