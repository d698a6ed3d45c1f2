Imports System
Imports System.Collections
Imports System.Data
Imports System.Windows.Forms
Imports WebControl
Imports WebControlCS
Imports W23ACBLL
Imports W23ACEntity

Partial Public Class FormADT_1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Year value written into Fyear on every record that the save helpers stage, so all
    ''' answers saved in one pass carry the same year.
    ''' </summary>
    Dim eyear As Integer
    ''' <summary>
    ''' Lookup data for auditor names, the Master_Decode table and the CMB50 entries; each
    ''' reader checks it for Nothing and then returns an empty string or leaves the list empty.
    ''' </summary>
    Private _Lookupdt As DataSet
    ''' <summary>
    ''' Saved answers and auditor rows. LoadFormADT_1Data checks it for Nothing, but
    ''' LoadAuditorDetails and GetAudTerureDetaislADT1 use it directly, so it must be set before
    ''' they run.
    ''' </summary>
    Private _Datadt As DataSet
    ''' <summary>
    ''' Replaced by a new list on every GetAudTerureDetaislADT1 call, so each grid row's column
    ''' 7 Tag gets its own list instead of one shared between rows.
    ''' </summary>
    Private _AudTenureList As ArrayList
    ''' <summary>
    ''' Serves as a staging area: each save helper fills the single Data_FormADT_1 or
    ''' Data_ADT1_AuditorDetails object field by field and then calls the matching Add method.
    ''' Every helper therefore has to finish its Add call before the next helper overwrites the
    ''' same object.
    ''' </summary>
    Private _FormADT1_BLL As W23ACBLL.FormADT1_BLL

    ''' <summary>
    ''' Each call stages one answer, keyed by the label's Tag and identified by the control's
    ''' Tag. The overload is chosen by control type. Question 39 goes through SaveFormADT_1Amt
    ''' because it has three choices rather than two.
    ''' </summary>
    Private Sub FormADT_1_DataSave()
        SaveFormADT_1Data(lbl24, rdobx23ba)
        SaveFormADT_1Data(lbl26, rdobx25ba)
        SaveFormADT_1Data(lbl28, txtbox27b)
        SaveFormADT_1Data(lbl30, rdobx29ba)
        SaveFormADT_1Data(lbl32, dtp31)
        SaveFormADT_1Data(lbl34, txtbox33)
        SaveFormADT_1Data(lbl36, rdobx35ba)
        SaveFormADT_1Data(lbl38, txtbox37b)
        SaveFormADT_1Amt(lbl40, rdobx39ba)
        SaveFormADT_1Data(lbl42, txtbox41b)
        SaveFormADT_1Data(lbl44, txtbox43b)
        SaveFormADT_1Data(lbl46, txtbox45b)
        SaveFormADT_1Data(lbl48, txtbox47)
        SaveFormADT_1Data(lbl50, txtbox49b)
        SaveFormADT_1Data(lbl52, CMB50)
        SaveFormADT_1Data(lblTxtBdA, rtxt_TxtBdA)
        SaveFormADT_1Data(lblaieA, cboaieA)
        SaveFormADT_1Data(lblAsociatia, chk_Asociatia)
        SaveFormADT_1Data(lblaie, cbo_aie)
    End Sub

    ''' <summary>
    ''' Controls are filled only when the FormADT_1 table exists and has rows; otherwise
    ''' they keep their current values. Two-way questions pass both option buttons so that
    ''' either one can be set from the stored value.
    ''' </summary>
    Private Sub LoadFormADT_1Data()
        If _Datadt IsNot Nothing Then
            If _Datadt.Tables("FormADT_1") IsNot Nothing Then
                If _Datadt.Tables("FormADT_1").Rows.Count > 0 Then
                    GetFormADT_1Rdo(lbl24, rdobx23ba, rdobx23bb)
                    GetFormADT_1Rdo(lbl26, rdobx25ba, rdobx25bb)
                    GetFormADT_1Data(lbl28, txtbox27b)
                    GetFormADT_1Rdo(lbl30, rdobx29ba, rdobx29bb)
                    GetFormADT_1Data(lbl32, dtp31)
                    GetFormADT_1Data(lbl34, txtbox33)
                    GetFormADT_1Rdo(lbl36, rdobx35ba, rdobx35bb)
                    GetFormADT_1Data(lbl38, txtbox37b)
                    ' rdobx39ba and rdobx6ba are the two buttons that SaveFormADT_1Amt tests,
                    ' so load and save use the same pair.
                    GetFormADT_1Amt(lbl40, rdobx39ba, rdobx6ba)
                    GetFormADT_1Data(lbl42, txtbox41b)
                    GetFormADT_1Data(lbl44, txtbox43b)
                    GetFormADT_1Data(lbl46, txtbox45b)
                    GetFormADT_1Data(lbl48, txtbox47)
                    GetFormADT_1Data(lbl50, txtbox49b)
                    GetFormADT_1Data(lbl52, CMB50)
                    GetFormADT_1Data(lblTxtBdA, rtxt_TxtBdA)
                    GetFormADT_1Data(lblaieA, cboaieA)
                    GetFormADT_1Data(lblAsociatia, chk_Asociatia)
                    GetFormADT_1Data(lblaie, cbo_aie)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Val turns a Tag that does not start with a number into 0, so an untagged control is
    ''' staged with Id 0.
    ''' </summary>
    Private Sub SaveFormADT_1Data(ByVal lbl As Label, ByVal txt As TextBox)
        _FormADT1_BLL.Data_FormADT_1.Id = Val(txt.Tag)
        _FormADT1_BLL.Data_FormADT_1.DataInput1 = txt.Text
        _FormADT1_BLL.Data_FormADT_1.TagId = lbl.Tag
        _FormADT1_BLL.Data_FormADT_1.Fyear = eyear
        _FormADT1_BLL.AddFormADT_1List()
    End Sub

    ''' <summary>
    ''' Only the first button of the pair is read: checked stores "0", and anything else stores
    ''' "1". For example, rdobx23ba checked gives "0". If neither button is checked, the stored
    ''' value is also "1".
    ''' </summary>
    Private Sub SaveFormADT_1Data(ByVal lbl As Label, ByVal txt As RadioButton)
        _FormADT1_BLL.Data_FormADT_1.Id = Val(txt.Tag)
        If txt.Checked = True Then
            _FormADT1_BLL.Data_FormADT_1.DataInput1 = Convert.ToString(0)
        Else
            _FormADT1_BLL.Data_FormADT_1.DataInput1 = Convert.ToString(1)
        End If
        _FormADT1_BLL.Data_FormADT_1.Fyear = eyear
        _FormADT1_BLL.Data_FormADT_1.TagId = lbl.Tag
        _FormADT1_BLL.AddFormADT_1List()
    End Sub

    ''' <summary>
    ''' Three-way encoding: the given button checked gives "0", rdobx6ba checked gives "1", and
    ''' neither checked gives "2". The given button is tested first, so it wins if both are
    ''' somehow checked.
    ''' </summary>
    Private Sub SaveFormADT_1Amt(ByVal lbl As Label, ByVal txt As RadioButton)
        _FormADT1_BLL.Data_FormADT_1.Id = Val(txt.Tag)
        If txt.Checked = True Then
            _FormADT1_BLL.Data_FormADT_1.DataInput1 = Convert.ToString(0)
        ElseIf rdobx6ba.Checked = True Then
            _FormADT1_BLL.Data_FormADT_1.DataInput1 = Convert.ToString(1)
        Else
            _FormADT1_BLL.Data_FormADT_1.DataInput1 = Convert.ToString(2)
        End If
        _FormADT1_BLL.Data_FormADT_1.Fyear = eyear
        _FormADT1_BLL.Data_FormADT_1.TagId = lbl.Tag
        _FormADT1_BLL.AddFormADT_1List()
    End Sub

    ''' <summary>
    ''' Only the date part goes through UtilHelper.DateToNumber, so the time of day never
    ''' reaches the stored number. When the picker's check box is cleared, no date is stored.
    ''' </summary>
    Private Sub SaveFormADT_1Data(ByVal lbl As Label, ByVal dtp As DateTimePicker)
        _FormADT1_BLL.Data_FormADT_1.Id = Val(dtp.Tag)
        If dtp.Checked Then
            _FormADT1_BLL.Data_FormADT_1.DataInput1 = CStr(UtilHelper.DateToNumber(dtp.Value.Date))
        Else
            _FormADT1_BLL.Data_FormADT_1.DataInput1 = ""
        End If
        _FormADT1_BLL.Data_FormADT_1.TagId = lbl.Tag
        _FormADT1_BLL.Data_FormADT_1.Fyear = eyear
        _FormADT1_BLL.AddFormADT_1List()
    End Sub

    ''' <summary>
    ''' Stores the ItemData entry (the lookup row Id) at the selected index, not the displayed
    ''' text. This works because getDropDownDataauditor adds Items and ItemData in pairs. If
    ''' that read throws, DataInput1 keeps whatever the staging object already held.
    ''' </summary>
    Private Sub SaveFormADT_1Data(ByVal lbl As Label, ByVal cmb As WebControl.WebCombo)
        _FormADT1_BLL.Data_FormADT_1.Id = Val(cmb.Tag)
        Try
            _FormADT1_BLL.Data_FormADT_1.DataInput1 = CStr(cmb.ItemData(cmb.SelectedIndex))
        Catch ex As Exception
        End Try
        _FormADT1_BLL.Data_FormADT_1.TagId = lbl.Tag
        _FormADT1_BLL.Data_FormADT_1.Fyear = eyear
        _FormADT1_BLL.AddFormADT_1List()
    End Sub

    ''' <summary>
    ''' Grid columns: 0 is the tick, 1 the auditor id, 2 and 3 the period dates, 4 the number of
    ''' years, 5 the eligibility text, 6 the stored Id, and 7 a Tag holding the tenure list.
    ''' Ticked rows are staged in full. Unticked rows that already have an Id are staged with
    ''' FlagN1 = 1 and only the Id, e.g. an unticked row with Id 12 queues FlagN1 1 and ID 12.
    ''' Unticked rows without an Id are skipped.
    ''' </summary>
    Private Sub SaveAuditorDetails()
        For i As Integer = 0 To dgvAuditorDetails.Rows.Count - 1
            If dgvAuditorDetails.Rows(i).Cells(0).Value = True Then
                _FormADT1_BLL.Data_ADT1_AuditorDetails.AuditorId = CLng(dgvAuditorDetails.Rows(i).Cells(1).Value)
                ' CDate needs a date in columns 2 and 3 of every ticked row; an empty or
                ' non-date cell throws here.
                _FormADT1_BLL.Data_ADT1_AuditorDetails.PeriodForm = CStr(UtilHelper.DateToNumber(CDate(dgvAuditorDetails.Rows(i).Cells(2).Value)))
                _FormADT1_BLL.Data_ADT1_AuditorDetails.PeriodTo = CStr(UtilHelper.DateToNumber(CDate(dgvAuditorDetails.Rows(i).Cells(3).Value)))
                _FormADT1_BLL.Data_ADT1_AuditorDetails.NoofFYear = Val(dgvAuditorDetails.Rows(i).Cells(4).Value)
                _FormADT1_BLL.Data_ADT1_AuditorDetails.auditorsection3g = CLng(IIf(Convert.ToString(dgvAuditorDetails.Rows(i).Cells(5).Value).Trim.ToLower = "", 1, 0))
                _FormADT1_BLL.Data_ADT1_AuditorDetails.ID = Val(dgvAuditorDetails.Rows(i).Cells(6).Value)
                ' The list comes from the cell Tag, which is set either by LoadAuditorDetails
                ' or through AudDetailsList.
                _FormADT1_BLL.Data_ADT1_AuditorDetails.AudTenureDetaisADT1lst = CType(dgvAuditorDetails.Rows(i).Cells(7).Tag, ArrayList)
                _FormADT1_BLL.AddADT1_AuditorDetailsList()
            ElseIf Val(dgvAuditorDetails.Rows(i).Cells(6).Value) > 0 Then
                _FormADT1_BLL.Data_ADT1_AuditorDetails.FlagN1 = 1
                _FormADT1_BLL.Data_ADT1_AuditorDetails.ID = Val(dgvAuditorDetails.Rows(i).Cells(6).Value)
                _FormADT1_BLL.AddADT1_AuditorDetailsList()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Stores a tenure list on a row's column 7 Tag. A Nothing argument is ignored, so the row
    ''' keeps its existing list.
    ''' </summary>
    Public Sub AudDetailsList(ByVal row As Integer, ByVal arraudDetails As ArrayList)
        If arraudDetails IsNot Nothing Then
            dgvAuditorDetails.Rows(row).Cells(7).Tag = arraudDetails
        End If
    End Sub

    ''' <summary>
    ''' Matches each grid row by the auditor id in column 1. Matched rows are ticked and filled;
    ''' unmatched rows are unticked, so SaveAuditorDetails will flag them only if they already
    ''' have an Id.
    ''' </summary>
    Private Sub LoadAuditorDetails()
        Dim drw() As DataRow
        If _Datadt.Tables("ADT1_AuditorDetails") IsNot Nothing Then
            If _Datadt.Tables("ADT1_AuditorDetails").Rows.Count > 0 Then
                For Each dgvRow As DataGridViewRow In dgvAuditorDetails.Rows
                    drw = _Datadt.Tables("ADT1_AuditorDetails").Select("AuditorId=" & Val(dgvRow.Cells(1).Value))
                    If drw.Length > 0 Then
                        dgvRow.Cells(0).Value = True
                        dgvRow.Cells(2).Value = UtilHelper.NumberToDate(drw(0)("PeriodForm"))
                        dgvRow.Cells(3).Value = UtilHelper.NumberToDate(drw(0)("PeriodTo"))
                        dgvRow.Cells(4).Value = Val(drw(0)("NoofFYear"))
                        dgvRow.Cells(5).Value = IIf(Val(drw(0)("auditorsection3g")) = 1, "", "No")
                        ' Builds a fresh tenure list for this row from the tenure table, using
                        ' the row's stored Id as MasterID.
                        dgvRow.Cells(7).Tag = GetAudTerureDetaislADT1(CInt(Val(drw(0)("Id"))))
                        dgvRow.Cells(6).Value = Val(drw(0)("Id"))
                    Else
                        dgvRow.Cells(0).Value = False
                    End If
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns the tenure rows whose MasterID equals masterId, one entity per row. The result
    ''' is an empty list, never Nothing, when the table is missing, empty or has no match.
    ''' </summary>
    Private Function GetAudTerureDetaislADT1(ByVal masterId As Integer) As ArrayList
        _AudTenureList = New ArrayList()
        If _Datadt.Tables("AudTenureDetaisADT1") IsNot Nothing Then
            If _Datadt.Tables("AudTenureDetaisADT1").Rows.Count > 0 Then
                Dim oADT1aud As W23ACEntity.AudTenureDetaisADT1
                Dim AudDetails() As DataRow = _Datadt.Tables("AudTenureDetaisADT1").Select("MasterID=" & CStr(masterId))
                If AudDetails.Length > 0 Then
                    For i As Integer = 0 To AudDetails.Length - 1
                        oADT1aud = New W23ACEntity.AudTenureDetaisADT1
                        oADT1aud.MasterID = Val(AudDetails(i)("MasterID"))
                        oADT1aud.PersonAppointedAuditor = Convert.ToString(AudDetails(i)("PermanentAccountNumber"))
                        oADT1aud.FYear = Val(AudDetails(i)("FYear"))
                        oADT1aud.EndFYear = Val(AudDetails(i)("EndFYear"))
                        oADT1aud.FlagN1 = Val(AudDetails(i)("FlagN1"))
                        oADT1aud.FlagN2 = Val(AudDetails(i)("FlagN2"))
                        oADT1aud.FlagN3 = Val(AudDetails(i)("FlagN3"))
                        oADT1aud.FlagC1 = Convert.ToString(AudDetails(i)("FlagC1"))
                        oADT1aud.FlagC2 = Convert.ToString(AudDetails(i)("FlagC2"))
                        _AudTenureList.Add(oADT1aud)
                    Next
                End If
            End If
        End If
        Return _AudTenureList
    End Function

    ''' <summary>
    ''' Maps a person name to its Id as a string by scanning every row. When several rows share
    ''' the name, the last one found wins; with no match, an empty string is returned.
    ''' </summary>
    Private Function GetMasterName(ByVal lbl As String) As String
        Dim vddata As String = ""
        If _Lookupdt IsNot Nothing Then
            If _Lookupdt.Tables("Data_PersonAppointedAuditor") IsNot Nothing Then
                If _Lookupdt.Tables("Data_PersonAppointedAuditor").Rows.Count > 0 Then
                    For Each mobjRow As DataRow In _Lookupdt.Tables("Data_PersonAppointedAuditor").Rows
                        If Convert.ToString(mobjRow("PersonName")) = lbl Then
                            vddata = Convert.ToString(mobjRow("Id"))
                        End If
                    Next
                End If
            End If
        End If
        Return vddata
    End Function

    ''' <summary>
    ''' Reverse of GetMasterName: maps an Id to a person name by a full scan. The last matching
    ''' row wins.
    ''' </summary>
    Private Function GetPersonName(ByVal e As Integer) As String
        Dim vddata As String = ""
        If _Lookupdt IsNot Nothing Then
            If _Lookupdt.Tables("Data_PersonAppointedAuditor") IsNot Nothing Then
                If _Lookupdt.Tables("Data_PersonAppointedAuditor").Rows.Count > 0 Then
                    For Each mobjRow As DataRow In _Lookupdt.Tables("Data_PersonAppointedAuditor").Rows
                        If mobjRow("Id") = e Then
                            vddata = mobjRow("PersonName")
                        End If
                    Next
                End If
            End If
        End If
        Return vddata
    End Function

    ''' <summary>
    ''' Rebuilds CMB50. Items and ItemData are cleared together and added together, so index i
    ''' in one always matches index i in the other. A row is kept only if its CodeId decodes
    ''' through Master_Decode to h2 to h9, ignoring case and surrounding spaces. The first entry
    ''' is then preselected.
    ''' </summary>
    Sub getDropDownDataauditor()
        CMB50.Items.Clear()
        CMB50.ItemData.Clear()
        Dim vdValue As String
        If _Lookupdt IsNot Nothing Then
            If _Lookupdt.Tables("Lookup_PersonAppointedAuditor") IsNot Nothing Then
                For Each mobjRow As DataRow In _Lookupdt.Tables("Lookup_PersonAppointedAuditor").Rows
                    vdValue = GetLookupValue(mobjRow("CodeId"))
                    If vdValue.Trim.ToLower = "h2" Or vdValue.Trim.ToLower = "h3" Or vdValue.Trim.ToLower = "h4" Or vdValue.Trim.ToLower = "h5" Or
                        vdValue.Trim.ToLower = "h6" Or vdValue.Trim.ToLower = "h7" Or vdValue.Trim.ToLower = "h8" Or vdValue.Trim.ToLower = "h9" Then
                        ' The display text comes from GetDecodeValue and is converted to
                        ' proper case; the Id stored alongside it is what gets saved.
                        CMB50.Items.Add(StrConv(GetDecodeValue(mobjRow("CodeName"), mobjRow("HTMLCODE"), mobjRow("CodeId")), vbProperCase))
                        CMB50.ItemData.Add(mobjRow("Id"))
                    End If
                Next
                If CMB50.Items.Count > 0 Then
                    CMB50.SelectedIndex = 0
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns the CodeName of the Master_Decode row with this Id, or an empty string when
    ''' there is no lookup data or no matching row. In that case the code fails the h2 to h9
    ''' filter in getDropDownDataauditor.
    ''' </summary>
    Private Function GetLookupValue(ByVal codeid As Integer) As String
        Dim vdValue As String = ""
        If _Lookupdt IsNot Nothing Then
            If _Lookupdt.Tables("Master_Decode") IsNot Nothing Then
                Dim drw() As DataRow = _Lookupdt.Tables("Master_Decode").Select("Id=" & CStr(codeid))
                If drw.Length > 0 Then
                    vdValue = Convert.ToString(drw(0)("CodeName"))
                End If
            End If
        End If
        Return vdValue
    End Function
End Class
