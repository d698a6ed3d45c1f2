Imports WebControl
Imports System.IO
Imports Brasatia.Web.WebUtil23AC
Imports System.Xml
Imports WebWinFormsUI.Docking
Imports WebControlCS
Imports System.Runtime.InteropServices
Imports WinHTMLEditorControl

Partial Public Class frm_GenerateXmlNew
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Collects the signing dates, auditor reference numbers and audit-report remarks entered in
    ''' this form's grids and writes them row by row through the shared GeneralInfo_BLL_group
    ''' object, whose Data_SignigDate, data_AudSRN and data_audreport properties are reused as
    ''' scratch records for every row. The panel fillers load grids and combos from datasets held in
    ''' the fields, and the cell and picker handlers pre-fill dates as the user ticks rows.
    ''' cmd_ok_Click then builds a cls_Generatexml_FormAOC4 for fyear and validates it. On success
    ''' it writes a time-stamped XML file and opens the summary form; on failure it opens the
    ''' validation error list.
    ''' </summary>
    Dim GeneralInfo_BLL_group As W23ACBLL.GeneralInfo_BLL
    ''' <summary>
    ''' Holds the "Master_Type" table that feeds combo_natureduns_name and translates a Type code
    ''' into its M_Desc text in the fillcombo methods.
    ''' </summary>
    Dim Schedule_DS As DataSet
    ''' <summary>
    ''' When True, cmd_ok_Click generates the XML; when False, changing the signing-date picker
    ''' overwrites the date cell in every director row.
    ''' </summary>
    Dim flgnewset As Boolean

    ''' <summary>
    ''' Read by fillcombo.
    ''' </summary>
    Dim selected_ds As DataSet
    ''' <summary>
    ''' Read by fillcombo_oneditable.
    ''' </summary>
    Dim oneditable_ds As DataSet
    ''' <summary>
    ''' Read by panel7_pop_dirrepo_set.
    ''' </summary>
    Dim onnoteindex_ds As DataSet
    ''' <summary>
    ''' Read by panel7_pop_dirrepo_notset.
    ''' </summary>
    Dim onvaluesexist_ds As DataSet
    ''' <summary>
    ''' Is Nothing while check_auditor is unticked; when ticked it holds the Ids of the audit-report rows
    ''' cleared from the grid, which populate_Audreport_auditor writes back with FlagN1 = 0.
    ''' </summary>
    Dim index_list As ArrayList
    ''' <summary>
    ''' Cell values of the audit-report rows cleared by check_auditor, put back when it is unticked.
    ''' </summary>
    Dim cleared_rows As ArrayList


    Private Sub populate_form6_index()


        Dim i As Integer
        For i = 0 To datagrid_directors.Rows.Count - 1
            ' Cell 4 is the signing tick box. Cell 0 holds the saved Id, cell 2 the director
            ' master Id and cell 7 the signing date; a text value in cell 7 that cannot be parsed
            ' as a date makes CDate throw.
            If datagrid_directors.Rows(i).Cells(4).Value = True Then
                GeneralInfo_BLL_group.Data_SignigDate.FlagN1 = fyear

                GeneralInfo_BLL_group.Data_SignigDate.Id = CInt(myGlobal.nvl(datagrid_directors.Rows(i).Cells(0).Value, "0"))

                GeneralInfo_BLL_group.Data_SignigDate.DirectorMasterID = CInt(myGlobal.nvl(datagrid_directors.Rows(i).Cells(2).Value, "0"))
                GeneralInfo_BLL_group.Data_SignigDate.SigningDate = UtilHelper.DateToNumber(CDate(datagrid_directors.Rows(i).Cells(7).Value))

                GeneralInfo_BLL_group.Data_SignigDate.Type = 1

                GeneralInfo_BLL_group.AddSigningDate()

            ElseIf myGlobal.nvl(datagrid_directors.Rows(i).Cells(0).Value, "0") > 0 Then 'if the is_signing is false then update only flagn1

                ' Only Id and FlagN1 are assigned here, so the other Data_SignigDate properties
                ' still hold the values set for the previous row written.
                GeneralInfo_BLL_group.Data_SignigDate.Id = CInt(myGlobal.nvl(datagrid_directors.Rows(i).Cells(0).Value, "0"))
                GeneralInfo_BLL_group.Data_SignigDate.FlagN1 = 0
                GeneralInfo_BLL_group.AddSigningDate()

            End If
        Next
    End Sub

    Private Sub populate_form7_sigmem()
        Dim i As Integer
        For i = 0 To DataGridView1.Rows.Count - 1

            ' Every row is written, including rows with an empty Id, which is passed as 0; the Id
            ' and master Id cells go through CInt.
            GeneralInfo_BLL_group.data_AudSRN.Id = CInt(myGlobal.nvl(DataGridView1.Rows(i).Cells(0).Value, "0"))
            GeneralInfo_BLL_group.data_AudSRN.AuditorMasId = CInt(myGlobal.nvl(DataGridView1.Rows(i).Cells(1).Value, "0"))
            GeneralInfo_BLL_group.data_AudSRN.SRN = CStr(myGlobal.nvl(DataGridView1.Rows(i).Cells(2).Value, ""))
            GeneralInfo_BLL_group.data_AudSRN.FlagN1 = fyear
            GeneralInfo_BLL_group.AddAudSRN()

        Next
    End Sub

    Private Sub populate_Audreport_auditor()

        Dim i As Integer

        For i = 0 To datagrid_Audreport.Rows.Count - 1

            ' The grid is read after any check_auditor clearing, so only rows still visible are
            ' written here.
            GeneralInfo_BLL_group.data_audreport.Id = CLng(myGlobal.nvl(datagrid_Audreport.Rows(i).Cells(0).Value, "0"))

            GeneralInfo_BLL_group.data_audreport.Auditorquali = CStr(myGlobal.nvl(datagrid_Audreport.Rows(i).Cells(1).Value, ""))
            GeneralInfo_BLL_group.data_audreport.dirbordreport = CStr(myGlobal.nvl(datagrid_Audreport.Rows(i).Cells(2).Value, ""))
            GeneralInfo_BLL_group.data_audreport.Fyear = fyear

            GeneralInfo_BLL_group.Audreport()

        Next

        ' index_list exists only while check_auditor is ticked; otherwise no rows are flagged.
        Dim idtodelete As Integer
        If Not index_list Is Nothing Then
            For Each idtodelete In index_list
                ' Only Id and FlagN1 change, so the remark text from the last grid row written is
                ' still set on data_audreport for these calls.
                GeneralInfo_BLL_group.data_audreport.Id = idtodelete
                GeneralInfo_BLL_group.data_audreport.FlagN1 = 0
                GeneralInfo_BLL_group.Audreport()
            Next
        End If

    End Sub

    Private Sub panel7_pop_dirrepo_set()
        Dim i As Integer
        Dim directory As DataRow
        ' Clearing first lets the index i match each row that Rows.Add appends. If the dataset or
        ' its "note" table is missing, the grid stays empty.
        datagrid_Audreport.Rows.Clear()

        i = 0
        If Not onnoteindex_ds Is Nothing Then
            If Not onnoteindex_ds.Tables("note") Is Nothing Then
                If onnoteindex_ds.Tables("note").Rows.Count > 0 Then

                    For Each directory In onnoteindex_ds.Tables("note").Rows

                        datagrid_Audreport.Rows.Add()
                        datagrid_Audreport.Rows(i).Cells(1).Value = nvl(directory("note_auditor"), "")
                        datagrid_Audreport.Rows(i).Cells(2).Value = nvl(directory("note_owner"), "")
                        ' Cell 0 keeps the stored Id, which check_auditor_CheckedChanged and
                        ' populate_Audreport_auditor later read.
                        datagrid_Audreport.Rows(i).Cells(0).Value = nvl(directory("Id"), "0")
                        i += 1

                    Next
                End If
            End If
        End If


    End Sub

    Private Sub panel7_pop_dirrepo_notset()
        Dim i As Integer
        Dim directory As DataRow
        ' Same fill as panel7_pop_dirrepo_set but sourced from onvaluesexist_ds.
        datagrid_Audreport.Rows.Clear()

        i = 0
        If Not onvaluesexist_ds Is Nothing Then
            If Not onvaluesexist_ds.Tables("note") Is Nothing Then
                If onvaluesexist_ds.Tables("note").Rows.Count > 0 Then

                    For Each directory In onvaluesexist_ds.Tables("note").Rows

                        datagrid_Audreport.Rows.Add()
                        datagrid_Audreport.Rows(i).Cells(1).Value = nvl(directory("note_auditor"), "")
                        datagrid_Audreport.Rows(i).Cells(2).Value = nvl(directory("note_owner"), "")
                        datagrid_Audreport.Rows(i).Cells(0).Value = nvl(directory("Id"), "0")
                        i += 1

                    Next

                End If
            End If

        End If


    End Sub


    Private Sub cmd_ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_ok.Click
        If flgnewset = True Then
            Dim subFolder As String = System.Windows.Forms.Application.StartupPath & "\XML_Created"
            ' The name is StartupPath\XML_Created\ followed by 14 digits of year, month, day,
            ' hour, minute and second, then "aoc4.xml". Two runs within one second get the same
            ' name.
            Dim Xmlfilename As String = System.Windows.Forms.Application.StartupPath & "\XML_Created\" & Date.Now.ToString("yyyyMMddHHmmss") & "aoc4.xml"


            ' DoEvents lets the wait form paint before the long validation and generation work
            ' blocks the UI thread.
            System.Windows.Forms.Application.DoEvents()
            Dim p As New frm_wait
            p.Show()
            System.Windows.Forms.Application.DoEvents()

            Dim cls As New cls_Generatexml_FormAOC4(fyear)


            ' GenerateXml runs only after Validate returns True; cls.Summary and cls.ErrorSummary
            ' are read after the matching branch.
            If cls.Validate() Then

                cls.GenerateXml(Xmlfilename)
                p.Close()
                System.Windows.Forms.Application.DoEvents()

                Dim frm As New frm_ViewSummary
                frm.MdiParent = frmMDI.Host
                frm.Sendoption("AOC_4", cls.Summary, Xmlfilename, subFolder, "")
                frm.Show()
                System.Windows.Forms.Application.DoEvents()
                ' This form closes before its summary form is shown.
                Me.Close()
                System.Windows.Forms.Application.DoEvents()
            Else
                p.Close()
                System.Windows.Forms.Application.DoEvents()
                ' On failure this form closes before the error list opens, and Exit Sub skips the
                ' p = Nothing step.
                Me.Close()
                Dim frm As New frm_Validationsumlist
                frm.MdiParent = frmMDI.Host
                frm.Sendoption("AOC_4", cls.ErrorSummary)
                frm.Show()
                Exit Sub
            End If


            p = Nothing

        Else
            Dim dlgret As DialogResult = MessageBox.Show("You have not changed any data.", frmMDI.ApplicationTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If

    End Sub

    ''' <summary>
    ''' Despite its name, this runs on CellValueChanged. When a row's tick (cell 4) is set and the
    ''' signing picker is checked, an empty date cell 7 receives the picker value. Writing cell 7
    ''' raises this event again, but cell 7 is then no longer Nothing, so it does not loop.
    ''' </summary>
    Private Sub datagridviewcontent_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles datagrid_directors.CellValueChanged
        If e.RowIndex < 0 Then
            Exit Sub
        End If
        If datagrid_directors.Rows(e.RowIndex).Cells(4).Value = True And dtp_datesigning_directors.Checked = True Then
            If datagrid_directors.Rows(e.RowIndex).Cells(7).Value Is Nothing Then
                datagrid_directors.Rows(e.RowIndex).Cells(7).Value = dtp_datesigning_directors.Value
                datagrid_directors.Rows(e.RowIndex).Cells(7).Selected = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' Copies the date in cell 7 of rElselected to every director row whose cell 2 text equals
    ''' colname.
    ''' </summary>
    Private Sub update_other_fields(ByVal colname As String, ByVal rElselected As DataGridViewRow)
        Dim i As Integer
        For i = 0 To datagrid_directors.Rows.Count - 1
            If nvl(datagrid_directors.Rows(i).Cells(2).Value, "") = colname Then
                datagrid_directors.Rows(i).Cells(7).Value = rElselected.Cells(7).Value
            End If
        Next
    End Sub

    Private Sub datetimepicker_directors_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtp_datesigning_directors.ValueChanged
        ' Each cell write raises CellValueChanged, but that handler only fills empty date cells,
        ' so it leaves these values alone.
        If flgnewset = False Then
            Dim i As Integer
            For i = 0 To datagrid_directors.Rows.Count - 1
                datagrid_directors.Rows(i).Cells(7).Value = dtp_datesigning_directors.Value

            Next
        End If
        Me.month_day_next.Value = dtp_datesigning_directors.Value
    End Sub

    Private Sub frm_GenerateXmlNew_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles MyBase.KeyDown
        ' Key code 27 is Escape.
        If e.KeyCode = 27 Then
            Me.Close()
        End If
    End Sub


    Private Sub rad_samecomp_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rad_samecomp.CheckedChanged
        If rad_samecomp.Checked Then
            ' Choosing the same-company option forces the unaltered choice on and keeps it
            ' enabled.
            rad_unaltered_set.Checked = True
            rad_unaltered_set.Enabled = True
        End If
    End Sub

    Private Sub rad_notsamecomp_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rad_notsamecomp.CheckedChanged
        If rad_notsamecomp.Checked Then
            rad_unaltered_set.Enabled = True
        End If
    End Sub


    Private Sub rad_samecomp_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rad_samecomp_1.CheckedChanged
        If rad_samecomp_1.Checked Then
            ' Same pairing as rad_samecomp, applied to the note options.
            rad_unaltered_note.Checked = True
            rad_unaltered_note.Enabled = True
        End If
    End Sub

    Private Sub rad_notsamecomp_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rad_notsamecomp_1.CheckedChanged
        If rad_notsamecomp_1.Checked Then
            rad_unaltered_note.Enabled = True
        End If
    End Sub

    Private Sub rad_withname_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rad_withname.CheckedChanged
        If rad_withname.Checked Then
            ' Selecting the with-name option clears both auditor name boxes before enabling them.
            mtbx_auditorname.Text = ""
            mtbx_auditorname_1.Text = ""
            mtbx_auditorname.Enabled = True
            mtbx_auditorname_1.Enabled = True
        End If
    End Sub

    Private Sub rad_withoutname_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rad_withoutname.CheckedChanged
        If rad_withoutname.Checked Then
            mtbx_auditorname.Enabled = True
            mtbx_auditorname_1.Enabled = True
        End If
    End Sub

    Private Sub rad_withoutsignature4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rad_withoutsignature4.CheckedChanged
        If rad_withoutsignature4.Checked Then
            mtbx_countryincorp.Enabled = True
        End If
    End Sub

    Private Sub rad_statcomp_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rad_statcomp.CheckedChanged
        If rad_statcomp.Checked = True Then
            ' Clears the country box only when this option is chosen; rad_withoutsignature4
            ' enables it without clearing.
            mtbx_countryincorp.Text = ""
            mtbx_countryincorp.Enabled = True
        End If
    End Sub

    Private Sub other_parameters_load()
        combo_natureduns_name.Items.Clear()
        combo_natureduns_name.ItemData.Clear()

        Dim idxz As Integer
        Dim sidz As Integer

        ' The blank item at index 0 with ItemData "-1" keeps Items and ItemData at the same
        ' indexes for every row added next. It is also the default selection.
        idxz = combo_natureduns_name.Items.Add("")
        sidz = combo_natureduns_name.ItemData.Add("-1")

        Dim dirRow As DataRow
        Dim idx As Integer
        Dim sid As Integer

        If Not (Schedule_DS Is Nothing) Then
            If Not (Schedule_DS.Tables("Master_Type") Is Nothing) Then
                For Each dirRow In Schedule_DS.Tables("Master_Type").Rows

                    idx = combo_natureduns_name.Items.Add(dirRow("M_Desc"))
                    sid = combo_natureduns_name.ItemData.Add(dirRow("Id"))

                Next
            End If
        End If

        combo_natureduns_name.SelectedIndex = 0

    End Sub

    Private Sub fillcomboValues(ByVal thislbl As System.Windows.Forms.Label, ByRef thiscbo As WebControl.WebCombo)

        If Not (selected_ds Is Nothing) Then
            If Not (selected_ds.Tables("values") Is Nothing) Then
                ' The label's Tag is placed inside single quotes in the filter text, so it is
                ' matched as a string against the "value" column.
                Dim drZZZ() As DataRow = selected_ds.Tables("values").Select("value" & "='" & thislbl.Tag & "'")

                If drZZZ.Length > 0 Then
                    If Not (Schedule_DS.Tables("Master_Type") Is Nothing) Then
                        If (Schedule_DS.Tables("Master_Type").Rows.Count > 0) Then
                            ' The first matching row's Type is looked up as M_Index in
                            ' Master_Type. A missing Type becomes 0. Schedule_DS itself is not
                            ' checked for Nothing.
                            Dim drz() As DataRow = Schedule_DS.Tables("Master_Type").Select("M_Index" & "=" & nvl(drZZZ(0)("Type"), "0"))

                            If drz.Length > 0 Then

                                thiscbo.Text = CStr(nvl(drz(0)("M_Desc"), ""))

                            End If
                        End If
                    End If


                    ' Tag = 1 marks the combo as found in selected_ds, even when no Master_Type
                    ' description was found.
                    thiscbo.Tag = 1

                End If
            End If
        End If


    End Sub

    Private Sub fillcombo_oneditable(ByVal thislbl As System.Windows.Forms.Label, ByRef thiscbo As WebControl.WebCombo)

        If Not (oneditable_ds Is Nothing) Then
            If Not (oneditable_ds.Tables("values") Is Nothing) Then
                Dim drZZZ() As DataRow = oneditable_ds.Tables("values").Select("value" & "='" & thislbl.Tag & "'")

                If drZZZ.Length > 0 Then
                    If Not (Schedule_DS.Tables("Master_Type") Is Nothing) Then
                        If (Schedule_DS.Tables("Master_Type").Rows.Count > 0) Then
                            Dim drz() As DataRow = Schedule_DS.Tables("Master_Type").Select("M_Index" & "=" & nvl(drZZZ(0)("Type"), "0"))

                            If drz.Length > 0 Then

                                thiscbo.Text = CStr(nvl(drz(0)("M_Desc"), ""))

                            End If
                        End If
                    End If


                    ' Unlike fillcombo, the Tag receives the matched row's Id rather than 1.
                    thiscbo.Tag = drZZZ(0)("Id")

                End If
            End If
        End If


    End Sub


    Private Sub DT_datewor7_dueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DT_datewor7_due.ValueChanged
        ' The remuneration date is the 15th of the month after the due date plus five months. For
        ' example, a due date in January gives June, and the result is 15 July.
        Me.DT_datewor7_dueremun.Value = nextdateofmonth(DT_datewor7_due.Value.AddMonths(5))

    End Sub

    Private Function nextdateofmonth(ByVal thisdate As Date) As Date
        ' Starting from day 1 drops the day and time, so AddDays(15 - 1) always adds 14 and lands
        ' on the 15th of the next month, including across a year end.
        Dim selecteddate As New Date(thisdate.Year, thisdate.Month, 1)
        selecteddate = selecteddate.AddMonths(1)

        selecteddate = selecteddate.AddDays(15 - selecteddate.Day)

        nextdateofmonth = selecteddate
    End Function

    Private Sub rad_sign_directorsreports_Checked_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rad_date_directors.CheckedChanged
        If Me.rad_date_directors.Checked = True Then
            Me.checkdate_directors.Enabled = True

            ' Both pickers are set to their source date plus five months, without the move to the
            ' 15th used in DT_datewor7_dueChanged.
            Me.checkdate_directors.Value = Me.combo_datedirectors.Value.Date.AddMonths(5)
            Me.checkdate_directors.Checked = True
            Me.DatePick_dateremun.Enabled = True
            Me.DatePick_dateremun.Value = Me.DT_datewor7_due.Value.Date.AddMonths(5)
            Me.DatePick_dateremun.Checked = True
        Else
            ' Unchecking and disabling both pickers together keeps their checked and enabled
            ' states in step.
            Me.checkdate_directors.Checked = False
            Me.checkdate_directors.Enabled = False
            Me.DatePick_dateremun.Checked = False
            Me.DatePick_dateremun.Enabled = False
        End If
    End Sub

    Private Sub check_auditor_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles check_auditor.CheckedChanged
        Dim dgr As DataGridViewRow
        If check_auditor.Checked = True Then
            index_list = New ArrayList
            cleared_rows = New ArrayList
            For Each dgr In datagrid_Audreport.Rows
                If Not dgr.IsNewRow Then
                    Dim vals(dgr.Cells.Count - 1) As Object
                    Dim c As Integer
                    For c = 0 To dgr.Cells.Count - 1
                        vals(c) = dgr.Cells(c).Value
                    Next
                    cleared_rows.Add(vals)
                End If
                ' Only rows with a saved Id above 0 are remembered for FlagN1 = 0 updates; new
                ' rows are simply dropped.
                If myGlobal.nvl(dgr.Cells(0).Value, "0") > 0 Then
                    index_list.Add(myGlobal.nvl(dgr.Cells(0).Value, "0"))
                End If
            Next
            datagrid_Audreport.Rows.Clear()
            datagrid_Audreport.Enabled = False
        Else
            ' Unticking re-enables the grid, puts the cleared rows back and empties the list of
            ' Ids to flag.
            If Not cleared_rows Is Nothing Then
                Dim restored As Object
                For Each restored In cleared_rows
                    datagrid_Audreport.Rows.Add(CType(restored, Object()))
                Next
                cleared_rows = Nothing
            End If
            index_list = Nothing
            datagrid_Audreport.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Same rule as the director grid, but for datagrid_groupboard, whose date sits in cell 6.
    ''' </summary>
    Private Sub datagridviewcontent1_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles datagrid_groupboard.CellValueChanged
        If e.RowIndex < 0 Then
            Exit Sub
        End If
        If ((Me.datagrid_groupboard.Rows(e.RowIndex).Cells(4).Value = True) And (Me.dtp_datesigning_directors.Checked = True)) Then
            If Me.datagrid_groupboard.Rows(e.RowIndex).Cells(6).Value Is Nothing Then
                Me.datagrid_groupboard.Rows(e.RowIndex).Cells(6).Value = Me.dtp_datesigning_directors.Value
                Me.datagrid_groupboard.Rows(e.RowIndex).Cells(6).Selected = True
            End If
        End If

    End Sub

    Private Sub datagrid_Audreport_CurrentCellDirtyStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles datagrid_Audreport.CurrentCellDirtyStateChanged
        ' Committing on every dirty change puts an edit into Cells().Value at once, instead of
        ' when the user leaves the cell.
        If Me.datagrid_Audreport.IsCurrentCellDirty Then
            Me.datagrid_Audreport.CommitEdit(DataGridViewDataErrorContexts.Commit)
        End If
    End Sub

    Private Sub datagrid_Audreport_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles datagrid_Audreport.DataError
        ' Handling DataError stops the grid from showing its default error dialog for a value it
        ' cannot accept.
        e.Cancel = True
    End Sub

End Class
