Imports BrasatiaException.BrasatiaException
Imports System.Windows.Forms.DialogResult, System.IO.Stream
Imports BrasatiaException.BrasatiaException.StatusCodes
Imports System.IO
Imports System.Data.OleDb
Imports W23ACBLL
Imports System.Math
Imports System.Convert
Imports WebControlCS.UtilHelper

Partial Public Class frm_ExtractMinutBM
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the board meetings for the year. subloadCommiteeData and subBodyPartDetail both
    ''' replace it, and loadprivmeetdate reads its "meet_code" table.
    ''' </summary>
    Private ds_CommiteeMeeting As DataSet
    ''' <summary>
    ''' Read for its "board_meeting_data", "RelationSelct" and "NewMeeting" tables. Nothing in this
    ''' class assigns it, so every reader checks it and the table for Nothing before use.
    ''' </summary>
    Private ds_Commitee As DataSet
    ''' <summary>
    ''' Filled by subLoadResolutionMas and read by subComboBoardMeeting. Its "Resolution" table is
    ''' the source of every entry in the available list.
    ''' </summary>
    Private ds_ResolutionMas As DataSet
    ''' <summary>
    ''' Sent as the financial year in AddNewMaster, as FlagN3 in AddnewCommitee, and as the second
    ''' argument to both GetRecord1 calls.
    ''' </summary>
    Private mReportYear As Integer
    Private ObjData As W23ACBLL.Commitee_BLL
    Private objDataRes As W23ACBLL.WordUtility_BLL
    Private objDesigMaster As W23ACBLL.DesignationMaster
    Private ds_designationList As DataSet
    Private ds_BoardMeet As DataSet
    Private objBmaster As W23ACBLL.BoardMaster_BLL
    Private objException As BrasatiaException.BrasatiaException
    ''' <summary>
    ''' Zero means the meeting has not been saved yet. Save takes the new key from
    ''' objException.InsertedId after the first insert, and LinkLabelExistMeet_Click sets it back to
    ''' zero.
    ''' </summary>
    Private mBoardMeetID As Integer
    Private frmWait As frm_wait
    Private objData_Word As W23ACBLL.BoardMeeting_Word_BLL
    ''' <summary>
    ''' Only its "cmbbind" table is used, by loadmeetcode, to turn a stored meeting key into display
    ''' text.
    ''' </summary>
    Private ds_NewMeetingcode As DataSet
    ''' <summary>
    ''' Set from the clicked row index by DataGridView_committer_CellMouseClick.
    ''' </summary>
    Private mSelectedIndex As Integer

    Friend WithEvents ButtonX1 As System.Windows.Forms.Button
    Friend WithEvents TextBoxX1 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxEx1 As WebControl.WebCombo
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker3 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DTmTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents CheckBoxX2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxX3 As System.Windows.Forms.CheckBox
    Friend WithEvents txtadjurnpalce As System.Windows.Forms.TextBox
    Friend WithEvents lstRelationAvl As WebControl.WebListView
    Friend WithEvents ListViewEx1 As System.Windows.Forms.ListView
    Friend WithEvents LabelX20 As System.Windows.Forms.Label
    Friend WithEvents txtsearchopt As System.Windows.Forms.TextBox
    Friend WithEvents LinkLabelExistMeet As System.Windows.Forms.LinkLabel
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents btnLoadMeeting As System.Windows.Forms.Button
    Friend WithEvents btnLoadCommittee As System.Windows.Forms.Button
    Friend WithEvents btnShowResolution As System.Windows.Forms.Button
    Friend WithEvents btnRefresh As System.Windows.Forms.Button


#Region "Functions"
    ''' <summary>
    ''' Copies each row of "board_meeting_data" into the controls. Every row overwrites the same
    ''' controls, so with several rows the last one wins. The button reads "Edit" whenever the table
    ''' exists, even if it has no rows.
    ''' </summary>
    Private Sub subloadBoardMeetingData() Handles btnLoadMeeting.Click
        Dim dr As DataRow
        If ds_Commitee IsNot Nothing AndAlso ds_Commitee.Tables("board_meeting_data") IsNot Nothing Then
            ButtonX1.Text = "Edit"
            For Each dr In ds_Commitee.Tables("board_meeting_data").Rows
                TextBoxX1.Text = NullToString(dr("details"))
                ' A missing meet_code becomes "0", so the lookup searches for pkid=0.
                ComboBoxEx1.Text = loadmeetcode(NullToValue(dr("meet_code"), "0"))
                ' A date picker is filled and ticked only when its column holds a value; otherwise
                ' it keeps its current state.
                If HasValue(dr("meet_date")) Then
                    DateTimePicker1.Value = NumberToDate(NullToString(dr("meet_date")))
                    DateTimePicker1.Checked = 1
                End If
                If HasValue(dr("next_meet_date")) Then
                    DateTimePicker2.Value = NumberToDate(NullToString(dr("next_meet_date")))
                    DateTimePicker2.Checked = 1
                End If
                If HasValue(dr("meet_stdate")) Then
                    DateTimePicker3.Value = NumberToDate(NullToString(dr("meet_stdate")))
                    DateTimePicker3.Checked = 1
                End If
                ' The time is applied only when the stored number is above 1. Today's date and the
                ' converted time text are joined into one string, which VB then converts to the
                ' Date the picker needs.
                If NullToValue(dr("meet_sttime"), "0") > 1 Then
                    DTmTime.Value = Date.Now.Date & " " & NumberToTime(NullToString(dr("meet_sttime")))
                    DTmTime.Checked = 1
                End If

                ' Ticking CheckBoxX3 here also raises its CheckedChanged event, so
                ' subLoadResolutionMas reloads the resolution master as a side effect of loading a
                ' meeting.
                If NullToString(dr("incorpor_mid")) = "A" Then
                    Me.CheckBoxX3.Checked = 1
                    txtadjurnpalce.Text = NullToString(dr("adjourn_palce"))
                    txtadjurnpalce.Visible = 1
                End If
            Next


        End If
    End Sub
    ''' <summary>
    ''' Builds the caption "code Of date other" for the row whose pkid matches. The last part is
    ''' myothenmeetingcode when it is not blank, otherwise myothenmeeting. If the dataset, the table
    ''' or the row is missing, the function ends with no Return and so yields Nothing.
    ''' </summary>
    Private Function loadmeetcode(ByVal meetcode As Integer) As String
        If Not ds_NewMeetingcode Is Nothing Then
            If Not ds_NewMeetingcode.Tables("cmbbind") Is Nothing Then
                Dim drrows As DataRow()
                ' meetcode is an Integer, so the filter always compares pkid with a plain number,
                ' for example "pkid=7".
                drrows = ds_NewMeetingcode.Tables("cmbbind").Select("pkid=" & meetcode)
                If drrows.Length > 0 Then
                    ' ProperCase capitalises the first letter of each word and lowers the rest, so
                    ' "BM1 OF 01/04/2020 BOARD" becomes "Bm1 Of 01/04/2020 Board". IIf evaluates
                    ' both branches before it picks one.
                    Return StrConv(NullToString(drrows(0)("mymeetingcode")) & " Of " & NullToString(drrows(0)("mymeetingdate")) & " " & IIf(NullToString(drrows(0)("myothenmeetingcode")).Trim.Length > 0, NullToString(drrows(0)("myothenmeetingcode")).Trim, NullToString(drrows(0)("myothenmeeting")).Trim), VbStrConv.ProperCase)

                End If
            End If
        End If

    End Function

    ''' <summary>
    ''' Replaces ds_CommiteeMeeting with the board meetings for GlobalVariable.GnFYear. The business
    ''' object is dropped straight after the call.
    ''' </summary>
    Private Sub subloadCommiteeData() Handles btnLoadCommittee.Click
        ObjData = New W23ACBLL.Commitee_BLL
        ds_CommiteeMeeting = ObjData.GetDataBoardMeeting(GlobalVariable.GnFYear)
        ObjData = Nothing

    End Sub
    ''' <summary>
    ''' Returns prvmeetdate for the matching pkid. The result is "" when the dataset, the table or
    ''' the row is missing, and "0" when the field is null.
    ''' </summary>
    Private Function loadprivmeetdate(ByVal meetcode As Integer) As String
        Dim drrows As DataRow()
        Dim meetdate As String = ""
        If Not ds_CommiteeMeeting Is Nothing Then
            If Not ds_CommiteeMeeting.Tables("meet_code") Is Nothing Then
                drrows = ds_CommiteeMeeting.Tables("meet_code").Select("pkid=" & meetcode)
                If drrows.Length > 0 Then
                    meetdate = NullToValue(drrows(0)("prvmeetdate"), "0")

                End If
            End If
        End If


        Return meetdate
    End Function

#End Region

#Region " ResolutionMaster "

    ''' <summary>
    ''' Runs on every change of CheckBoxX3, ticking and unticking alike. Each time it fetches a
    ''' fresh resolution master and replaces ds_ResolutionMas.
    ''' </summary>
    Private Sub subLoadResolutionMas() Handles CheckBoxX3.CheckedChanged
        objDataRes = New W23ACBLL.WordUtility_BLL
        ds_ResolutionMas = objDataRes.GetResolutionMas()
        objDataRes = Nothing
    End Sub
#End Region

#Region "subCombocommitee"

    ''' <summary>
    ''' Rebuilds both lists from the resolution master. Every resolution goes into lstRelationAvl. A
    ''' resolution with matching "RelationSelct" rows is coloured green and copied into ListViewEx1
    ''' once per match, so two matching rows produce two entries.
    ''' </summary>
    Private Sub subComboBoardMeeting() Handles btnShowResolution.Click
        Dim Item As ListViewItem
        Dim Item1 As ListViewItem
        Dim DR As DataRow
        Dim ChkRow As DataRow()
        Dim DR1 As DataRow
        If Not ds_ResolutionMas Is Nothing Then
            If Not ds_ResolutionMas.Tables("Resolution") Is Nothing Then

                ' Both lists are cleared first, so clicking the button again does not add
                ' duplicates.
                lstRelationAvl.Items.Clear()
                Me.ListViewEx1.Items.Clear()

                For Each DR In ds_ResolutionMas.Tables("Resolution").Rows
                    Item = lstRelationAvl.Items.Add(NullToString(DR("id")))
                    Dim SUB1 As ListViewItem.ListViewSubItem = Item.SubItems.Add(NullToString(DR("extraetext")))
                    Dim SUB2 As ListViewItem.ListViewSubItem = Item.SubItems.Add(NullToString(DR("only_committee")))
                    If Not ds_Commitee Is Nothing Then
                        If Not ds_Commitee.Tables("RelationSelct") Is Nothing Then
                            ' The id text is put into the filter without quotes, so FlagN1 is
                            ' compared as a number, for example "FlagN1=12".
                            ChkRow = ds_Commitee.Tables("RelationSelct").Select("FlagN1=" & NullToString(DR("id")))

                            For Each DR1 In ChkRow
                                Item.ForeColor = Color.Green
                                Item1 = Me.ListViewEx1.Items.Add(NullToString(DR("id")))
                                Dim SUB11 As ListViewItem.ListViewSubItem = Item1.SubItems.Add(NullToString(DR("extraetext")))
                                Dim SUB21 As ListViewItem.ListViewSubItem = Item1.SubItems.Add(NullToString(DR("only_committee")))
                                ' Both branches of the IIf are "", so the fourth column is always
                                ' empty whatever mid holds.
                                Dim SUB31 As ListViewItem.ListViewSubItem = Item1.SubItems.Add(IIf(HasValue(DR1("mid")), "", ""))

                            Next


                        Else
                            ' With no selection table, the available item still gets an empty
                            ' fourth column, so every row ends up with the same number of columns.
                            Dim SUB12 As ListViewItem.ListViewSubItem = Item.SubItems.Add(IIf(HasValue(""), "", ""))
                        End If

                    Else
                        ' Same empty fourth column when ds_Commitee itself is missing.
                        Dim SUB13 As ListViewItem.ListViewSubItem = Item.SubItems.Add(IIf(HasValue(""), "", ""))

                    End If
                Next
            End If
        End If
        ' Shows the count of chosen resolutions; for example, three items give "Total:3:".
        Me.LabelX20.Text = "Total:" & CStr(Me.ListViewEx1.Items.Count) & ":"
        ShowColumnText(lstRelationAvl)
        ShowColumnText(Me.ListViewEx1)

    End Sub

#End Region
#Region " Show Data For Edit "
    ''' <summary>
    ''' Reloads the committee meetings, the designation list and the board master for
    ''' GlobalVariable.GnFYear and mReportYear. Load errors are passed into objException.
    ''' </summary>
    Private Sub subBodyPartDetail() Handles btnRefresh.Click
        ObjData = New W23ACBLL.Commitee_BLL
        ds_CommiteeMeeting = ObjData.GetRecord1(GlobalVariable.GnFYear, mReportYear, objException)

        ObjData = Nothing

        objDesigMaster = New W23ACBLL.DesignationMaster
        ds_designationList = objDesigMaster.GetDesigList
        objDesigMaster = Nothing

        objBmaster = New W23ACBLL.BoardMaster_BLL
        ds_BoardMeet = objBmaster.GetRecord1(GlobalVariable.GnFYear, mReportYear, objException)
        objBmaster = Nothing
    End Sub
#End Region
    ''' <summary>
    ''' Enables dropping and multiple selection on both lists.
    ''' </summary>
    Private Sub frm_ExtractMultyCommitee_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        WindowState = FormWindowState.Normal
        lstRelationAvl.AllowDrop = True
        lstRelationAvl.MultiSelect = True
        ListViewEx1.AllowDrop = True
        ListViewEx1.MultiSelect = True

    End Sub

    Private Sub Cancel_Button_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Cancel_Button.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Sets e.Cancel to False. No Handles clause ties this method to any control.
    ''' </summary>
    Private Sub DataGridView_committer_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs)

        e.Cancel = 0
    End Sub

    ''' <summary>
    ''' Same as DataGridView_committer_DataError, and it is likewise not bound by a Handles clause.
    ''' </summary>
    Private Sub DataGridView_committer_DataError1(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs)

        e.Cancel = 0
    End Sub

    Private Sub DataGridView_committer_KeyDown(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtsearchopt.KeyDown

    End Sub

    ''' <summary>
    ''' On each key release in the search box, every selection is cleared, then column 1 of
    ''' lstRelationAvl is searched for the typed text. Key code 40 is the Down arrow, which moves
    ''' focus into the list so the user can keep going from the keyboard.
    ''' </summary>
    Private Sub DataGridView_committer_KeyUp(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtsearchopt.KeyUp
        Call InitializeListView()
        Dim ObjList As New SearchListview
        ObjList.Search(lstRelationAvl, txtsearchopt.Text, 1)

        If eventArgs.KeyCode = 40 Then
            Call lstRelationAvl.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Deselecting every item first means only the current search's match is left selected.
    ''' </summary>
    Private Sub InitializeListView()

        Dim LVI As ListViewItem

        For Each LVI In lstRelationAvl.Items
            LVI.Selected = 0
        Next

    End Sub

    ''' <summary>
    ''' Isvalid shows its own warning and sets focus, so this handler only has to call Save when it
    ''' returns True.
    ''' </summary>
    Private Sub ButtonX1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ButtonX1.Click

        If Isvalid() Then


            Call Save()

        End If
    End Sub
#Region "Save()"
    ''' <summary>
    ''' Stages the master row, then the deletions and new resolution rows, then calls
    ''' AddBoardMeeting, and writes everything with a single Insert call. A fresh objException is
    ''' created each time, so InsertedId and DatabaseError refer to this save only.
    ''' </summary>
    Private Sub Save()
        Dim flgNew As Boolean = 0
        frmWait = New frm_wait
        frmWait.Show()
        ' DoEvents lets the wait form paint before the database calls hold the UI thread.
        System.Windows.Forms.Application.DoEvents()
        objData_Word = New W23ACBLL.BoardMeeting_Word_BLL
        objException = getNewObject()
        AddNewMaster()
        AddNewCommitteeData()
        objData_Word.AddBoardMeeting()
        If objData_Word.Insert(objException, GlobalVariable.gblnSingleCoUser) = True Then
            ' A zero ID means a new meeting, so the inserted key is kept for later saves. For an
            ' existing meeting, the pkid of the first "NewMeeting" row is sent to WordUtility_BLL
            ' with DelFlag 0.
            If mBoardMeetID = 0 Then

                mBoardMeetID = objException.InsertedId
                flgNew = 1

            Else
                flgNew = 0
                If Not ds_Commitee Is Nothing Then
                    If Not ds_Commitee.Tables("NewMeeting") Is Nothing Then
                        If ds_Commitee.Tables("NewMeeting").Rows.Count > 0 Then
                            Dim objgen As New W23ACBLL.WordUtility_BLL
                            objgen.Data_NodeTagData.ID = NullToValue(ds_Commitee.Tables("NewMeeting").Rows(0)("pkid"), "0")
                            objgen.Data_NodeTagData.DelFlag = 0
                            objgen.AddNodeTagData()
                            objgen.InsertNodeTagDataComp(objException, GlobalVariable.gblnSingleCoUser)

                        End If
                    End If
                End If

            End If
            ' The form reloads, then the document for mBoardMeetID is opened, before the wait form
            ' closes and the success message shows.
            Call subShowDataForEdit()
            Call OpenWordDoc(mBoardMeetID)
            frmWait.Close()
            System.Windows.Forms.Application.DoEvents()
            If flgNew Then

                MessageBox.Show("Record Save Sucessfully", Msg_Caption, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                Dim DR As DialogResult = MessageBox.Show("Record Updated Sucessfully", Msg_Caption, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If


        Else
            frmWait.Close()
            System.Windows.Forms.Application.DoEvents()
            MessageBox.Show(objException.DatabaseError, Msg_Caption, MessageBoxButtons.OK, MessageBoxIcon.Error)

        End If
        ' The link to start another meeting is shown whether or not the save succeeded.
        LinkLabelExistMeet.Visible = 1
    End Sub
    ''' <summary>
    ''' Requires objBmaster to exist already, as subsaveCommitee creates it just before the call. It
    ''' stages a board row with Id 0, linked to the meeting through FlagN2 and to the year through
    ''' FlagN3. The meeting date is set only when DateTimePicker1 is ticked.
    ''' </summary>
    Private Sub AddnewCommitee()
        objBmaster.DataBoard.Id = 0
        objBmaster.DataBoard.FlagN2 = mBoardMeetID
        objBmaster.DataBoard.FlagN3 = mReportYear
        objBmaster.DataBoard.BoardName = ""
        If DateTimePicker1.Checked Then objBmaster.DataBoard.MeetingDate = ToInt64(DateToNumber(DateTimePicker1.Value))
        objBmaster.DataBoard.TypeofMeeting = 0
        objBmaster.AddDataCommitee()
    End Sub

    ''' <summary>
    ''' Any exception is caught; the wait form is closed and the error message is shown.
    ''' </summary>
    Private Sub subsaveCommitee()
        Try
            frmWait = New frm_wait
            frmWait.Show()
            objException = getNewObject()
            objBmaster = New W23ACBLL.BoardMaster_BLL

            Call AddnewCommitee()

            objBmaster.AddBoardList()
            If objBmaster.Insert(objException, GlobalVariable.gblnSingleCoUser) = True Then

                frmWait.Close()
                System.Windows.Forms.Application.DoEvents()
                Dim DR As DialogResult = MessageBox.Show("Record Save Sucessfully", Msg_Caption, MessageBoxButtons.OK, MessageBoxIcon.Information)


            Else
                frmWait.Close()
                System.Windows.Forms.Application.DoEvents()
                Dim DR As DialogResult = MessageBox.Show(objException.DatabaseError, Msg_Caption, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            If frmWait IsNot Nothing AndAlso Not frmWait.IsDisposed Then frmWait.Close()
            System.Windows.Forms.Application.DoEvents()
            MessageBox.Show(ex.Message, Msg_Caption, MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try
    End Sub
    ''' <summary>
    ''' Id is mBoardMeetID, so zero stages a new master row and any other value refers to the saved
    ''' one.
    ''' </summary>
    Private Sub AddNewMaster()
        objData_Word.DataBMeetMas_Word.Id = mBoardMeetID
        objData_Word.DataBMeetMas_Word.FYear = mReportYear
        objData_Word.DataBMeetMas_Word.place = TextBoxX1.Text
        ' With no item selected, SelectedIndex is -1 and FlagC3 is left unset.
        If ComboBoxEx1.SelectedIndex >= 0 Then objData_Word.DataBMeetMas_Word.FlagC3 = NullToValue(ComboBoxEx1.ItemData(ComboBoxEx1.SelectedIndex), "0")

        ' FlagN2 is 41 when CheckBoxX2 is ticked. Otherwise it is 42, and the adjournment place is
        ' stored in FlagC1, even when that place is empty.
        If CheckBoxX2.Checked Then
            objData_Word.DataBMeetMas_Word.FlagN2 = 41
        Else
            objData_Word.DataBMeetMas_Word.FlagN2 = 42
            objData_Word.DataBMeetMas_Word.FlagC1 = txtadjurnpalce.Text
        End If

        ' Each date is stored only when its picker is ticked. DateTimePicker3 goes into FlagN1 as
        ' a Double, while the other dates are stored as Int64.
        If DateTimePicker1.Checked Then objData_Word.DataBMeetMas_Word.Dateofmeeting = ToInt64(DateToNumber(DateTimePicker1.Value))
        If DateTimePicker2.Checked Then objData_Word.DataBMeetMas_Word.Dateofprvmeeting = ToInt64(DateToNumber(DateTimePicker2.Value))
        If DateTimePicker3.Checked Then objData_Word.DataBMeetMas_Word.FlagN1 = ToDouble(DateToNumber(DateTimePicker3.Value))
        If DTmTime.Checked Then objData_Word.DataBMeetMas_Word.Timeofmeeting = ToInt64(TimeToNumber(DTmTime.Value))

        objData_Word.DataBMeetMas_Word.FlagN3 = 0
        objData_Word.AddBMeetMas_Word()

    End Sub
    ''' <summary>
    ''' Marks every saved resolution row, found by its mid, for deletion. It then adds each item of
    ''' ListViewEx1 as a new row with Id 0, so each save replaces the whole list rather than editing
    ''' it.
    ''' </summary>
    Private Sub AddNewCommitteeData()
        If Not ds_Commitee Is Nothing Then
            If Not ds_Commitee.Tables("RelationSelct") Is Nothing Then

                For Each dr As DataRow In ds_Commitee.Tables("RelationSelct").Rows

                    objData_Word.DataMeetResollist_Word.Id = NullToValue(dr("mid"), "0")
                    objData_Word.DataMeetResollist_Word.DeleteRow = 1
                    objData_Word.AddMeetResollist_Word()

                Next
            End If
        End If
        Dim cntr As Integer = 0

        For Each itm As ListViewItem In ListViewEx1.Items
            cntr += 1
            ' The resolution ID is read from the first column with Val. Val takes the leading
            ' digits and gives 0 when there are none, for example "12a" gives 12 and "abc" gives
            ' 0.
            objData_Word.DataMeetResollist_Word.ResolutionID = Val(itm.SubItems(0).Text)
            objData_Word.DataMeetResollist_Word.Id = 0
            ' FlagN1 stores the 1-based position in ListViewEx1, so three items are saved as 1, 2
            ' and 3 in their on-screen order.
            objData_Word.DataMeetResollist_Word.FlagN1 = cntr
            objData_Word.AddMeetResollist_Word()

        Next

    End Sub
    ''' <summary>
    ''' Checks the fields in a fixed order and stops at the first failure, showing a warning and
    ''' moving focus there. The order is meeting date, time, DateTimePicker3, the TextBoxX1 text,
    ''' the DateTimePicker2 comparison or the adjournment place, and finally at least one chosen
    ''' resolution.
    ''' </summary>
    Public Function Isvalid()
        Dim blnValid As Boolean = False
        If Not DateTimePicker1.Checked Then
            MessageBox.Show("PLease Select Date of Board Meeting", Msg_Caption, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            DateTimePicker1.Focus()
        ElseIf Not DTmTime.Checked Then
            Dim dr As System.Windows.Forms.DialogResult = MessageBox.Show("Please Select Meeting Time ", Msg_Caption, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            DTmTime.Focus()
        ElseIf Not DateTimePicker3.Checked Then
            Dim dr As System.Windows.Forms.DialogResult = MessageBox.Show("Please Select prevoius Meeting Date ", Msg_Caption, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            DateTimePicker3.Focus()
        ElseIf TextBoxX1.Text.Trim = "" Then
            Dim dr As System.Windows.Forms.DialogResult = MessageBox.Show("Please Select Meeting Code", Msg_Caption, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            TextBoxX1.Focus()
        Else
            If DateTimePicker2.Checked Then
                ' DateTimePicker2 must be strictly earlier than the meeting date. A meeting on 10
                ' March with DateTimePicker2 also on 10 March is rejected.
                If DateTimePicker1.Value <= DateTimePicker2.Value Then

                    Dim dr As System.Windows.Forms.DialogResult = MessageBox.Show("Meeting Code Prevoius Meeting Date is Greater  than  Date of Board Meeting", Msg_Caption, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    DateTimePicker2.Focus()
                    Return blnValid
                End If
            End If
            If CheckBoxX3.Checked And txtadjurnpalce.Text.Trim = "" Then
                MessageBox.Show("Please Enter Adjourn Place", Msg_Caption, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                txtadjurnpalce.Focus()
                Return blnValid
            End If
            ' The final rule is that ListViewEx1 must hold at least one resolution; the function
            ' returns True only when this passes.
            If ListViewEx1.Items.Count < 1 Then

                Dim dr As System.Windows.Forms.DialogResult = MessageBox.Show("Please Select one or More than one Resolution to be Included in catch of ""Resolution Passed in the Meeting of the Board and Committee of Director"" It cannot be empty!!Choose atleast one.", Msg_Caption, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                lstRelationAvl.Focus()
            Else
                blnValid = True
            End If
        End If
        Return blnValid

    End Function
    ''' <summary>
    ''' Stages the deletion of the other-invite row with key mid, then calls AddBoardMeeting and
    ''' Insert. It returns True only after a successful insert. It returns False after a database
    ''' error, and also after an exception, whose message is shown.
    ''' </summary>
    Private Function subdeleteotherinviteempwordmas(ByVal mid As Long) As Boolean
        Try
            subdeleteotherinviteempwordmas = False
            objData_Word = New W23ACBLL.BoardMeeting_Word_BLL
            objException = getNewObject()
            objData_Word.DataOtherInvite_Word.Id = mid
            objData_Word.DataOtherInvite_Word.DeleteRow = 1
            objData_Word.AddForDeleteOtherInvite_Word()
            objData_Word.AddBoardMeeting()

            If objData_Word.Insert(objException, GlobalVariable.gblnSingleCoUser) = True Then

                Application.DoEvents()
                Dim DR As DialogResult = MessageBox.Show("Record Deleted Sucessfully", Msg_Caption, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return True
            Else
                Application.DoEvents()
                Dim DR As DialogResult = MessageBox.Show(objException.DatabaseError, Msg_Caption, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Msg_Caption, MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try
    End Function
#End Region

    ''' <summary>
    ''' Keeps the clicked row index in mSelectedIndex. No Handles clause binds it to any control.
    ''' </summary>
    Private Sub DataGridView_committer_CellMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs)
        mSelectedIndex = e.RowIndex
    End Sub
    ''' <summary>
    ''' Setting the ID to zero before reloading puts the form back into new-meeting mode, so the
    ''' next Save inserts instead of updating.
    ''' </summary>
    Private Sub LinkLabelExistMeet_Click(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles LinkLabelExistMeet.Click
        mBoardMeetID = 0
        Call subShowDataForEdit()
        LinkLabelExistMeet.Visible = 0
    End Sub
    ''' <summary>
    ''' Copies only the first selected available item into ListViewEx1, with its first two columns,
    ''' and colours it green. Green marks an item already chosen, so choosing it again is refused
    ''' and the same resolution is not added twice.
    ''' </summary>
    Private Sub AdddRecord()
        If lstRelationAvl.SelectedItems.Count > 0 Then
            If lstRelationAvl.SelectedItems.Item(0).ForeColor = Color.Green Then
                Dim dr As System.Windows.Forms.DialogResult = MessageBox.Show("This Committee is already seleted")
            Else

                Dim Item As ListViewItem = ListViewEx1.Items.Add(lstRelationAvl.SelectedItems.Item(0).SubItems(0).Text)
                Dim Sub1 As ListViewItem.ListViewSubItem = Item.SubItems.Add(lstRelationAvl.SelectedItems.Item(0).SubItems(1).Text)
                lstRelationAvl.SelectedItems.Item(0).ForeColor = Color.Green


                Me.LabelX20.Text = "Total:" & CStr(Me.ListViewEx1.Items.Count) & ":"
                ShowColumnText(ListViewEx1)
                Call lstRelationAvl.Focus()
            End If

        End If
    End Sub
End Class
