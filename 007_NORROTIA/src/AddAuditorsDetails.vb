Imports W23ACEntity
Imports WebControlCS

''' <summary>
''' Lets the user build one grid row per April–March financial year of an auditor's tenure and hands
''' the rows back as a list of AudTenureDetaisADT1. SendOption must be called before the form loads:
''' it supplies the existing list, the auditor type that decides the type text in generated rows,
''' and the row number echoed back on Add. Load turns the list into rows. Fill rebuilds them either
''' from the first appointment date (Yes) or from the typed year count (No), and edits to date cells
''' cascade to later rows. Add validates the grid, converts it back into a list and passes it
''' through vsk.AudDetailsList before closing.
''' </summary>
Public Class AddAuditorsDetails

#Region "Declare Variables..."


    Private _objprogressbar As frm_wait

    Private _intRowIndex As Integer = 0
    Private _intCompanyId As Integer
    Private _Ds As DataSet
    Private _ds1 As DataSet


    ''' <summary>
    ''' The list received from the caller and read by Load; AssignAuditorDetails replaces it with a
    ''' new list built from the grid.
    ''' </summary>
    Private _arrAdtList As ArrayList
    Private _audrrAudDetail As AudTenureDetaisADT1
    ''' <summary>
    ''' The row number received in SendOption, passed back unchanged to vsk.AudDetailsList.
    ''' </summary>
    Private _status As Integer = 0
    ''' <summary>
    ''' While True, RowsAdded skips renumbering and CellValueChanged skips its cascades; it is set
    ''' around programmatic grid writes so those writes do not trigger further rewrites.
    ''' </summary>
    Private _isCboSelectionChange As Boolean = False
    ''' <summary>
    ''' Auditor type code: 1 puts "Individual", 2 "Other than Proprietored Firm" and 3 "Proprietored
    ''' Firm" into every generated row; any other value leaves the type cell empty.
    ''' </summary>
    Private _aud As Integer
#End Region



    Public Sub SendOption(ByVal Id As Integer, ByVal RowNo As Integer, ByVal AudrraudDetails As ArrayList, ByVal AuditorName As String, ByVal Auditortype As Integer)
        _intCompanyId = Id
        _status = RowNo
        _arrAdtList = AudrraudDetails
        lblAuditorlName.Text = AuditorName
        _aud = Auditortype
        ' Narrows the type column's choices to match _aud before Load adds rows holding those
        ' values.
        AddAudTypeinCmb()
    End Sub

    Private Sub btn_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Add.Click


        ' On a failed check the form stays open with the grid unchanged; only a passing grid is
        ' converted and sent back.
        If ValidateAuditorDetails() Then
            AssignAuditorDetails()
            vsk.AudDetailsList(_status, _arrAdtList)
            Me.Close()
            Exit Sub


        End If

    End Sub

    ''' <summary>
    ''' Builds one AudTenureDetaisADT1 per grid row in grid order: cell 1 is the type text, cells 2
    ''' and 3 the start and end dates as numbers via UtilHelper.DateToNumber, cell 4 the hidden Id,
    ''' which defaults to "0" for rows made by Fill. The year count, Yes/No answer and appointment
    ''' date are copied into every entry, though Load restores them only from the first.
    ''' </summary>
    Private Sub AssignAuditorDetails()
        Dim i As Integer
        _arrAdtList = New ArrayList
        For i = 0 To grd_finacialyear.Rows.Count - 1
            _audrrAudDetail = New AudTenureDetaisADT1
            _audrrAudDetail.PersonAppointedAuditor = NullSafeString(grd_finacialyear.Rows(i).Cells(1).Value, "")
            _audrrAudDetail.FYear = CType(UtilHelper.DateToNumber((grd_finacialyear.Rows(i).Cells(2).Value)), Long)
            _audrrAudDetail.EndFYear = CType(UtilHelper.DateToNumber((grd_finacialyear.Rows(i).Cells(3).Value)), Long)
            _audrrAudDetail.Id = NullSafeString(grd_finacialyear.Rows(i).Cells(4).Value, "0")

            ' Val yields 0 when the box is empty or not numeric.
            _audrrAudDetail.FlagN1 = Val(TxtSRNK.Text)
            If rub_FinYear_yes.Checked Then
                _audrrAudDetail.FlagN3 = 1
            Else
                _audrrAudDetail.FlagN3 = 2
            End If

            ' Copied whether or not the picker is checked or enabled.
            _audrrAudDetail.FlagC1 = UtilHelper.DateToNumber(dtp_FirstAppointmentDate.Value)

            ' FlagC2 codes follow the same numbering as _aud; a type cell holding none of the
            ' three texts leaves FlagC2 unset.
            If grd_finacialyear.Rows(i).Cells(1).Value = "Individual" Then
                _audrrAudDetail.FlagC2 = "1"
            ElseIf grd_finacialyear.Rows(i).Cells(1).Value = "Other than Proprietored Firm" Then
                _audrrAudDetail.FlagC2 = "2"
            ElseIf grd_finacialyear.Rows(i).Cells(1).Value = "Proprietored Firm" Then
                _audrrAudDetail.FlagC2 = "3"
            End If



            _arrAdtList.Add(_audrrAudDetail)
        Next
    End Sub

    Private Sub grd_finacialyear_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grd_finacialyear.MouseClick

    End Sub

    Private Sub grd_finacialyear_CellMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles grd_finacialyear.CellMouseClick
        _intRowIndex = e.RowIndex
    End Sub

    ''' <summary>
    ''' Renumbers the FY No column 1..n across the whole grid after any add, so the numbers stay
    ''' contiguous; skipped while the flag is True, when the caller numbers the rows itself.
    ''' </summary>
    Private Sub grd_finacialyear_RowsAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsAddedEventArgs) Handles grd_finacialyear.RowsAdded
        If _isCboSelectionChange = False Then
            Dim i As Integer
            For i = 0 To grd_finacialyear.Rows.Count - 1
                grd_finacialyear.Rows(i).Cells(0).Value = i + 1
            Next
        End If
    End Sub

    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub

    Private Sub Form_AddAuditorsDetails_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        If _arrAdtList IsNot Nothing Then
            Dim intAddRowCounter As Integer = 0
            ' Suppresses renumbering and date cascades while the saved entries are written into
            ' the grid.
            _isCboSelectionChange = True


            ' The first entry's copy of the Yes/No answer and appointment date restores the radio
            ' buttons and the picker; a FlagN3 other than 1 or 2 leaves the designer default, Yes.
            If _arrAdtList.Count > 0 Then
                _audrrAudDetail = CType(_arrAdtList(0), AudTenureDetaisADT1)
                If _audrrAudDetail.FlagN3 = 1 Then
                    rub_FinYear_yes.Checked = True
                ElseIf _audrrAudDetail.FlagN3 = 2 Then
                    Rub_fin_year_No.Checked = True
                End If

                dtp_FirstAppointmentDate.Value = UtilHelper.NumberToDate(_audrrAudDetail.FlagC1)
            End If


            For Each _audrrAudDetail In _arrAdtList
                Dim introw As Int32
                introw = grd_finacialyear.Rows.Add


                ' intAddRowCounter matches the index Rows.Add returns only because the grid starts
                ' empty here.
                grd_finacialyear.Rows(intAddRowCounter).Cells(0).Value = intAddRowCounter + 1
                grd_finacialyear.Rows(intAddRowCounter).Cells(1).Value = _audrrAudDetail.PersonAppointedAuditor

                grd_finacialyear.Rows(intAddRowCounter).Cells(2).Value = UtilHelper.NumberToDate(_audrrAudDetail.FYear)
                grd_finacialyear.Rows(intAddRowCounter).Cells(3).Value = UtilHelper.NumberToDate(_audrrAudDetail.EndFYear)
                grd_finacialyear.Rows(intAddRowCounter).Cells(4).Value = _audrrAudDetail.Id
                intAddRowCounter += 1

            Next
            _isCboSelectionChange = False
            TxtSRNK.Text = _arrAdtList.Count
        End If
    End Sub
    ''' <summary>
    ''' Reads the first row of table AUDT in _ds1 that matches a filter built around the label's
    ''' Tag: an AV of 1 checks resultFirst, 2 checks resultSecond, and the row's ID goes into
    ''' resultFirst.Tag. Nothing happens when _ds1, the table or a match is absent.
    ''' </summary>
    Private Sub GetPreviousDetails(ByVal lbl As Label, ByVal resultFirst As RadioButton, ByVal resultSecond As RadioButton)
        If _ds1 IsNot Nothing Then
            If _ds1.Tables("AUDT") IsNot Nothing Then
                Dim drArr() As DataRow
                drArr = _ds1.Tables("AUDT").Select("NA" & lbl.Tag & "VR")
                If drArr.Length > 0 Then
                    If NullSafeString(drArr(0)("AV"), "0") = 1 Then

                        resultFirst.Checked = True
                    ElseIf NullSafeString(drArr(0)("AV"), "0") = 2 Then

                        resultSecond.Checked = True
                    End If
                    resultFirst.Tag = NullSafeString(drArr(0)("ID"), "0")
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Yes enables the picker; No disables it, since the year count then comes from the text box.
    ''' </summary>
    Private Sub rub_FinYear_yes_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rub_FinYear_yes.CheckedChanged
        If rub_FinYear_yes.Checked Then
            dtp_FirstAppointmentDate.Enabled = True
        Else
            dtp_FirstAppointmentDate.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the grid with one row per April–March year, from the year holding the appointment
    ''' date through SystemInformation.GetYear; the first row starts on the appointment date itself
    ''' and later rows on 1 April. Example: 15 Jun 2019 with GetYear 2021 gives
    ''' 15/06/2019–31/03/2020, 01/04/2020–31/03/2021 and 01/04/2021–31/03/2022, and 3 in the year
    ''' box.
    ''' </summary>
    Private Sub FirstAppointmentDate()
        Dim Count As Integer = 0
        grd_finacialyear.Rows.Clear()
        Dim mydate As Date = dtp_FirstAppointmentDate.Value.Date

        If mydate.Date.Month > 3 Then
            Dim y As Integer = mydate.Date.Year
            Dim startdate, Enddate As Date

            For index As Integer = y To SystemInformation.GetYear

                If Count = 0 Then
                    startdate = mydate
                    Enddate = New Date(index + 1, 3, 31)
                Else
                    startdate = New Date(index, 4, 1)
                    Enddate = New Date(index + 1, 3, 31)
                End If

                Dim intRow As Int32
                intRow = grd_finacialyear.Rows.Add

                grd_finacialyear.Rows(Count).Cells(0).Value = Count + 1
                If _aud = 1 Then
                    grd_finacialyear.Rows(Count).Cells(1).Value = "Individual"

                ElseIf _aud = 2 Then
                    grd_finacialyear.Rows(Count).Cells(1).Value = "Other than Proprietored Firm"
                ElseIf _aud = 3 Then
                    grd_finacialyear.Rows(Count).Cells(1).Value = "Proprietored Firm"
                End If
                grd_finacialyear.Rows(Count).Cells(2).Value = startdate.Date
                grd_finacialyear.Rows(Count).Cells(3).Value = Enddate.Date

                Count = Count + 1

            Next
            TxtSRNK.Text = Count

        ElseIf mydate.Date.Month <= 3 Then

            ' A January–March date belongs to the year that began the previous April, so the loop
            ' starts a year earlier: 10 Feb 2019 with GetYear 2021 gives four rows, the first
            ' 10/02/2019–31/03/2019. If GetYear is below the start year, no rows are added and the
            ' box shows 0.
            Dim y As Integer = mydate.Date.Year - 1
            Dim startdate, Enddate As Date

            For index As Integer = y To SystemInformation.GetYear
                If Count = 0 Then
                    startdate = mydate
                    Enddate = New Date(index + 1, 3, 31)
                Else
                    startdate = New Date(index, 4, 1)
                    Enddate = New Date(index + 1, 3, 31)
                End If

                Dim intRow As Int32
                intRow = grd_finacialyear.Rows.Add

                grd_finacialyear.Rows(Count).Cells(0).Value = Count + 1
                If _aud = 1 Then
                    grd_finacialyear.Rows(Count).Cells(1).Value = "Individual"

                ElseIf _aud = 2 Then
                    grd_finacialyear.Rows(Count).Cells(1).Value = "Other than Proprietored Firm"
                ElseIf _aud = 3 Then
                    grd_finacialyear.Rows(Count).Cells(1).Value = "Proprietored Firm"
                End If
                grd_finacialyear.Rows(Count).Cells(2).Value = startdate.Date
                grd_finacialyear.Rows(Count).Cells(3).Value = Enddate.Date

                Count = Count + 1

            Next
            TxtSRNK.Text = Count

        End If

    End Sub

    Private Sub btn_fill_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_fill.Click
        ' Cleared so RowsAdded and CellValueChanged act on the rows this fill writes. It is set to
        ' True afterwards and nothing later clears it, so cell edits made after a Fill do not
        ' cascade.
        _isCboSelectionChange = False
        If rub_FinYear_yes.Checked Then
            ' The Yes path needs the picker's check box ticked; otherwise only a message appears
            ' and the grid is left as it was.
            If dtp_FirstAppointmentDate.Checked Then
                FirstAppointmentDate()
            Else
                Dim Result = MessageBox.Show("Please select the first appointment date.", SystemInformation.MessageTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Else
            FillAuditor()
        End If
        _isCboSelectionChange = True

    End Sub

    ''' <summary>
    ''' With No selected, clears the grid and adds Val(TxtSRNK.Text) rows holding only the FY number
    ''' and type, with the dates left for the user. An empty, zero or negative count gives an empty
    ''' grid, and CInt rounds a fractional one, so "2.6" makes three rows.
    ''' </summary>
    Private Sub FillAuditor()

        If Rub_fin_year_No.Checked Then

            grd_finacialyear.Rows.Clear()

            For Loop1 As Int32 = 0 To CInt(Val(TxtSRNK.Text) - 1)

                Dim index As Int32 = grd_finacialyear.Rows.Add
                grd_finacialyear.Rows(Loop1).Cells(0).Value = Loop1 + 1
                If _aud = 1 Then
                    grd_finacialyear.Rows(Loop1).Cells(1).Value = "Individual"
                ElseIf _aud = 2 Then
                    grd_finacialyear.Rows(Loop1).Cells(1).Value = "Other than Proprietored Firm"
                ElseIf _aud = 3 Then
                    grd_finacialyear.Rows(Loop1).Cells(1).Value = "Proprietored Firm"
                End If

            Next

        End If

    End Sub

    Private Sub DeleteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteToolStripMenuItem.Click

    End Sub

    Private Sub grd_finacialyear_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grd_finacialyear.CellValueChanged

        If e.RowIndex >= 0 Then
            If _isCboSelectionChange = False Then
                ' A new start date regenerates every following row through RowValidation; the flag
                ' is set around the call so its cell writes do not re-enter this handler.
                If e.ColumnIndex = 2 Then
                    _isCboSelectionChange = True

                    RowValidation(e.RowIndex)
                    _isCboSelectionChange = False
                ElseIf e.ColumnIndex = 3 Then
                    _isCboSelectionChange = True
                    Dim i As Integer = e.RowIndex + 1
                    Dim j As Integer
                    For j = i To grd_finacialyear.Rows.Count - 1
                        grd_finacialyear.Rows(j).Cells(2).Value = grd_finacialyear.Rows(e.RowIndex).Cells(3).Value
                    Next
                    _isCboSelectionChange = False
                End If
            End If
        End If
    End Sub


    ''' <summary>
    ''' Commits combo and calendar edits at once, so CellValueChanged fires as soon as a value is
    ''' picked rather than when the cell is left.
    ''' </summary>
    Private Sub grd_finacialyear_CurrentCellDirtyStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles grd_finacialyear.CurrentCellDirtyStateChanged
        If grd_finacialyear.IsCurrentCellDirty Then
            grd_finacialyear.CommitEdit(DataGridViewDataErrorContexts.Commit)
        End If
    End Sub

    ''' <summary>
    ''' Handling this event keeps the grid from showing its default data-error dialog.
    ''' </summary>
    Private Sub grd_finacialyear_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles grd_finacialyear.DataError
        e.Cancel = False
    End Sub

    ''' <summary>
    ''' The expected row count follows the same rule as FirstAppointmentDate: GetYear − year + 1 for
    ''' April–December dates, + 2 for January–March dates, and 0 if the date falls after GetYear.
    ''' For example, 15 Jun 2019 with GetYear 2021 expects 3 rows and 10 Feb 2019 expects 4. This
    ''' check runs whatever the Yes/No choice and whether or not the picker is checked.
    ''' </summary>
    Private Function ValidateAuditorDetails() As Boolean
        ValidateAuditorDetails = False


        Dim dtpdate As Date = dtp_FirstAppointmentDate.Value.Date
        Dim y As Integer = 0
        If SystemInformation.GetYear >= dtpdate.Year Then

            If dtpdate.Month > 3 Then
                y = SystemInformation.GetYear - dtpdate.Year + 1
            Else
                y = SystemInformation.GetYear - dtpdate.Year + 2
            End If

        End If
        If y <> grd_finacialyear.Rows.Count Then
            MessageBox.Show("Number of financial years does not match the first appointment date.", SystemInformation.MessageTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)

        ElseIf grd_finacialyear.Rows.Count = 0 Then
            Dim Result = MessageBox.Show("Please add financial year details.", SystemInformation.MessageTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Information)

        Else

            For Input As Int32 = 0 To grd_finacialyear.Rows.Count - 1

                ' Each row's start must be strictly before its end; the first failing row shows a
                ' message and the function returns False.
                If grd_finacialyear.Rows(Input).Cells(2).Value >= grd_finacialyear.Rows(Input).Cells(3).Value Then

                    Dim Result = MessageBox.Show("Start date of financial year must be earlier than its end date.", SystemInformation.MessageTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Function

                End If
            Next
            ValidateAuditorDetails = True
        End If

    End Function
    ''' <summary>
    ''' Takes the edited row's index and rewrites the rows after it as April–March years, from the
    ''' edited start date's year through GetYear, appending rows as needed; rows past the last one
    ''' written are then removed. The edited row itself is not changed. Example: row 0 starting
    ''' 01/07/2019 with GetYear 2021 makes rows 1–3 read 01/04/2019–31/03/2020,
    ''' 01/04/2020–31/03/2021 and 01/04/2021–31/03/2022, drops any later rows and sets the box to 4.
    ''' </summary>
    Private Sub RowValidation(ByVal e As Object)
        Dim Date_end, d_start As DateTime
        Dim arrRemoveRows As New ArrayList
        Dim intRowNo As Integer = CInt(e + 1)
        d_start = grd_finacialyear.Rows(CInt(e)).Cells(2).Value
        ' The rows after this one start with the next financial year: the April after a start date
        ' from April on, the coming April for a January-March start.
        Dim y As Integer = If(d_start.Date.Month > 3, d_start.Date.Year + 1, d_start.Date.Year)
        Dim startdate As DateTime

        For index As Integer = y To SystemInformation.GetYear
            startdate = New Date(index, 4, 1)
            Date_end = New Date(index + 1, 3, 31)

            If intRowNo > grd_finacialyear.Rows.Count - 1 Then
                Dim intRow As Integer = grd_finacialyear.Rows.Add
                grd_finacialyear.Rows(intRowNo).Cells(0).Value = intRowNo + 1
                If _aud = 1 Then
                    grd_finacialyear.Rows(intRowNo).Cells(1).Value = "Individual"
                ElseIf _aud = 2 Then
                    grd_finacialyear.Rows(intRowNo).Cells(1).Value = "Other than Proprietored Firm"
                ElseIf _aud = 3 Then
                    grd_finacialyear.Rows(intRowNo).Cells(1).Value = "Proprietored Firm"
                End If
                grd_finacialyear.Rows(intRowNo).Cells(2).Value = startdate.Date
                grd_finacialyear.Rows(intRowNo).Cells(3).Value = Date_end.Date
            Else
                grd_finacialyear.Rows(intRowNo).Cells(2).Value = startdate.Date
                grd_finacialyear.Rows(intRowNo).Cells(3).Value = Date_end.Date
            End If

            intRowNo = intRowNo + 1
        Next

        ' Rows are gathered first, from the last one upward, and removed afterwards, so removals
        ' do not shift the indexes this loop walks.
        For i As Integer = grd_finacialyear.Rows.Count - 1 To intRowNo Step -1
            Dim intIndex As Integer = arrRemoveRows.Add(grd_finacialyear.Rows(i))
        Next

        If arrRemoveRows.Count > 0 Then
            For j As Integer = 0 To arrRemoveRows.Count - 1
                grd_finacialyear.Rows.Remove(CType(arrRemoveRows(j), DataGridViewRow))
            Next
        End If

        TxtSRNK.Text = grd_finacialyear.Rows.Count
    End Sub

    ''' <summary>
    ''' Type 1 offers only "Individual"; any other type offers the two firm texts.
    ''' </summary>
    Private Function AddAudTypeinCmb() As String
        CmbAuditorName.Items.Clear()

        If _aud = 1 Then

            Dim intValueAdd As Integer = CmbAuditorName.Items.Add("Individual")
        Else

            Dim intValueAdd As Integer = CmbAuditorName.Items.Add("Other than Proprietored Firm")
            Dim Index1 As Integer = CmbAuditorName.Items.Add("Proprietored Firm")
        End If


    End Function

    Private Delegate Sub RefreshGridDelegate()

End Class
