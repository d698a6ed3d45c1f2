#Region "Import"
Imports BrasatiaException
Imports W23ACBLL
Imports WebControlCS.UtilHelper
Imports WebControl
#End Region

Partial Public Class frm_BoardMeeting
    Inherits System.Windows.Forms.Form

#Region "Global Declarations"
    ''' <summary>
    ''' ds holds the loaded meeting's tables; SaveData and getValueMeetResolList read its tables
    ''' only when it is not Nothing, so both skip those steps while it stays Nothing. dsComm is
    ''' filled by ComboBind.
    ''' </summary>
    Dim dsComm As DataSet
    ''' <summary>
    ''' intCommID is the key passed to both GetRecord1 calls in ComboBind. It is also written into
    ''' FYear of the meeting record and into FlagN3 of the board and member records, so all of these
    ''' carry the same value.
    ''' </summary>
    Dim intCommID As Integer
    Dim _committe As Commitee_BLL
    Dim dm As DesignationMaster
    Dim dtDes As DataSet
    Dim dsDirector As DataSet
    Dim oBrdMast As BoardMaster_BLL
    ''' <summary>
    ''' oException is replaced through getNewObject before each Insert. After a failed Insert its
    ''' DatabaseError is shown to the user; after a successful one SaveData reads InsertedId from
    ''' it.
    ''' </summary>
    Dim oException As BrasatiaException.BrasatiaException
    ''' <summary>
    ''' BoardID is sent as the meeting record's Id. After the first successful save it takes the
    ''' inserted id. It is later copied into FlagN2 of a new board entry and passed to
    ''' SaveResolution.
    ''' </summary>
    Dim BoardID As Integer
    Dim objWait As frm_wait
    ''' <summary>
    ''' oBrdwordMast is created fresh in SaveData and in DeleteExistingRecord. The getValue helpers
    ''' fill its Data members and call the matching Add methods, so they must run after it is
    ''' created and before Insert.
    ''' </summary>
    Dim oBrdwordMast As BoardMeeting_Word_BLL
    ''' <summary>
    ''' RowIndex is set by dgvDelegate_CellMouseClick and read by DeleteRecord, which resets it
    ''' after every attempt.
    ''' </summary>
    Dim RowIndex As Integer
#End Region

    ''' <summary>
    ''' Also runs on every btnRefresh click. It reloads the committee records, the designation list
    ''' and the director records for intCommID into dsComm, dtDes and dsDirector, and drops each
    ''' business object as soon as its result is stored.
    ''' </summary>
    Private Sub ComboBind() Handles btnRefresh.Click
        ''Commitee combo
        _committe = New Commitee_BLL
        dsComm = _committe.GetRecord1(A.dy.vvs, intCommID, oException)
        _committe = Nothing
        dm = New DesignationMaster
        dtDes = dm.GetDesigList
        dm = Nothing
        oBrdMast = New BoardMaster_BLL
        dsDirector = oBrdMast.GetRecord1(A.dy.vvs, intCommID, oException)
        oBrdMast = Nothing
    End Sub

    ''' <summary>
    ''' The window state and the AllowDrop and MultiSelect flags of ListView2 and TreeView1 come
    ''' from A.j.re values. Each flag is True whenever its value is non-zero.
    ''' </summary>
    Private Sub frm_CommittieMeeting_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.WindowState = CType(A.j.re(687112), FormWindowState)
        ListView2.AllowDrop = A.j.re(687116) <> 0
        ListView2.MultiSelect = A.j.re(687120) <> 0
        TreeView1.AllowDrop = A.j.re(687124) <> 0
        TreeView1.MultiSelect = A.j.re(687128) <> 0
    End Sub
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Because a DataError handler is attached, the grid does not show its default error dialog for
    ''' bad cell values. Only e.Cancel is set here.
    ''' </summary>
    Private Sub dgvPresent_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgvPresent.DataError
        e.Cancel = A.j.re(687132) <> 0
    End Sub
    Private Sub dgvDelegate_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgvDelegate.DataError
        e.Cancel = A.j.re(687136) <> 0
    End Sub
    Private Sub txtSearch_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSearch.KeyDown

    End Sub
#Region "search"
    ''' <summary>
    ''' Every key release clears the current selection first and then reruns the search over
    ''' ListView2 with the whole text. The new hits therefore replace the previous ones instead of
    ''' adding to them. A key matching A.j.re(687144) moves focus into the list.
    ''' </summary>
    Private Sub txtSearch_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSearch.KeyUp
        Call Deselect()
        Dim objSearchFiles As New SearchListview
        objSearchFiles.Search(ListView2, txtSearch.Text, A.j.re(687140))
        If e.KeyCode = A.j.re(687144) Then
            Dim bl As Boolean
            bl = ListView2.Focus
        End If
    End Sub
    ''' <summary>
    ''' Gives every item in ListView2 the same Selected value, so no highlight from an earlier
    ''' search is left behind.
    ''' </summary>
    Private Sub Deselect()
        For Each item As ListViewItem In ListView2.Items
            item.Selected = A.j.re(687148) <> 0
        Next
    End Sub
#End Region
    ''' <summary>
    ''' Saving happens only when Isvalid passes. Isvalid shows its own message and focuses the
    ''' offending control, so a failed check does nothing more here.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSave.Click
        If Isvalid() Then
            Call SaveData()
        End If
    End Sub


    ''' <summary>
    ''' The wait form is shown and DoEvents lets it paint before the blocking work starts. The four
    ''' getValue helpers queue the meeting, the directors, the delegates and the resolutions, and
    ''' then a single Insert writes them all. SaveDocument and SaveResolution follow only on
    ''' success. Failure shows the database error instead.
    ''' </summary>
    Private Sub SaveData()
        ' blnAgain is taken from the low byte of an A.j.re value. It is reassigned only for an
        ' existing meeting, and it decides whether the user is offered AddNewBoard or just shown a
        ' message.
        Dim blnAgain As Boolean = (A.j.re(687152) And &HFF) <> 0
        objWait = New frm_wait
        objWait.Show()
        Application.DoEvents()
        oBrdwordMast = New BoardMeeting_Word_BLL
        oException = BrasatiaException.BrasatiaException.getNewObject
        Call getValueBoardMeetWordMas()
        Call getValueDirPresent()
        Call getValueOtherInvite()
        Call getValueMeetResolList()

        oBrdwordMast.AddBoardMeeting()
        If oBrdwordMast.Insert(oException, A.dy.vvs) Then


            ' A BoardID equal to A.j.re(687156) marks a meeting that had no stored id. It takes
            ' the id from this Insert, so later saves and SaveResolution use the stored record.
            If BoardID = A.j.re(687156) Then
                BoardID = oException.InsertedId
            Else
                ''5 feb added
                blnAgain = (A.j.re(687160) And &HFF) <> 0

                ' For an existing meeting, the three nested checks make this step run only when ds
                ' is loaded, holds the named table and has more rows than the limit. The ID from
                ' one chosen row is converted through A.ea.vxv and sent with DelFlag set through
                ' InsertNodeTagDataComp.
                If Not ds Is Nothing Then
                    If ds.Tables(A.k.sj(916533)) IsNot Nothing Then
                        If ds.Tables(A.k.sj(916533)).Rows.Count > A.j.re(687164) Then
                            Dim ObjExistFiles As New W23ACBLL.WordUtility_BLL
                            ObjExistFiles.Data_NodeTagData.ID = A.ea.vxv(ds.Tables(A.k.sj(916533)).Rows(A.j.re(687168))(A.k.sj(220813)), A.k.sj(220912))
                            ObjExistFiles.Data_NodeTagData.DelFlag = A.j.re(687172)
                            ObjExistFiles.AddNodeTagData()
                            ObjExistFiles.InsertNodeTagDataComp(oException, A.dy.vvs)
                        End If
                    End If
                End If
                ''end 5 feb added
            End If

            ' SaveResolution must run after the BoardID assignment above, or a first save would
            ' pass the old value.
            Call SaveDocument()
            Call SaveResolution(BoardID)
            objWait.Close()
            Application.DoEvents()

            If blnAgain Then
                ' The answer to the prompt is compared with an A.j.re value to decide whether
                ' AddNewBoard runs.
                If MessageBox.Show(A.k.sj(916560), A.dy.vvc, CType(A.j.re(687176), MessageBoxButtons), CType(A.j.re(687180), MessageBoxIcon)) = A.j.re(687184) Then
                    Call AddNewBoard()
                End If
            Else
                MessageBox.Show(A.k.sj(683711), A.dy.vvc, CType(A.j.re(687188), MessageBoxButtons), CType(A.j.re(687192), MessageBoxIcon))
            End If
        Else
            objWait.Close()
            Application.DoEvents()
            Dim display As DialogResult
            display = MessageBox.Show(oException.DatabaseError, A.dy.vvc, CType(A.j.re(687196), MessageBoxButtons), CType(A.j.re(687200), MessageBoxIcon))

        End If
        ' btnUpdate's visibility is set after both the success and the failure branch.
        btnUpdate.Visible = A.j.re(687204) <> 0
    End Sub

    ''' <summary>
    ''' Expects oBrdMast to be already created, which AddNewBoard does first. FlagN2 links the new
    ''' entry to BoardID and FlagN3 to intCommID. Val turns the total-directors text into a number,
    ''' so "12" gives 12 and non-numeric text gives 0. Each dgvPresent row becomes one member entry.
    ''' </summary>
    Private Sub getValueBoardMeeting()
        oBrdMast.DataBoard.Id = A.j.re(687208)
        oBrdMast.DataBoard.FlagN2 = BoardID
        oBrdMast.DataBoard.FlagN3 = intCommID
        oBrdMast.DataBoard.BoardName = ""
        ' AddNewBoard is reached only from SaveData after Isvalid has required dtpMeetDate to be
        ' checked, so on that path the date is always set.
        If dtpMeetDate.Checked Then
            oBrdMast.DataBoard.MeetingDate = DateToNumber(dtpMeetDate.Value)
        End If
        oBrdMast.DataBoard.TypeofMeeting = A.j.re(687212)
        oBrdMast.DataBoard.FlagN1 = Val(txtTotDir.Text)
        oBrdMast.AddDataCommitee()
        '' insert comm Member......
        For Cnt As Integer = A.j.re(687216) To dgvPresent.Rows.Count - A.j.re(687220) Step A.j.re(687256)
            oBrdMast.DataBoardMem.FlagN3 = intCommID
            oBrdMast.DataBoardMem.DirectorMasterid = A.ea.vxv(dgvPresent.Rows(Cnt).Cells(A.k.sj(914418)).Value, A.k.sj(220912))
            ' The cell named by A.k.sj(914233) feeds IsMeetingAttend here, while
            ' getValueDirPresent stores the same cell as Isnotentitled. Each cell is compared with
            ' a Boolean and picks one of two A.j.re values.
            If dgvPresent.Rows(Cnt).Cells(A.k.sj(914212)).Value = (A.j.re(687224) <> 0) Then
                oBrdMast.DataBoardMem.Attend = A.j.re(687232)
            Else
                oBrdMast.DataBoardMem.Attend = A.j.re(687236)
            End If
            If dgvPresent.Rows(Cnt).Cells(A.k.sj(914233)).Value = (A.j.re(687240) <> 0) Then
                oBrdMast.DataBoardMem.IsMeetingAttend = A.j.re(687248)
            Else
                oBrdMast.DataBoardMem.IsMeetingAttend = A.j.re(687252)
            End If
            oBrdMast.AddDataMember()
        Next

    End Sub
    ''' <summary>
    ''' Runs only after the user accepts the prompt in SaveData. It builds a separate
    ''' BoardMaster_BLL, fills it through getValueBoardMeeting, queues it with AddBoardList and
    ''' inserts it with a fresh oException. The wait form closes before either result message.
    ''' </summary>
    Private Sub AddNewBoard()
        Try
            objWait = New frm_wait
            objWait.Show()
            oException = BrasatiaException.BrasatiaException.getNewObject
            oBrdMast = New BoardMaster_BLL
            Call getValueBoardMeeting()
            oBrdMast.AddBoardList()
            If oBrdMast.Insert(oException, A.dy.vvs) Then
                objWait.Close()
                Application.DoEvents()

                MessageBox.Show(A.k.sj(916740), A.dy.vvc, CType(A.j.re(687260), MessageBoxButtons), CType(A.j.re(687264), MessageBoxIcon))

            Else
                objWait.Close()
                Application.DoEvents()
                Dim display As DialogResult
                display = MessageBox.Show(oException.DatabaseError, A.dy.vvc, CType(A.j.re(687268), MessageBoxButtons), CType(A.j.re(687272), MessageBoxIcon))
            End If
        Catch ex As Exception
            If objWait IsNot Nothing Then objWait.Close()
            Application.DoEvents()
            MessageBox.Show(ex.Message, A.dy.vvc, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


#Region "get data"


    Private Sub getValueBoardMeetWordMas()


        ' Id carries BoardID, so once SaveData has stored the inserted id, later saves send that
        ' id.
        oBrdwordMast.DataBMeetMas_Word.Id = BoardID
        oBrdwordMast.DataBMeetMas_Word.FYear = intCommID
        oBrdwordMast.DataBMeetMas_Word.place = txtPlace.Text
        ' Val reads leading digits only, so blank or non-numeric counts are stored as 0. For
        ' example, "7 present" is stored as 7.
        oBrdwordMast.DataBMeetMas_Word.totaldirector = Val(txtTotDir.Text)
        oBrdwordMast.DataBMeetMas_Word.FlagC2 = Val(txtAttDir.Text)
        oBrdwordMast.DataBMeetMas_Word.FlagC3 = Val(txtAttedDirAL.Text)
        oBrdwordMast.DataBMeetMas_Word.NoMeetng = A.ea.vxv(txtMeetNo.Text, A.k.sj(244065))


        ' The mediator name is stored only when rbVirtual is unchecked. FlagN2 takes one of two
        ' A.j.aaos values according to the button.
        If rbVirtual.Checked = True Then

            oBrdwordMast.DataBMeetMas_Word.FlagN2 = A.j.aaos(687276)  'copy this no at resolusion focus header
        Else
            oBrdwordMast.DataBMeetMas_Word.FlagN2 = A.j.aaos(687284)  ' copy this no at resolusion focus header
            oBrdwordMast.DataBMeetMas_Word.FlagC1 = txtMediatorName.Text
        End If
        ' Each date or time is stored only when its picker is checked. Isvalid requires the
        ' meeting date, the chairman time and the notice date. The previous-meeting date and
        ' dtpTimeNotice may be left unchecked. The notice date is stored in FlagN1, and
        ' dtpTimeNotice in EndTimeMeeting.
        If dtpMeetDate.Checked Then
            oBrdwordMast.DataBMeetMas_Word.Dateofmeeting = DateToNumber(dtpMeetDate.Value)
        End If

        If dtpPreMeetDate.Checked Then
            oBrdwordMast.DataBMeetMas_Word.Dateofprvmeeting = DateToNumber(dtpPreMeetDate.Value)
        End If

        If dtpMeetNoticeDte.Checked Then
            oBrdwordMast.DataBMeetMas_Word.FlagN1 = DateToNumber(dtpMeetNoticeDte.Value)
        End If

        If dtpChairManTime.Checked Then
            oBrdwordMast.DataBMeetMas_Word.Timeofmeeting = TimeToNumber(dtpChairManTime.Value)
        End If

        If dtpTimeNotice.Checked Then
            oBrdwordMast.DataBMeetMas_Word.EndTimeMeeting = TimeToNumber(dtpTimeNotice.Value)
        End If
        oBrdwordMast.AddBMeetMas_Word()
    End Sub
    ''' <summary>
    ''' Queues one entry per dgvPresent row, with Id and DirectorID taken from separate columns. The
    ''' four checkbox cells each pick one of two A.j.re values through IIf. IIf evaluates both
    ''' branches, which is harmless here because they are constants.
    ''' </summary>
    Private Sub getValueDirPresent()

        For Cnt As Integer = A.j.re(687292) To dgvPresent.Rows.Count - A.j.re(687296) Step A.j.re(687364)
            oBrdwordMast.DataDirpresent_Word.Id = A.ea.vxv(dgvPresent.Rows(Cnt).Cells(A.k.sj(914388)).Value, A.k.sj(220912))
            oBrdwordMast.DataDirpresent_Word.DirectorID = A.ea.vxv(dgvPresent.Rows(Cnt).Cells(A.k.sj(914418)).Value, A.k.sj(220912))
            oBrdwordMast.DataDirpresent_Word.Attend = IIf(dgvPresent.Rows(Cnt).Cells(A.k.sj(914212)).Value = (A.j.re(687300) <> 0), A.j.re(687308), A.j.re(687312))
            oBrdwordMast.DataDirpresent_Word.Isnotentitled = IIf(dgvPresent.Rows(Cnt).Cells(A.k.sj(914233)).Value = (A.j.re(687316) <> 0), A.j.re(687324), A.j.re(687328))
            oBrdwordMast.DataDirpresent_Word.Isfirstmeeting = IIf(dgvPresent.Rows(Cnt).Cells(A.k.sj(914313)).Value = (A.j.re(687332) <> 0), A.j.re(687340), A.j.re(687344))
            oBrdwordMast.DataDirpresent_Word.Ischairman = IIf(dgvPresent.Rows(Cnt).Cells(A.k.sj(914359)).Value = (A.j.re(687348) <> 0), A.j.re(687356), A.j.re(687360))
            oBrdwordMast.AddDirpresent_Word()
        Next

    End Sub
    ''' <summary>
    ''' The Id column read here is the same one DeleteRecord checks to tell rows that are already
    ''' stored from rows added only in the grid.
    ''' </summary>
    Private Sub getValueOtherInvite()
        For Cnt As Integer = A.j.re(687368) To dgvDelegate.Rows.Count - A.j.re(687372) Step A.j.re(687376)
            oBrdwordMast.DataOtherInvite_Word.DelegateName = A.ea.vxv(dgvDelegate.Rows(Cnt).Cells(A.k.sj(913531)).Value, A.k.sj(244065))
            oBrdwordMast.DataOtherInvite_Word.DelegateDesing = A.ea.vxv(dgvDelegate.Rows(Cnt).Cells(A.k.sj(913554)).Value, A.k.sj(244065))
            oBrdwordMast.DataOtherInvite_Word.Id = A.ea.vxv(dgvDelegate.Rows(Cnt).Cells(A.k.sj(913583)).Value, A.k.sj(220912))
            oBrdwordMast.AddOtherInvite_Word()
        Next

    End Sub
    ''' <summary>
    ''' First every row of the resolution table in ds is queued again with its own Id and the
    ''' DeleteRow value. Then each item now in TreeView1 is queued as a new row, so the stored list
    ''' is rewritten from the current items.
    ''' </summary>
    Private Sub getValueMeetResolList()

        If Not ds Is Nothing Then
            If ds.Tables(A.k.sj(916379)) IsNot Nothing Then
                For Each dr As DataRow In ds.Tables(A.k.sj(916379)).Rows

                    oBrdwordMast.DataMeetResollist_Word.Id = A.ea.vxv(dr.Item(A.k.sj(220813)), A.k.sj(220912))
                    oBrdwordMast.DataMeetResollist_Word.DeleteRow = A.j.re(687380)
                    oBrdwordMast.AddMeetResollist_Word()
                Next
            End If
        End If
        Dim intResolNo As Integer = A.j.re(687384)
        For Each lsvLsit As ListViewItem In TreeView1.Items

            ' intResolNo grows by the same step for each item, so FlagN1 records each resolution's
            ' position in TreeView1's order.
            intResolNo += A.j.re(687388)
            oBrdwordMast.DataMeetResollist_Word.ResolutionID = Val(lsvLsit.SubItems(A.j.re(687392)).Text)
            oBrdwordMast.DataMeetResollist_Word.Id = A.j.re(687396)
            oBrdwordMast.DataMeetResollist_Word.FlagN1 = intResolNo
            oBrdwordMast.AddMeetResollist_Word()
        Next

    End Sub

#End Region

#Region "Validation"
    ''' <summary>
    ''' Has no declared return type, so it returns Object and btnSave_Click tests it as Boolean. The
    ''' checks run in a fixed order, and only the first failure shows a message and moves focus.
    ''' </summary>
    Function Isvalid()
        Isvalid = (A.j.re(687400) <> 0)
        Dim blnIsValidPresAppear As Boolean = A.j.re(687404) <> 0
        Dim blIsValidDelAppear As Boolean = A.j.re(687408) <> 0
        For Each row As DataGridViewRow In dgvPresent.Rows

            ' And evaluates both sides. Once a flag has changed, its first operand no longer
            ' matches, so the flag keeps its new value for the remaining rows.
            If blnIsValidPresAppear = (A.j.re(687412) <> 0) And row.Cells(A.j.re(687416)).Value = (A.j.re(687420) <> 0) Then
                blnIsValidPresAppear = A.j.re(687428) <> 0
            End If
            If blIsValidDelAppear = (A.j.re(687432) <> 0) And row.Cells(A.j.re(687436)).Value = (A.j.re(687440) <> 0) Then
                blIsValidDelAppear = A.j.re(687448) <> 0
            End If

        Next

        If Not blnIsValidPresAppear Then
            Dim display As DialogResult
            display = MessageBox.Show(A.k.sj(916779), A.dy.vvc, CType(A.j.re(687452), MessageBoxButtons), CType(A.j.re(687456), MessageBoxIcon))
            dgvPresent.Focus()
        ElseIf Not blIsValidDelAppear Then
            Dim display As DialogResult
            display = MessageBox.Show(A.k.sj(916864), A.dy.vvc, CType(A.j.re(687460), MessageBoxButtons), CType(A.j.re(687464), MessageBoxIcon))
            dgvPresent.Focus()

        ElseIf Not dtpMeetDate.Checked Then
            Dim display As DialogResult
            display = MessageBox.Show(A.k.sj(916899), A.dy.vvc, CType(A.j.re(687468), MessageBoxButtons), CType(A.j.re(687472), MessageBoxIcon))
            dtpMeetDate.Focus()
        ElseIf Not dtpChairManTime.Checked Then
            Dim display As DialogResult
            display = MessageBox.Show(A.k.sj(916954), A.dy.vvc, CType(A.j.re(687476), MessageBoxButtons), CType(A.j.re(687480), MessageBoxIcon))
            dtpChairManTime.Focus()
        ElseIf Not dtpMeetNoticeDte.Checked Then
            Dim display As DialogResult
            display = MessageBox.Show(A.k.sj(917009), A.dy.vvc, CType(A.j.re(687484), MessageBoxButtons), CType(A.j.re(687488), MessageBoxIcon))
            dtpMeetNoticeDte.Focus()

        ElseIf txtPlace.Text.Trim = "" Then
            Dim display As DialogResult
            display = MessageBox.Show(A.k.sj(917064), A.dy.vvc, CType(A.j.re(687500), MessageBoxButtons), CType(A.j.re(687504), MessageBoxIcon))
            txtPlace.Focus()
        Else
            ' DateTime.Compare is negative when the meeting date is earlier than the
            ' previous-meeting date and zero when they are equal. Its result is compared with an
            ' A.j.re value. Exit Function leaves Isvalid at its starting value, so the save is
            ' refused.
            If dtpPreMeetDate.Checked Then
                If DateTime.Compare(dtpMeetDate.Value, dtpPreMeetDate.Value) <= A.j.re(687508) Then
                    Dim display As DialogResult
                    display = MessageBox.Show(A.k.sj(917121), A.dy.vvc, CType(A.j.re(687512), MessageBoxButtons), CType(A.j.re(687516), MessageBoxIcon))
                    dtpPreMeetDate.Focus()
                    Exit Function
                End If
            End If
            If rbNotAvail.Checked And txtMediatorName.Text.Trim = "" Then
                Dim display As DialogResult
                display = MessageBox.Show(A.k.sj(917242), A.dy.vvc, CType(A.j.re(687528), MessageBoxButtons), CType(A.j.re(687532), MessageBoxIcon))
                txtMediatorName.Focus()
                Exit Function
            End If
            ' Isvalid gets its passing value only here, after every earlier check has been passed.
            Isvalid = (A.j.re(687536) <> 0)
        End If

    End Function

#End Region

    ''' <summary>
    ''' The confirmation shows a value from the clicked delegate row. A row whose Id equals
    ''' A.j.re(687556) is only removed from the grid. Any other row is removed only after
    ''' DeleteExistingRecord reports success.
    ''' </summary>
    Private Sub DeleteRecord(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuDelete.Click
        Try
            ' If RowIndex does not address a row, Rows(RowIndex) throws. The outer Catch ends the
            ' attempt, and RowIndex is still reset below.
            If MessageBox.Show(A.k.sj(917303), A.dy.vvc & A.k.sj(917376) & Convert.ToString(dgvDelegate.Rows(RowIndex).Cells(A.j.re(687540)).Value) & A.k.sj(284462), CType(A.j.re(687544), MessageBoxButtons), CType(A.j.re(687548), MessageBoxIcon)) = A.j.re(687552) Then
                Try
                    Dim id As Integer = A.ea.vxv(dgvDelegate.Rows(RowIndex).Cells(A.k.sj(913583)).Value, A.k.sj(220912))
                    If id = A.j.re(687556) Then
                        dgvDelegate.Rows.RemoveAt(RowIndex)
                    Else
                        Dim blnInsert As Boolean
                        blnInsert = DeleteExistingRecord(id)
                        If blnInsert = True Then
                            dgvDelegate.Rows.RemoveAt(RowIndex)
                        End If
                    End If

                Catch ex As Exception
                    RowIndex = A.j.re(687560)
                End Try
            End If
        Catch ex As Exception

        End Try
        RowIndex = A.j.re(687564)
    End Sub

    ''' <summary>
    ''' Replaces oBrdwordMast with a new object holding just one delegate marked through DeleteRow.
    ''' It is written through the same AddBoardMeeting and Insert path as a save. blnIsDeleted is
    ''' overwritten only after a successful Insert. A failed Insert or an exception returns its
    ''' starting value, and DeleteRecord then keeps the grid row.
    ''' </summary>
    Private Function DeleteExistingRecord(ByVal id As Long) As Boolean
        Dim blnIsDeleted As Boolean
        Try
            blnIsDeleted = A.j.re(687568) <> 0
            oBrdwordMast = New BoardMeeting_Word_BLL
            oException = BrasatiaException.BrasatiaException.getNewObject
            oBrdwordMast.DataOtherInvite_Word.Id = id
            oBrdwordMast.DataOtherInvite_Word.DeleteRow = A.j.re(687572)
            oBrdwordMast.AddForDeleteOtherInvite_Word()
            oBrdwordMast.AddBoardMeeting()
            If oBrdwordMast.Insert(oException, A.dy.vvs) Then
                Application.DoEvents()

                Dim display As DialogResult
                display = MessageBox.Show(A.k.sj(917421), A.dy.vvc, CType(A.j.re(687576), MessageBoxButtons), CType(A.j.re(687580), MessageBoxIcon))
                blnIsDeleted = A.j.re(687584) <> 0
            Else
                Application.DoEvents()
                Dim display As DialogResult
                display = MessageBox.Show(oException.DatabaseError, A.dy.vvc, CType(A.j.re(687588), MessageBoxButtons), CType(A.j.re(687592), MessageBoxIcon))
            End If
        Catch ex As Exception

        End Try
        Return blnIsDeleted
    End Function

#Region "Context "
    ''' <summary>
    ''' Records the row of the last clicked cell for the context-menu delete. Header clicks give a
    ''' negative index.
    ''' </summary>
    Private Sub dgvDelegate_CellMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgvDelegate.CellMouseClick
        RowIndex = e.RowIndex
    End Sub

    Private Sub dgvDelegate_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgvDelegate.MouseClick
        ' menureject opens at the click point only for the mouse button that matches this A.j.re
        ' value.
        If e.Button = A.j.re(687596) Then
            menureject.Show(dgvDelegate, e.Location)
        End If
    End Sub

#End Region

End Class
