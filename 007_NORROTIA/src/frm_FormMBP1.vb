''' <summary>
''' Windows Forms screen for one director's disclosure of interests in other companies. Sendoption
''' must run before the form is shown, because Load starts a worker that reads _formid and _tit
''' through LoadData. Grid column indexes do not follow the column names: 0 is the company name, 1
''' is the CIN, 2 is the nature of interest, 3 is the calendar date (Column5), 4 is the hidden row
''' id (Column4) and 5 is the hidden CIN column.
''' </summary>
Public Class frm_FormMBP1

    ''' <summary>
    ''' Progress window shown during loads, saves, prefills and report runs; each of these creates a
    ''' new instance and disposes it again.
    ''' </summary>
    Private wait As frm_wait
    Dim _FormMBP1BLL As W23ACBLL.FormMBP1_BLL
    Dim _exception As BrasatiaException.BrasatiaException
    Dim _tit As String
    ''' <summary>
    ''' Id of the saved disclosure being edited, and 0 when nothing is saved yet. Getdetails sets it
    ''' from the stored header, savedata sets it to the id returned by Insert, and selecting a
    ''' director resets it. The report button needs it to be above 0.
    ''' </summary>
    Dim _FormMBP1_ID As Integer
    ''' <summary>
    ''' Saved company rows loaded by getdatavalues, filtered by FLAG_N1 against _FormMBP1_ID.
    ''' </summary>
    Dim _ds_FormMBP1 As DataSet
    ''' <summary>
    ''' Saved header rows (place, date, director, DIN, address) for this form id. Both the edit load
    ''' and the director-change path search it.
    ''' </summary>
    Dim _ds_data As DataSet
    Dim _formid As Integer
    Dim _RowID As Integer
    ''' <summary>
    ''' Master data set shared by the director combo, the name lookup, the DIN lookup and the
    ''' address builder. btn_Update reloads it.
    ''' </summary>
    Dim _cds_MasterID As New DataSet
    Dim _ChangeDate As DateTime
    Public IsLoginSuccess As Boolean = False
    Private _holdTitle As String = ""
    Private _CompCode As String = ""
    Private _Din As String = ""
    ''' <summary>
    ''' Report helper, created fresh for each report request.
    ''' </summary>
    Private _compList As FormMBP1_CompnyList
    ''' <summary>
    ''' Grid row last entered or clicked. The context menu and Delete Row act on this row.
    ''' </summary>
    Private _CurrentRow As Integer = 0
    Private _CurrentColumn As Integer = 0
    ''' <summary>
    ''' Collects the hidden ids (column 4) of rows removed through Delete Row. savedata passes it to
    ''' Insert with the remaining rows.
    ''' </summary>
    Private _directornames As New ArrayList
    Private _prevdtl As String = ""
    ''' <summary>
    ''' Set by Getdetails when the selected director already has a saved header. Together with
    ''' _reporttypeFormat it picks the report path.
    ''' </summary>
    Private _newadd As Boolean = False
    ''' <summary>
    ''' Company rows stored for the selected director, loaded by Getdirectornames3 and read by
    ''' Getdetails.
    ''' </summary>
    Private _ds_Dirdetails As DataSet
    ''' <summary>
    ''' Marker string that holds either "" or "Overview of Companies by the Auditor".
    ''' btn_GeneratePDF compares it literally, so the two places that set it must keep the same
    ''' text.
    ''' </summary>
    Private _reporttypeFormat As String = ""
    ''' <summary>
    ''' True once stored company rows have been loaded into the grid. The director-change handler
    ''' then looks for additional details to prefill.
    ''' </summary>
    Private _flg As Boolean = False
    Private _ds_From32MBP_Det As DataSet

    ''' <summary>
    ''' Entry point called by the opener before showing the form. It stores the form type and the
    ''' disclosure id to edit, with 0 meaning a new entry, looks up the numeric form id, and clears
    ''' the inputs so nothing from a previous use stays visible.
    ''' </summary>
    Public Sub Sendoption(ByVal FrmType As String, Optional ByVal FormMBP1_ID As Integer = 0)
        UtilsStrings.SetFormDefaults(Me)
        _formid = GetFormID()
        _tit = FrmType
        _FormMBP1_ID = FormMBP1_ID
        reset()
    End Sub

    ''' <summary>
    ''' Runs on the UI thread through the worker's Invoke. Order matters: master data must be loaded
    ''' before the combo can be filled, and the combo must be filled before getdatavalues can match
    ''' a saved director by name. DoEvents lets the wait window paint before the blocking calls
    ''' start.
    ''' </summary>
    Private Sub LoadData()
        wait = New frm_wait
        wait.Show()
        System.Windows.Forms.Application.DoEvents()
        ' The notice to show, kept apart: a single director is selected by FillDirectorNames, whose
        ' change handler starts a new notice (_FormMBP1_ID = 0).
        Dim formMBP1Id As Integer = _FormMBP1_ID
        Getdirectornames()
        FillDirectorNames()
        getdatavalues(formMBP1Id)
        ' Only the first combo entry gets online prefill. FillDirectorNames selects index 0 by
        ' itself when exactly one director exists.
        If Me.cmb_NameOfDir.SelectedIndex = 0 Then
            Me.btn_GetDetails.Enabled = True
        Else
            Me.btn_GetDetails.Enabled = False
        End If
        wait.Hide()
        wait.Dispose()
        System.Windows.Forms.Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Loads the stored company rows for one director, keyed by the director id taken from the
    ''' combo's ItemData.
    ''' </summary>
    Private Sub Getdirectornames3(ByVal formid As Integer)
        _FormMBP1BLL = New W23ACBLL.FormMBP1_BLL
        _ds_Dirdetails = _FormMBP1BLL.Getdirdetailsdata(formid, CompanyID)
        _FormMBP1BLL = Nothing
    End Sub

    ''' <summary>
    ''' Loads the additional detail rows (GROUP_NAME table) for one director. FillAddingData copies
    ''' them into the grid.
    ''' </summary>
    Private Sub GetDirectorAddDetails(ByVal formid As Integer)
        Dim _AddDetailsBLL As New W23ACBLL.FormNoINC_BLL
        _ds_From32MBP_Det = _AddDetailsBLL.GetFrom_Adddetails(CompanyID, formid)
        _AddDetailsBLL = Nothing
    End Sub

    ''' <summary>
    ''' Adds one grid row for each GROUP_NAME row, putting the body name, address and pin code into
    ''' the first three columns. A null, missing or empty table adds nothing.
    ''' </summary>
    Private Sub FillAddingData()
        Dim rows As DataRow
        Dim i As Integer
        If Not _ds_From32MBP_Det Is Nothing Then
            If Not _ds_From32MBP_Det.Tables("GROUP_NAME") Is Nothing Then
                If _ds_From32MBP_Det.Tables("GROUP_NAME").Rows.Count > 0 Then
                    i = 0
                    For Each rows In _ds_From32MBP_Det.Tables("GROUP_NAME").Rows
                        Dim p As Integer = Me.grd_NoticeDetails.Rows.Add
                        Me.grd_NoticeDetails.Rows(i).Cells(0).Value = UtilsStrings.NullToValue(rows.Item("NAME_OF_BODY"), XMLTEXTBOX_DEFAULT_LENGTH)
                        Me.grd_NoticeDetails.Rows(i).Cells(1).Value = UtilsStrings.NullToValue(rows.Item("ADRESS_BODY"), XMLTEXTBOX_DEFAULT_LENGTH)
                        Me.grd_NoticeDetails.Rows(i).Cells(2).Value = UtilsStrings.NullToValue(rows.Item("PIN_CODE"), XMLTEXTBOX_DEFAULT_LENGTH)
                        i = i + 1
                    Next
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Fetches master data for the company and form, and keeps TITLE and ISCOMPCODE from the first
    ''' audit row. With no data set, no table or no rows, both fields keep their earlier values.
    ''' </summary>
    Private Sub Getdirectornames()
        _FormMBP1BLL = New W23ACBLL.FormMBP1_BLL
        _cds_MasterID = _FormMBP1BLL.GetMasterdata(CompanyID, _formid)
        _FormMBP1BLL = Nothing
        If Not _cds_MasterID Is Nothing Then
            If Not _cds_MasterID.Tables(XMLTABLE_FORM35_Audit) Is Nothing Then
                If _cds_MasterID.Tables(XMLTABLE_FORM35_Audit).Rows.Count > 0 Then
                    _holdTitle = UtilsStrings.NullToString(_cds_MasterID.Tables(XMLTABLE_FORM35_Audit).Rows(0)("TITLE")).Trim
                    _CompCode = UtilsStrings.NullToString(_cds_MasterID.Tables(XMLTABLE_FORM35_Audit).Rows(0)("ISCOMPCODE")).Trim
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the director combo from the director table. Display text is the joined name in
    ''' proper case, and ItemData at the same index holds the row's cnt value, with "0" when null,
    ''' so both lists must stay index-aligned. A single director is preselected; otherwise nothing
    ''' is selected. A change of selection raises SelectedIndexChanged.
    ''' </summary>
    Private Sub FillDirectorNames()
        Me.cmb_NameOfDir.Items.Clear()
        Me.cmb_NameOfDir.ItemData.Clear()
        If Not _cds_MasterID Is Nothing Then
            If Not _cds_MasterID.Tables(TABLE_DIRECTOR_DETAILS) Is Nothing Then
                Dim rows As DataRow
                For Each rows In _cds_MasterID.Tables(TABLE_DIRECTOR_DETAILS).Rows
                    Me.cmb_NameOfDir.Items.Add(StrConv(GetFormToNumber(CStr(UtilsStrings.NullToValue(rows.Item(DIRECTOR_NAME), XMLTEXTBOX_DEFAULT_LENGTH)), CStr(UtilsStrings.NullToValue(rows.Item(DIRECTOR_MIDDLE_NAME), XMLTEXTBOX_DEFAULT_LENGTH)), CStr(UtilsStrings.NullToValue(rows.Item(DIRECTOR_LAST_NAME), XMLTEXTBOX_DEFAULT_LENGTH))), VbStrConv.ProperCase, 0))
                    Dim _i As Integer = Me.cmb_NameOfDir.ItemData.Add(UtilsStrings.NullToValue(rows.Item("cnt"), "0"))
                Next
            End If
        End If
        If Me.cmb_NameOfDir.Items.Count = 1 Then
            Me.cmb_NameOfDir.SelectedIndex = 0
        Else
            Me.cmb_NameOfDir.SelectedIndex = -1
        End If
    End Sub

    ''' <summary>
    ''' Joins the non-blank, trimmed name parts, each followed by a space, so the result keeps a
    ''' trailing space. Example: "X", "", "Y" gives "X Y ". All three parts blank gives "".
    ''' </summary>
    Private Function GetFormToNumber(name As String, mname As String, Lname As String) As String
        Dim names As String = ""
        If name.Trim <> "" Then
            names = name.Trim & " "
        End If
        If mname.Trim <> "" Then
            names += mname.Trim + " "
        End If
        If Lname.Trim <> "" Then
            names += Lname.Trim + " "
        End If
        Return names
    End Function

    ''' <summary>
    ''' Finds the director row by appending the id to the DIRECTOR_ID_FLAG_N4 filter prefix and
    ''' returns the joined name without case conversion. No match gives "".
    ''' </summary>
    Private Function GetDirectorName(ByVal DirectorId As Integer) As String
        Dim DirectorName As String = ""
        If Not _cds_MasterID Is Nothing Then
            If Not _cds_MasterID.Tables(TABLE_DIRECTOR_DETAILS) Is Nothing Then
                Dim tmpDtr() As DataRow = _cds_MasterID.Tables(TABLE_DIRECTOR_DETAILS).Select(DIRECTOR_ID_FLAG_N4 & DirectorId)
                If tmpDtr.Length > 0 Then
                    DirectorName = GetFormToNumber(CStr(UtilsStrings.NullToValue(tmpDtr(0).Item(DIRECTOR_NAME), XMLTEXTBOX_DEFAULT_LENGTH)), CStr(UtilsStrings.NullToValue(tmpDtr(0).Item(DIRECTOR_MIDDLE_NAME), XMLTEXTBOX_DEFAULT_LENGTH)), CStr(UtilsStrings.NullToValue(tmpDtr(0).Item(DIRECTOR_LAST_NAME), XMLTEXTBOX_DEFAULT_LENGTH)))
                End If
            End If
        End If
        Return DirectorName
    End Function

    ''' <summary>
    ''' KeyPreview is set on the form, so Escape closes the form even when a child control has
    ''' focus.
    ''' </summary>
    Private Sub frmFormMBP1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub frmFormMBP1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized
        ' The worker does no loading itself; DoWork only marshals LoadData back to the UI thread.
        Me.bkw_loaddata.RunWorkerAsync()
    End Sub

    Private Sub close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Saves only after every VALIDATE_XBRL check passes.
    ''' </summary>
    Private Sub save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_save.Click
        If VALIDATE_XBRL() Then
            Call savedata()
        End If
    End Sub

    ''' <summary>
    ''' Checks run in order and stop at the first failure, which shows a message and focuses the
    ''' offending control. The order is: director chosen, at least one grid row, place filled, date
    ''' box ticked, then each row's company name and CIN (column 1). Example: two rows where the
    ''' second CIN is blank gives "CIN should not be empty" and returns False. Only a full pass
    ''' returns True.
    ''' </summary>
    Private Function VALIDATE_XBRL() As Boolean
        Dim flg As Boolean = False
        If Me.cmb_NameOfDir.Text.Trim.Length = 0 Then
            MessageBox.Show("Name should not be empty", msgTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Me.cmb_NameOfDir.Focus()
        ElseIf Me.grd_NoticeDetails.Rows.Count = 0 Then
            Dim _rm As New DialogResult
            _rm = MessageBox.Show("Details should be added to list.", msgTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Me.grd_NoticeDetails.Focus()
        ElseIf Me.txt_Place.Text.Trim.Length = 0 Then
            Dim _rm As New DialogResult
            _rm = MessageBox.Show("Place should not be empty", msgTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Me.txt_Place.Focus()
        ElseIf Me.dtp_Date.Checked = False Then
            Dim _rm As New DialogResult
            _rm = MessageBox.Show("Details should be added to list.", msgTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Me.dtp_Date.Focus()
        Else
            Dim i As Integer = 0
            ' Row loop; the first row with a blank name or CIN ends the function with False.
            For i = 0 To Me.grd_NoticeDetails.Rows.Count - 2
                If Me.grd_NoticeDetails.Rows(i).Cells(0).Value.ToString.Trim.Length = 0 Then
                    Dim _rm As New DialogResult
                    _rm = MessageBox.Show("Name of Companies should not be empty", msgTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Me.grd_NoticeDetails.Focus()
                    Exit Function
                ElseIf UtilsStrings.NullToValue(Me.grd_NoticeDetails.Rows(i).Cells(1).Value, XMLTEXTBOX_DEFAULT_LENGTH).ToString.Trim.Length = 0 Then
                    Dim _rm As New DialogResult
                    _rm = MessageBox.Show("CIN should not be empty", msgTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Me.grd_NoticeDetails.Focus()
                    Exit Function
                End If
            Next
            flg = True
            Return flg
        End If
        Return flg
    End Function

    ''' <summary>
    ''' Sends every grid row and the header to the business layer, then calls Insert with the ids of
    ''' deleted rows. A positive return becomes the current id, the form is cleared and reloaded
    ''' from storage, and a success message follows. Zero or less shows the database error collected
    ''' in _exception. The wait window is closed before any message box so that the box is not
    ''' hidden.
    ''' </summary>
    Private Sub savedata()
        wait = New frm_wait
        wait.Show()
        Application.DoEvents()
        _FormMBP1BLL = New W23ACBLL.FormMBP1_BLL
        _exception = BrasatiaException.BrasatiaException.getNewObject()
        AddFormMBP1List()
        _RowID = _FormMBP1BLL.Insert(CompanyID, _exception, _directornames)
        If _RowID > 0 Then
            _FormMBP1_ID = _RowID
            reset()
            getdatavalues(_RowID)
            wait.Close()
            System.Windows.Forms.Application.DoEvents()
            MessageBox.Show("Record saved successfully.", msgTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Else
            wait.Close()
            System.Windows.Forms.Application.DoEvents()
            MessageBox.Show(_exception.DatabaseError, msgTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
        _FormMBP1BLL = Nothing
        wait.Dispose()
        System.Windows.Forms.Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Queues one record for each grid row and then the header. The hidden id in column 4 defaults
    ''' through XMLCURRENCY_DEFAULT_VALUE for rows that were never saved. The date in column 3 is
    ''' read day first (as typed in India, 15/06/2014), so every row needs a parseable date there.
    ''' </summary>
    Private Sub AddFormMBP1List()
        Dim i As Integer
        For i = 0 To Me.grd_NoticeDetails.Rows.Count - 2
            _FormMBP1BLL.Data_FormMBP1.ID = CLng(UtilsStrings.NullToValue(Me.grd_NoticeDetails.Rows(i).Cells(4).Value, XMLCURRENCY_DEFAULT_VALUE))
            _FormMBP1BLL.Data_FormMBP1.NameOfCompany = CStr(UtilsStrings.NullToValue(Me.grd_NoticeDetails.Rows(i).Cells(0).Value, XMLTEXTBOX_DEFAULT_LENGTH))
            _FormMBP1BLL.Data_FormMBP1.NatureOfInterest = CStr(UtilsStrings.NullToValue(Me.grd_NoticeDetails.Rows(i).Cells(2).Value, XMLTEXTBOX_DEFAULT_LENGTH))
            _FormMBP1BLL.Data_FormMBP1.Shareholding = CStr(UtilsStrings.NullToValue(Me.grd_NoticeDetails.Rows(i).Cells(1).Value, XMLTEXTBOX_DEFAULT_LENGTH))
            _FormMBP1BLL.Data_FormMBP1.DateIntrstChanged = CStr(WebControlCS.UtilHelper.DateToNumber(Convert.ToDateTime(Me.grd_NoticeDetails.Rows(i).Cells(3).Value, New Globalization.CultureInfo("en-IN"))))
            _FormMBP1BLL.Data_FormMBP1.FrmType = _tit
            _FormMBP1BLL.Data_FormMBP1.FYear = _formid
            _FormMBP1BLL.Data_FormMBP1.FlagC1 = CStr(UtilsStrings.NullToValue(Me.grd_NoticeDetails.Rows(i).Cells(5).Value, XMLTEXTBOX_DEFAULT_LENGTH))
            _FormMBP1BLL.AddFormMBP1List()
        Next
        AddFormMBP1_2(Me.dtp_Date, Me.txt_Place, Me.cmb_NameOfDir, Me.txt_DIN)
    End Sub

    ''' <summary>
    ''' Fills and queues the header record. ID is the current disclosure id, which is 0 for a new
    ''' entry. The date is stored only when the picker box is ticked and is "" otherwise. DirectorID
    ''' comes from ItemData at the selected index, so a director must be selected. DIN, address and
    ''' the numeric form id go into the flag fields.
    ''' </summary>
    Private Sub AddFormMBP1_2(ByVal dtpDate As System.Windows.Forms.DateTimePicker, ByVal txtPlace As System.Windows.Forms.TextBox, ByVal cmbDirector As WebControl.WebCombo, ByVal txtDin As System.Windows.Forms.TextBox)
        _FormMBP1BLL.Data_FormMBP1_2.ID = _FormMBP1_ID
        _FormMBP1BLL.Data_FormMBP1_2.Place = txtPlace.Text
        If dtpDate.Checked = True Then
            _FormMBP1BLL.Data_FormMBP1_2.DateOfForm = CStr(WebControlCS.UtilHelper.DateToNumber(dtpDate.Value))
        Else
            _FormMBP1BLL.Data_FormMBP1_2.DateOfForm = ""
        End If
        _FormMBP1BLL.Data_FormMBP1_2.DirectorID = CStr(cmbDirector.ItemData(cmbDirector.SelectedIndex))
        _FormMBP1BLL.Data_FormMBP1_2.FlagC1 = txtDin.Text
        _FormMBP1BLL.Data_FormMBP1_2.FlagC2 = Me.txt_Address.Text
        _FormMBP1BLL.Data_FormMBP1_2.FrmType = _tit
        _FormMBP1BLL.Data_FormMBP1_2.FlagN1 = _formid
        _FormMBP1BLL.Data_FormMBP1_2.Flag_n2 = _formid
        _FormMBP1BLL.AddFormMBP1_2_List()
    End Sub

    ''' <summary>
    ''' Clears all inputs. Setting SelectedIndex to -1 raises SelectedIndexChanged when the
    ''' selection actually changes, and that handler also clears _FormMBP1_ID and the report flags.
    ''' </summary>
    Private Sub reset()
        Me.cmb_NameOfDir.SelectedIndex = -1
        Me.txt_Place.Text = ""
        ' The value is set before Checked is cleared, so a later tick starts from today.
        Me.dtp_Date.Value = System.DateTime.Now
        Me.dtp_Date.Checked = False
        Me.grd_NoticeDetails.Rows.Clear()
        Me.txt_DIN.Text = ""
        Me.txt_Address.Text = ""
    End Sub

    ''' <summary>
    ''' Loads both the saved company rows and the header rows and shows them. The lookup uses the
    ''' _FormMBP1_ID field, which callers set before calling.
    ''' </summary>
    Private Sub getdatavalues(ByVal FormMBP1_ID As Integer)
        _FormMBP1_ID = FormMBP1_ID
        _FormMBP1BLL = New W23ACBLL.FormMBP1_BLL
        _ds_FormMBP1 = _FormMBP1BLL.GetData_FormMBP1(CompanyID, _tit, _FormMBP1_ID)
        _ds_data = _FormMBP1BLL.GetData(CompanyID, _formid)
        _FormMBP1BLL = Nothing
        fillCoMBP1andSKM1oldform()
    End Sub

    ''' <summary>
    ''' Fills the grid with the saved company rows whose FLAG_N1 equals _FormMBP1_ID, and marks the
    ''' report type as the overview format. It then copies place, date, director name, DIN and
    ''' address from the header row whose main id matches. Each stored date number is turned into a
    ''' date and shown with XML_DATE_MMM_Format.
    ''' </summary>
    Private Sub fillCoMBP1andSKM1oldform()
        If Not _ds_FormMBP1 Is Nothing Then
            If Not _ds_FormMBP1.Tables(XMLTABLE_FORM32_OTHER_DETAILS) Is Nothing Then
                If _ds_FormMBP1.Tables(XMLTABLE_FORM32_OTHER_DETAILS).Rows.Count > 0 Then
                    Dim tmpDtr() As DataRow = _ds_FormMBP1.Tables(XMLTABLE_FORM32_OTHER_DETAILS).Select(TABLE_FLAG_N1 & " = " & CStr(_FormMBP1_ID))
                    If tmpDtr.Length > 0 Then
                        _flg = True
                        _reporttypeFormat = "Overview of Companies by the Auditor"
                        Dim idx As Integer = 0
                        For idx = 0 To tmpDtr.Length - 1
                            Dim p As Integer = Me.grd_NoticeDetails.Rows.Add
                            Me.grd_NoticeDetails.Rows(idx).Cells(0).Value = UtilsStrings.NullToValue(tmpDtr(idx).Item("NameOfCompany"), XMLTEXTBOX_DEFAULT_LENGTH)
                            Me.grd_NoticeDetails.Rows(idx).Cells(1).Value = UtilsStrings.NullToValue(tmpDtr(idx).Item("Shareholding"), XMLTEXTBOX_DEFAULT_LENGTH)
                            Me.grd_NoticeDetails.Rows(idx).Cells(2).Value = UtilsStrings.NullToValue(tmpDtr(idx).Item("NatureOfInterest"), XMLTEXTBOX_DEFAULT_LENGTH)
                            ' A null CHNG_INTEREST falls back to XMLCURRENCY_DEFAULT_VALUE before
                            ' NumberToDate converts it.
                            _ChangeDate = WebControlCS.UtilHelper.NumberToDate(CDec(UtilsStrings.NullToValue(tmpDtr(idx).Item("DateIntrstChanged"), XMLCURRENCY_DEFAULT_VALUE)))
                            Dim tmpDate As String = _ChangeDate.ToString(XML_DATE_MMM_Format)
                            Me.grd_NoticeDetails.Rows(idx).Cells(3).Value = tmpDate
                            Me.grd_NoticeDetails.Rows(idx).Cells(4).Value = UtilsStrings.NullToValue(tmpDtr(idx).Item("ID"), XMLTEXTBOX_DEFAULT_LENGTH)
                            Me.grd_NoticeDetails.Rows(idx).Cells(5).Value = UtilsStrings.NullToValue(tmpDtr(idx).Item("FlagC1"), XMLTEXTBOX_DEFAULT_LENGTH)
                        Next
                    End If
                End If
            End If
        End If
        If Not _ds_data Is Nothing Then
            If Not _ds_data.Tables(XMLTABLE_FORM12_Audit) Is Nothing Then
                If _ds_data.Tables(XMLTABLE_FORM12_Audit).Rows.Count > 0 Then
                    Dim tmpDtr1() As DataRow = _ds_data.Tables(XMLTABLE_FORM12_Audit).Select(TABLE_MAIN_ID & " = '" & CStr(_FormMBP1_ID) & "'")
                    If tmpDtr1.Length > 0 Then
                        _newadd = True
                        Me.txt_Place.Text = CStr(UtilsStrings.NullToValue(tmpDtr1(0).Item(TABLE_PLACE), XMLTEXTBOX_DEFAULT_LENGTH))
                        Me.dtp_Date.Checked = True
                        Me.dtp_Date.Value = CDate(WebControlCS.UtilHelper.NumberToDate(tmpDtr1(0).Item(TABLE_DATE)))
                        ' Selects the director by display text; the saved DirectorID value is the
                        ' director id passed to GetDirectorName. The notice shown is this one, so the
                        ' selection does not start a new one (the change handler would clear it).
                        RemoveHandler cmb_NameOfDir.SelectedIndexChanged, AddressOf cmb_NameOfDir_SelectedIndexChanged
                        Me.cmb_NameOfDir.Text = Me.GetDirectorName(CInt(UtilsStrings.NullToValue(tmpDtr1(0).Item("DirectorID"), "0")))
                        AddHandler cmb_NameOfDir.SelectedIndexChanged, AddressOf cmb_NameOfDir_SelectedIndexChanged
                        Me.txt_DIN.Text = CStr(UtilsStrings.NullToValue(tmpDtr1(0).Item("FlagC1"), XMLTEXTBOX_DEFAULT_LENGTH))
                        Me.txt_Address.Text = CStr(UtilsStrings.NullToValue(tmpDtr1(0).Item(TABLE_INDICATE_NAME), XMLTEXTBOX_DEFAULT_LENGTH))
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs on a pool thread, where InvokeRequired is true, so Invoke blocks the worker until
    ''' LoadData has finished on the UI thread. Nothing runs when cancellation is already pending.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bkw_loaddata.DoWork
        If Me.bkw_loaddata.CancellationPending = False Then
            If Me.InvokeRequired Then
                Me.Invoke(New InvokeDelegate(AddressOf LoadData))
            Else
                Me.BeginInvoke(New InvokeDelegate(AddressOf LoadData))
            End If
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' A report is possible only after a save (id above 0). In demo mode a demo dialog is shown
    ''' instead. For a director with a saved header whose rows came from storage, the report list
    ''' window opens. For one with a saved header but no such rows, the report prints with the flag
    ''' True. Without a saved header, it prints with the flag False.
    ''' </summary>
    Private Sub btn_GeneratePDF_Click(sender As System.Object, e As System.EventArgs) Handles btn_GeneratePDF.Click
        If _FormMBP1_ID > 0 Then
            Application.DoEvents()
            wait = New frm_wait
            wait.Show()
            Application.DoEvents()
            If Not IsDemo Then
                If _newadd = True Then
                    If _reporttypeFormat = "Overview of Companies by the Auditor" Then
                        _compList = New FormMBP1_CompnyList
                        _compList.SendOption(_formid, _tit, _FormMBP1_ID)
                        _compList.Show()
                    Else
                        _compList = New FormMBP1_CompnyList
                        _compList.SendOption(_formid, _tit, _FormMBP1_ID)
                        _compList.printPdfwithoutsharcapital(True)
                        _compList = Nothing
                    End If
                Else
                    _compList = New FormMBP1_CompnyList
                    _compList.SendOption(_formid, _tit, _FormMBP1_ID)
                    _compList.printPdfwithoutsharcapital(False)
                    _compList = Nothing
                End If
            Else
                Dim _demo As New frm_demoform
                Dim dr As DialogResult = _demo.ShowDialog()
                _demo = Nothing
            End If
            wait.Dispose()
            Application.DoEvents()
            wait.Close()
        Else
            Dim _rm As DialogResult = MessageBox.Show("Please save the Record.", msgTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    ''' <summary>
    ''' Prefill for the first combo entry. The DIN comes from the master row at the 1-based combo
    ''' position, not from the text box; if no row matches, the previous _Din is reused. The prefill
    ''' service returns one item per company, and the grid is cleared and refilled with the items
    ''' whose company name is not blank, using cin as the running row index. Exceptions are
    ''' swallowed, so a failed lookup leaves the screen without a message.
    ''' </summary>
    Private Sub btn_GetDetails_Click(sender As System.Object, e As System.EventArgs) Handles btn_GetDetails.Click
        Try
            If _cds_MasterID IsNot Nothing Then
                If _cds_MasterID.Tables(TABLE_DIRECTOR_DETAILS) IsNot Nothing Then
                    ' The filter appends the 1-based position: the third entry, at index 2, looks
                    ' for 3.
                    Dim _dr() As DataRow = _cds_MasterID.Tables(TABLE_DIRECTOR_DETAILS).Select(DIRECTOR_NAME_FLAG_N2 & CStr(Me.cmb_NameOfDir.SelectedIndex + 1))
                    If _dr.Length > 0 Then
                        _Din = UtilsStrings.NullToValue(_dr(0).Item(DIR_DIN), XMLTEXTBOX_DEFAULT_LENGTH).ToString.Trim
                    End If
                End If
            End If
            Application.DoEvents()
            wait = New frm_wait
            wait.Show()
            Application.DoEvents()
            Dim cin As Integer = 0
            Dim strCin As String = objCompany.GetCin()
            Dim DIRlist As Object = New List(Of Cls_DirectoryPrefil)
            Dim GETCIN As New CompanyPrefill
            DIRlist = GETCIN.GetDirectorPrefil(_Din)
            Dim SKMlist As New List(Of Cls_SignatoriesPrefil)
            If Not DIRlist.ToString.Trim.Length <= 0 Then
                Me.grd_NoticeDetails.Rows.Clear()
                For Each item As Cls_DirectoryPrefil In DIRlist
                    If item.Company_Name.Trim.Length > 0 Then
                        Me.grd_NoticeDetails.Rows.Add()
                        Me.grd_NoticeDetails.Rows(cin).Cells(3).Value = item.Begin_date
                        Me.grd_NoticeDetails.Rows(cin).Cells(1).Value = item.CIN_FCRN
                        Me.grd_NoticeDetails.Rows(cin).Cells(0).Value = item.Company_Name
                        cin += 1
                        Application.DoEvents()
                    End If
                Next
                wait.Dispose()
                Application.DoEvents()
                wait.Close()
                Dim _rm As DialogResult = MessageBox.Show("Prefilled data are added to List.", msgTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Any change of director discards the current grid, id, place, date, DIN, address and report
    ''' flags. Index 0 allows DIN entry and online prefill. Any other director loads its address and
    ''' DIN, its stored rows and its saved header. When stored rows were found, it also offers to
    ''' append the director's additional detail rows after an informational message.
    ''' </summary>
    Private Sub cmb_NameOfDir_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_NameOfDir.SelectedIndexChanged
        Me.grd_NoticeDetails.Rows.Clear()
        _FormMBP1_ID = 0
        Me.txt_Place.Text = ""
        Me.txt_Address.Text = ""
        Me.dtp_Date.Value = System.DateTime.Now
        Me.dtp_Date.Checked = False
        Me.txt_DIN.Text = ""
        _reporttypeFormat = ""
        _flg = False
        _newadd = False
        If Me.cmb_NameOfDir.SelectedIndex = 0 Then
            Me.btn_GetDetails.Enabled = True
            Me.txt_DIN.Text = ""
            Me.txt_DIN.Enabled = True
            Me.txt_Address.Text = ""
            Me.txt_Address.Enabled = False
        Else
            Me.btn_GetDetails.Enabled = False
            Me.txt_DIN.Enabled = False
            Me.txt_DIN.Text = ""
            Me.txt_Address.Enabled = False
            Me.txt_Address.Text = ""
            FillDirectorAddress()
            ' ItemData holds the director id from the "cnt" column at the same index as the
            ' display text.
            Dim Directorid As Integer = CInt(Me.cmb_NameOfDir.ItemData(Me.cmb_NameOfDir.SelectedIndex))
            Getdirectornames3(Directorid)
            ' Getdetails must run after Getdirectornames3, because it reads the _ds_Dirdetails
            ' that call has just loaded.
            Getdetails()
            If _flg = True Then
                GetDirectorAddDetails(Directorid)
                If Not _ds_From32MBP_Det Is Nothing Then
                    If Not _ds_From32MBP_Det.Tables("GROUP_NAME") Is Nothing Then
                        If _ds_From32MBP_Det.Tables("GROUP_NAME").Rows.Count > 0 Then
                            If MessageBox.Show("Add Details against the selected Director have been prefilled in this Form MBP-1.)", msgTitle, MessageBoxButtons.OK, MessageBoxIcon.Information) = DialogResult.OK Then
                                FillAddingData()
                            End If
                        End If
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Looks for a saved header whose DirectorID equals the selected director's id. When one exists,
    ''' it adopts that header's id, place, date, DIN and address and lists the director's stored
    ''' company rows, setting _newadd, _flg and the overview report type. When none exists, the grid
    ''' stays empty and _FormMBP1_ID is left as the caller set it.
    ''' </summary>
    Private Sub Getdetails()
        _reporttypeFormat = ""
        Me.grd_NoticeDetails.Rows.Clear()
        If Not _ds_data Is Nothing Then
            If Not _ds_data.Tables(XMLTABLE_FORM12_Audit) Is Nothing Then
                If _ds_data.Tables(XMLTABLE_FORM12_Audit).Rows.Count > 0 Then
                    Dim tmpDtr() As DataRow = _ds_data.Tables(XMLTABLE_FORM12_Audit).Select("DirectorID = '" & Me.cmb_NameOfDir.ItemData(Me.cmb_NameOfDir.SelectedIndex) & "'")
                    If tmpDtr.Length > 0 Then
                        _newadd = True
                        _FormMBP1_ID = CInt(UtilsStrings.NullToValue(tmpDtr(0).Item(TABLE_MAIN_ID), XMLTEXTBOX_DEFAULT_LENGTH))
                        Me.txt_Place.Text = CStr(UtilsStrings.NullToValue(tmpDtr(0).Item(TABLE_PLACE), XMLTEXTBOX_DEFAULT_LENGTH))
                        Me.dtp_Date.Checked = True
                        Me.dtp_Date.Value = CDate(WebControlCS.UtilHelper.NumberToDate(tmpDtr(0).Item(TABLE_DATE)))
                        Me.cmb_NameOfDir.Text = Me.GetDirectorName(CInt(UtilsStrings.NullToValue(tmpDtr(0).Item("DirectorID"), "0")))
                        Me.txt_DIN.Text = CStr(UtilsStrings.NullToValue(tmpDtr(0).Item("FlagC1"), XMLTEXTBOX_DEFAULT_LENGTH))
                        Me.txt_Address.Text = CStr(UtilsStrings.NullToValue(tmpDtr(0).Item(TABLE_INDICATE_NAME), XMLTEXTBOX_DEFAULT_LENGTH))
                        If Not _ds_Dirdetails Is Nothing Then
                            If Not _ds_Dirdetails.Tables(XMLTABLE_FORM32_OTHER_DETAILS) Is Nothing Then
                                If _ds_Dirdetails.Tables(XMLTABLE_FORM32_OTHER_DETAILS).Rows.Count > 0 Then
                                    Dim Rows As DataRow
                                    Dim vq As Integer = 0
                                    For Each Rows In _ds_Dirdetails.Tables(XMLTABLE_FORM32_OTHER_DETAILS).Rows
                                        _newadd = True
                                        _flg = True
                                        _reporttypeFormat = "Overview of Companies by the Auditor"
                                        Dim p As Integer = Me.grd_NoticeDetails.Rows.Add
                                        Me.grd_NoticeDetails.Rows(vq).Cells(0).Value = UtilsStrings.NullToValue(Rows.Item("NameOfCompany"), XMLTEXTBOX_DEFAULT_LENGTH)
                                        Me.grd_NoticeDetails.Rows(vq).Cells(1).Value = UtilsStrings.NullToValue(Rows.Item("Shareholding"), XMLTEXTBOX_DEFAULT_LENGTH)
                                        Me.grd_NoticeDetails.Rows(vq).Cells(2).Value = UtilsStrings.NullToValue(Rows.Item("NatureOfInterest"), XMLTEXTBOX_DEFAULT_LENGTH)
                                        ' The stored change date is converted the same way as in
                                        ' fillCoMBP1andSKM1oldform, so both load paths show
                                        ' identical text.
                                        _ChangeDate = WebControlCS.UtilHelper.NumberToDate(CDec(UtilsStrings.NullToValue(Rows.Item("DateIntrstChanged"), XMLCURRENCY_DEFAULT_VALUE)))
                                        Dim tmpDate As String = _ChangeDate.ToString(XML_DATE_MMM_Format)
                                        Me.grd_NoticeDetails.Rows(vq).Cells(3).Value = tmpDate
                                        Me.grd_NoticeDetails.Rows(vq).Cells(4).Value = UtilsStrings.NullToValue(Rows.Item("cnt"), XMLTEXTBOX_DEFAULT_LENGTH)
                                        Me.grd_NoticeDetails.Rows(vq).Cells(5).Value = UtilsStrings.NullToValue(Rows.Item("FlagC1"), XMLTEXTBOX_DEFAULT_LENGTH)
                                        vq = vq + 1
                                    Next
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Builds the address shown for the selected director through three lookups. The first finds
    ''' the director row by 1-based combo position and gives the DIN and main id. The second finds
    ''' the matching FORM35 row by DIRECTOR_ID. The third finds the FORM32 row through the
    ''' DIRECTOR_ID_FLAG_N4 prefix. The address, city, district, pin, state name and country name
    ''' are joined with ", " and blank parts are skipped; for example "A", "", "D", "P" with no
    ''' state or country gives "A, D, P". If any lookup fails, txt_Address keeps its current text.
    ''' </summary>
    Private Sub FillDirectorAddress()
        _prevdtl = ""
        If Not _cds_MasterID Is Nothing Then
            If Not _cds_MasterID.Tables(TABLE_DIRECTOR_DETAILS) Is Nothing Then
                If _cds_MasterID.Tables(TABLE_DIRECTOR_DETAILS).Rows.Count > 0 Then
                    Dim tmpDtr() As DataRow = _cds_MasterID.Tables(TABLE_DIRECTOR_DETAILS).Select(DIRECTOR_NAME_FLAG_N2 & CStr(Me.cmb_NameOfDir.SelectedIndex + 1))
                    If tmpDtr.Length > 0 Then
                        Me.txt_DIN.Text = UtilsStrings.NullToValue(tmpDtr(0).Item(DIR_DIN), XMLTEXTBOX_DEFAULT_LENGTH).ToString.Trim
                        If Not _cds_MasterID.Tables(XMLTABLE_FORM35_DIRECTOR_DETAILS) Is Nothing Then
                            If _cds_MasterID.Tables(XMLTABLE_FORM35_DIRECTOR_DETAILS).Rows.Count > 0 Then
                                Dim tmpDtr2() As DataRow = _cds_MasterID.Tables(XMLTABLE_FORM35_DIRECTOR_DETAILS).Select(DIRECTOR_ID & " = " & UtilsStrings.NullToValue(tmpDtr(0).Item(TABLE_MAIN_ID), "0"))
                                If tmpDtr2.Length > 0 Then
                                    If Not _cds_MasterID.Tables(XMLTABLE_FORM32_DIRECTOR_DETAILS) Is Nothing Then
                                        If _cds_MasterID.Tables(XMLTABLE_FORM32_DIRECTOR_DETAILS).Rows.Count > 0 Then
                                            Dim tmpDtr1() As DataRow = _cds_MasterID.Tables(XMLTABLE_FORM32_DIRECTOR_DETAILS).Select(DIRECTOR_ID_FLAG_N4 & UtilsStrings.NullToValue(tmpDtr2(0).Item(DIRECTOR_ID), "0"))
                                            If tmpDtr1.Length > 0 Then
                                                If UtilsStrings.NullToValue(tmpDtr1(0).Item(DIRECTOR_ADDRESS), XMLTEXTBOX_DEFAULT_LENGTH).ToString.Trim.Length > 0 Then
                                                    _prevdtl = CStr(UtilsStrings.NullToValue(tmpDtr1(0).Item(DIRECTOR_ADDRESS), XMLTEXTBOX_DEFAULT_LENGTH))
                                                End If
                                                If UtilsStrings.NullToValue(tmpDtr1(0).Item(DIR_CITY), XMLTEXTBOX_DEFAULT_LENGTH).ToString.Trim.Length > 0 Then
                                                    If _prevdtl.Trim.Length > 0 Then
                                                        _prevdtl = CStr(_prevdtl & ", " & UtilsStrings.NullToValue(tmpDtr1(0).Item(DIR_CITY), XMLTEXTBOX_DEFAULT_LENGTH))
                                                    Else
                                                        _prevdtl = CStr(UtilsStrings.NullToValue(tmpDtr1(0).Item(DIR_CITY), XMLTEXTBOX_DEFAULT_LENGTH))
                                                    End If
                                                End If
                                                If UtilsStrings.NullToValue(tmpDtr1(0).Item(DIR_DISTRICT), XMLTEXTBOX_DEFAULT_LENGTH).ToString.Trim.Length > 0 Then
                                                    _prevdtl = CStr(_prevdtl & ", " & UtilsStrings.NullToValue(tmpDtr1(0).Item(DIR_DISTRICT), XMLTEXTBOX_DEFAULT_LENGTH))
                                                End If
                                                If UtilsStrings.NullToValue(tmpDtr1(0).Item(DIR_PRESENT_PIN), XMLTEXTBOX_DEFAULT_LENGTH).ToString.Trim.Length > 0 Then
                                                    _prevdtl = CStr(_prevdtl & ", " & UtilsStrings.NullToValue(tmpDtr1(0).Item(DIR_PRESENT_PIN), XMLTEXTBOX_DEFAULT_LENGTH))
                                                End If
                                                If UtilsStrings.NullToValue(tmpDtr1(0).Item(TABLE_STATE_NAME), XMLTEXTBOX_DEFAULT_LENGTH).ToString.Trim.Length > 0 Then
                                                    ' State and country are stored as numeric codes and
                                                    ' turned into names by GetStateName and
                                                    ' GetCountryName before proper-casing.
                                                    Dim CoState As String = StrConv(GetStateName(CInt(UtilsStrings.NullToValue(tmpDtr1(0).Item(TABLE_STATE_NAME), "0"))), VbStrConv.ProperCase, 0)
                                                    _prevdtl = _prevdtl & ", " & CoState
                                                End If
                                                If UtilsStrings.NullToValue(tmpDtr1(0).Item(COUNTRY_NAME), XMLTEXTBOX_DEFAULT_LENGTH).ToString.Trim.Length > 0 Then
                                                    Dim CoCountry As String = StrConv(GetCountryName(CInt(UtilsStrings.NullToValue(tmpDtr1(0).Item(COUNTRY_NAME), "0"))), VbStrConv.ProperCase, 0)
                                                    _prevdtl = _prevdtl & ", " & CoCountry
                                                End If
                                                Me.txt_Address.Text = _prevdtl
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Handling this event stops the grid from showing its own error dialog, and Cancel drops the
    ''' value that failed to convert.
    ''' </summary>
    Private Sub DataGridView1_DataError(sender As Object, e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles grd_NoticeDetails.DataError
        e.Cancel = True
    End Sub

    ''' <summary>
    ''' Keeps the current cell position for the right-click menu and Delete Row.
    ''' </summary>
    Private Sub DataGridView1_CellEnter(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grd_NoticeDetails.CellEnter
        _CurrentRow = e.RowIndex
        _CurrentColumn = e.ColumnIndex
    End Sub

    ''' <summary>
    ''' Selects the clicked row and cell so that the highlighted row is the one the context menu
    ''' acts on. Header clicks give -1 indexes, which skip the selection but are still stored.
    ''' </summary>
    Private Sub DataGridView1_CellMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles grd_NoticeDetails.CellMouseClick
        If e.RowIndex >= 0 And e.ColumnIndex >= 0 Then
            Me.grd_NoticeDetails.Rows(e.RowIndex).Selected = True
            Me.grd_NoticeDetails.Rows(e.RowIndex).Cells(e.ColumnIndex).Selected = True
        End If
        _CurrentRow = e.RowIndex
        _CurrentColumn = e.ColumnIndex
    End Sub

    ''' <summary>
    ''' Commits each edit as soon as the cell is dirty, so a value such as a calendar pick is in the
    ''' cell before the user leaves it.
    ''' </summary>
    Private Sub DataGridView1_CurrentCellDirtyStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles grd_NoticeDetails.CurrentCellDirtyStateChanged
        If Me.grd_NoticeDetails.IsCurrentCellDirty Then
            Dim b As Boolean = Me.grd_NoticeDetails.CommitEdit(DataGridViewDataErrorContexts.Commit)
        End If
    End Sub

    ''' <summary>
    ''' The grid reuses one editing control for each editor type, so the handler is removed before
    ''' it is added to keep KeyPress from running twice. An editor that is not a TextBox makes the
    ''' cast throw, and the empty Catch then skips the hookup.
    ''' </summary>
    Private Sub frm_FormMBP1_EditingControlShowing(sender As Object, e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles grd_NoticeDetails.EditingControlShowing
        Try
            Dim temp As System.Windows.Forms.TextBox = CType(e.Control, System.Windows.Forms.TextBox)
            RemoveHandler temp.KeyPress, New System.Windows.Forms.KeyPressEventHandler(AddressOf Me.DataGridView1_KeyPress)
            AddHandler temp.KeyPress, New System.Windows.Forms.KeyPressEventHandler(AddressOf Me.DataGridView1_KeyPress)
        Catch ex As Exception
        End Try
        If TypeOf e.Control Is System.Windows.Forms.DataGridViewComboBoxEditingControl Then
            Dim cmb As System.Windows.Forms.DataGridViewComboBoxEditingControl = CType(e.Control, System.Windows.Forms.DataGridViewComboBoxEditingControl)
            If Not cmb Is Nothing Then
                cmb.DropDownStyle = ComboBoxStyle.DropDownList
            End If
        End If
    End Sub

    ''' <summary>
    ''' Attached only to text editors through EditingControlShowing, and acts only when the current
    ''' cell is in column 5, the hidden CIN column. Setting Handled to True drops the typed key;
    ''' False lets it through.
    ''' </summary>
    Private Sub DataGridView1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If Me.grd_NoticeDetails.CurrentCell.ColumnIndex = 5 Then
            If IsNumeric(e.KeyChar.ToString()) Or e.KeyChar = Chr(8) Or e.KeyChar = "-" Or e.KeyChar = "." Then
                e.Handled = True
            Else
                e.Handled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens the row menu on a right click at the mouse position, using the row stored by the cell
    ''' events.
    ''' </summary>
    Private Sub Dgr_Doc_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grd_NoticeDetails.MouseClick
        If _CurrentRow > 0 Then
            If e.Button = MouseButtons.Right Then
                Me.grd_NoticeDetails.Rows(_CurrentRow).Selected = True
                Me.ContextMenuStrip1.Show(Me.grd_NoticeDetails, e.Location)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Records the removed row's hidden id (column 4) so that the next save can delete it; a
    ''' prefilled row that was never saved has no id and is recorded as "0". The id is read before
    ''' RemoveAt, because afterwards _CurrentRow points at a different row.
    ''' </summary>
    Private Sub DeleteRowToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles DeleteRowToolStripMenuItem.Click
        _directornames.Add(UtilsStrings.NullToValue(Me.grd_NoticeDetails.Rows(_CurrentRow).Cells(4).Value, "0"))
        Me.grd_NoticeDetails.Rows.RemoveAt(_CurrentRow)
    End Sub

    ''' <summary>
    ''' Reloads master data and rebuilds the address for the current selection. The director combo
    ''' is not refilled, so new directors appear only after the form is reopened.
    ''' </summary>
    Private Sub btn_Update_Click(sender As System.Object, e As System.EventArgs) Handles btn_Update.Click
        _cds_MasterID = Nothing
        _FormMBP1BLL = New W23ACBLL.FormMBP1_BLL
        _cds_MasterID = _FormMBP1BLL.GetMasterdata(CompanyID, _formid)
        _FormMBP1BLL = Nothing
        FillDirectorAddress()
    End Sub

    Private Sub ContextMenuStrip1_Opening(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles ContextMenuStrip1.Opening
    End Sub

    ''' <summary>
    ''' Parameterless delegate that the worker uses to marshal LoadData onto the UI thread.
    ''' </summary>
    Private Delegate Sub InvokeDelegate()
End Class
